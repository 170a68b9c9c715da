Imports Xunit

''' <summary>
''' The "Program" collection, shared with ProcessTests, stops xUnit from running these tests in
''' parallel with those, since all of them rebuild one sample folder on fixed ports.
''' </summary>
<Collection("Program")>
Public Class ConfigureTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test and field initializers run in declaration order, so
    ''' each test gets a fresh sample, with its programs running, before the form is shown.
    ''' </summary>
    Private ReadOnly m_sample As New Sample
    Private ReadOnly m_main As MainForm = ShowMainForm()

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseMainForm()
        m_sample.Dispose()
    End Sub

    ''' <summary>
    ''' Reads one column of a configurations row, the first unless an id is given; the column name
    ''' is pasted into the SQL, and Rows(0) throws when no row has that id.
    ''' </summary>
    Private Function Stored(ByVal column As String, Optional ByVal id As Integer = 1) As Object
        Return m_sample.Query("SASConfig", "SELECT " & column & " FROM configurations WHERE ID_Configuration = @p0", id).Rows(0)(0)
    End Function

    <Fact>
    Public Sub ConfigureListsConfigurationsAndShowsTheChosenOne()
        Configure(m_main, Sub(dialog)
                              Assert.Equal("System Configuration", dialog.Text)
                              ' The items are DataRowView objects, so the list is read through
                              ' each row's Description, in load order.
                              Dim listed = dialog.ComboBox1.Items.Cast(Of DataRowView)().Select(Function(item) CStr(item("Description")))
                              Assert.Equal({"Planning applications", "Building control capture"}, listed)
                              dialog.ComboBox1.SelectedIndex = 1
                              Assert.Equal("2", dialog.ID_ConfigurationLabel1.Text)
                              Assert.Equal("capture", dialog.DBTableNameTextBox.Text)
                              Assert.Equal("BC", dialog.CaptureVersionTextBox.Text)
                              Assert.Equal("TemplateID", dialog.DBField_ObjectTypeTextBox.Text)
                              Assert.True(dialog.IsCaptureDBCheckBox.Checked)
                              Assert.False(dialog.AccessDBCheckBox.Checked)
                          End Sub)
        Assert.Equal("Loaded Config Form", Messages(m_main)(0))
    End Sub

    <Fact>
    Public Sub SaveChangesWritesEveryFieldToTheDatabase()
        Configure(m_main, Sub(dialog)
                              dialog.DBTableNameTextBox.Text = "applications"
                              dialog.MinutesToWaitTextBox.Text = "5"
                              dialog.VerboseCheckBox.Checked = False
                              dialog.UNCPathTextBox.Text = "/srv/scans"
                              dialog.LogDirTextBox.Text = "/srv/logs"
                              ' Pending edits must turn on the save (RibbonButton1) and cancel
                              ' (RibbonButton4) buttons and lock the combo box, so the selection
                              ' cannot change; a save reverses both.
                              Assert.True(dialog.RibbonButton1.Enabled)
                              Assert.True(dialog.RibbonButton4.Enabled)
                              Assert.False(dialog.ComboBox1.Enabled)
                              dialog.RibbonButton1.PerformClick()
                              Assert.False(dialog.RibbonButton1.Enabled)
                              Assert.True(dialog.ComboBox1.Enabled)
                          End Sub)
        Assert.Equal("applications", Stored("DBTableName"))
        Assert.Equal(5, Stored("MinutesToWait"))
        Assert.Equal(False, Stored("Verbose"))
        Assert.Equal("/srv/scans", Stored("UNCPath"))
        Assert.Equal("/srv/logs", Stored("LogDir"))
        ' Fields that were not edited keep their stored values, and configuration 2 is left as it
        ' was.
        Assert.Equal("Planning applications", Stored("Description"))
        Assert.Equal("VMRBarcode", Stored("VMRFileIDBarcodeFieldName"))
        Assert.Equal("capture", Stored("DBTableName", 2))
        Assert.Equal("Configuration for Planning applications changed.", Messages(m_main)(0))
    End Sub

    <Fact>
    Public Sub SaveRefusesANonNumericMinutesToWait()
        Configure(m_main, Sub(dialog)
                              ' The edits are made with Pload set, so "soon" stays in the box for
                              ' the save to meet instead of being reset at once as in
                              ' NonNumericFieldsAreResetAndCaptureVersionFollowsIsCaptureDB;
                              ' RibbonButton1 is enabled by hand so that the click reaches the
                              ' save.
                              dialog.Pload = True
                              dialog.MinutesToWaitTextBox.Text = "soon"
                              dialog.DBTableNameTextBox.Text = "applications"
                              dialog.Pload = False
                              dialog.RibbonButton1.Enabled = True
                              dialog.RibbonButton1.PerformClick()
                              Assert.False(dialog.ComboBox1.Enabled)
                          End Sub)
        Assert.Equal("submissions", Stored("DBTableName"))
        Assert.DoesNotContain("Configuration for Planning applications changed.", Messages(m_main))
    End Sub

    <Fact>
    Public Sub CancelChangesAsksThenReloadsOrKeepsTheSelection()
        Configure(m_main, Sub(dialog)
                              dialog.DBTableNameTextBox.Text = "applications"
                              ' AnswerMessageBoxes answers each box raised by the action with the
                              ' given button and returns their texts; Cancel keeps the edit and
                              ' the selection, while OK reloads the stored row.
                              Assert.Equal({"Cancel Changes?"}, AnswerMessageBoxes("Cancel", Sub() dialog.RibbonButton4.PerformClick()))
                              Assert.Equal("applications", dialog.DBTableNameTextBox.Text)
                              Assert.Equal(0, dialog.ComboBox1.SelectedIndex)
                              dialog.DBTableNameTextBox.Text = "applications2"
                              Assert.Equal({"Cancel Changes?"}, AnswerMessageBoxes("OK", Sub() dialog.RibbonButton4.PerformClick()))
                              Assert.Equal("submissions", dialog.DBTableNameTextBox.Text)
                              Assert.False(dialog.RibbonButton1.Enabled)
                          End Sub)
        ' Reopening must show the first configuration again in Label2, and the main form must be
        ' enabled after the dialog closes.
        Dim shownAgain As Boolean = False
        Configure(m_main, Sub(dialog) shownAgain = dialog.Label2.Text = "Planning applications")
        Assert.True(shownAgain)
        Assert.True(m_main.Enabled)
        Assert.Equal("submissions", Stored("DBTableName"))
    End Sub

    <Fact>
    Public Sub NonNumericFieldsAreResetAndCaptureVersionFollowsIsCaptureDB()
        Configure(m_main, Sub(dialog)
                              ' Each non-numeric entry raises one box named after its field and
                              ' puts back a number: 1 for the minutes, 2 for the status.
                              Assert.Equal({"Minutes To Wait"}, AnswerMessageBoxes("OK", Sub() dialog.MinutesToWaitTextBox.Text = "soon"))
                              Assert.Equal("1", dialog.MinutesToWaitTextBox.Text)
                              Assert.Equal({"New Status Value"}, AnswerMessageBoxes("OK", Sub() dialog.NewStatusValueTextBox.Text = "done"))
                              Assert.Equal("2", dialog.NewStatusValueTextBox.Text)
                              ' Configuration 2 has IsCaptureDB checked, so its capture version
                              ' box starts enabled.
                              dialog.ComboBox1.SelectedIndex = 1
                              Assert.True(dialog.CaptureVersionTextBox.Enabled)
                              dialog.IsCaptureDBCheckBox.Checked = False
                              Assert.False(dialog.CaptureVersionTextBox.Enabled)
                          End Sub)
    End Sub

End Class
