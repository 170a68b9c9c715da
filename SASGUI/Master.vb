''' <summary>
''' Lets the user view, edit and save configuration rows from two bound views, keeping the ribbon
''' buttons and the configuration picker in step with whether an edit is pending. Pload separates
''' loading from editing: while it is True, changes raised by data binding are not counted as edits.
''' An edit enables saving (RibbonButton1) and discarding (RibbonButton4) and disables
''' RibbonButton3, which in turn locks ComboBox1. Saving writes every field through one update
''' query. Discarding refills the configurations with Pload raised again.
''' </summary>
Friend Class Master

    ''' <summary>
    ''' True from construction until Master_Load has filled both views, and again during a discard's
    ''' refill; the change handlers read it to tell binding updates from user edits.
    ''' </summary>
    Public Pload As Boolean = True
    ''' <summary>
    ''' Page_Load checks this for Nothing, but RibbonButton1_Click calls it directly, so it must be
    ''' set before a save.
    ''' </summary>
    Public myCaller As MainForm
    ''' <summary>
    ''' Last index chosen in ComboBox1, kept so a declined discard can put the picker back.
    ''' </summary>
    Dim selconfig = 0

    Shared Sub New()
        ' Mono's Binding needs a converter between the Boolean columns and the check boxes' CheckState.
        ComponentModel.TypeDescriptor.AddAttributes(GetType(CheckState), New ComponentModel.TypeConverterAttribute(GetType(CheckStateConverter)))
    End Sub

    ''' <summary>
    ''' Reports the load to the caller only when one was set; without a caller the form still loads.
    ''' </summary>
    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If myCaller IsNot Nothing Then
            myCaller.addStatusRow("Loaded Config Form")
        End If
    End Sub

    Private Sub Master_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both views are filled before Pload clears. The bound controls fill in during this step,
        ' and their TextChanged events must not count as edits.
        ' Mono's BindingSource drops a relation DataMember that is set while its parent source is
        ' still initializing, so the relation is named again here, once both sources are ready.
        Me.Vw_configsBindingSource.DataMember = "vw_configs_vw_configsummary"
        Me.Vw_configsTableAdapter.Fill(Me.SASConfigDataSet2.vw_configs)
        Me.Vw_configsummaryTableAdapter.Fill(Me.SASConfigDataSet2.vw_configsummary)
        ' From here on, any change in a bound control counts as an edit.
        Pload = False
    End Sub

    Private Sub RibbonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton1.Click
        Dim errorMessage As String
        Dim valuesValid As Boolean = True
        errorMessage = ""
        ' IsNumeric accepts text such as "2.5", which the CInt calls below round to the nearest
        ' even integer (2); numeric text beyond the Integer range passes this check but makes CInt
        ' throw.
        If Not IsNumeric(MinutesToWaitTextBox.Text) Then
            valuesValid = False
            errorMessage = "Number of minutes to wait must be numeric/n"
        End If
        If Not IsNumeric(NewStatusValueTextBox.Text) Then
            valuesValid = False
            errorMessage = "New status value must be numeric"
        End If
        If valuesValid Then
            ' Arguments are positional and must follow the query's parameter order, with the
            ' configuration's ID from ID_ConfigurationLabel1 last.
            Me.Vw_configsTableAdapter.UpdateQuery(AuthorityIDTextBox.Text, _
           DBField_IDFieldTextBox.Text, _
           DBField_SubmissionIDTextBox.Text, _
           DBField_DateEnteredTextBox.Text, _
           DBField_DateSubmittedTextBox.Text, _
           DBField_SASSubmittedDateTextBox.Text, _
           DBField_ObjectTypeTextBox.Text, _
           DBField_ApplicationFormIndicatorTextBox.Text, _
           DBField_StatusIDTextBox.Text, _
           DBField_DZAFilenameTextBox.Text, _
           DBField_DescriptionTextBox.Text, _
           DBField_SheetNoTextBox.Text, _
           DBField_DocNoTextBox.Text, _
           DBField_RevNoTextBox.Text, _
           DBField_DocTypeTextBox.Text, _
           DBField_FilenameTextBox.Text, _
           DataBaseConnectionStringTextBox.Text, _
           SystemIDTextBox.Text, _
           ExpectingScannedDocumentsCheckBox.Checked, _
           OutputFolderTextBox.Text, _
           LADSDirectoryTextBox.Text, _
           ApplicationFieldNamesListTextBox.Text, _
           DocumentFieldNamesListTextBox.Text, _
           DBTableNameTextBox.Text, _
           SchemaLocationTextBox.Text, _
           CInt(MinutesToWaitTextBox.Text), _
           CInt(NewStatusValueTextBox.Text), _
           VerboseCheckBox.Checked, _
           IsCaptureDBCheckBox.Checked, _
           AccessDBCheckBox.Checked, _
           MappedDriveLetterTextBox.Text, _
           UNCPathTextBox.Text, _
           LiveCheckBox.Checked, _
           CaptureVersionTextBox.Text, _
           LogDirTextBox.Text, _
           DBField_VMRFileIDBarcodeFieldName.Text, _
            CInt(ID_ConfigurationLabel1.Text))
            ' Back to the unedited state: save and discard go off, and enabling RibbonButton3
            ' unlocks ComboBox1 through EnableComboBox.
            RibbonButton1.Enabled = False
            RibbonButton3.Enabled = True

            RibbonButton4.Enabled = False
            myCaller.addStatusRow("Configuration for " & Label2.Text & " changed.")
        Else
            ' Nothing is written, and RibbonButton3, and so ComboBox1, stays disabled, keeping the
            ' user on the current configuration with the edit still pending.
            RibbonButton3.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' ComboBox1 follows RibbonButton3's enabled state, so every place that toggles RibbonButton3
    ''' also locks or unlocks the picker.
    ''' </summary>
    Private Sub EnableComboBox(ByVal sender As Object, ByVal e As System.EventArgs) Handles RibbonButton3.EnabledChanged
        If RibbonButton3.Enabled Then
            ComboBox1.Enabled = True
        Else
            ComboBox1.Enabled = False
        End If

    End Sub

    Private Sub RibbonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton2.Click
        ' The form is hidden, not closed, so the instance and its loaded data stay with the
        ' caller. With ControlBox off, this button is the only way out. Mono re-enables the
        ' windows that ShowDialog disabled only when the dialog ends with a DialogResult.
        Me.DialogResult = DialogResult.Cancel
        Me.Hide()
    End Sub

    Private Sub EnableSaveButton(ByVal sender As Object, ByVal e As System.EventArgs) Handles AuthorityIDTextBox.TextChanged, DBField_IDFieldTextBox.TextChanged, DBField_SheetNoTextBox.TextChanged, DBField_SubmissionIDTextBox.TextChanged, DBField_DateEnteredTextBox.TextChanged, DBField_DateSubmittedTextBox.TextChanged, DBField_SASSubmittedDateTextBox.TextChanged, DBField_ObjectTypeTextBox.TextChanged, DBField_ApplicationFormIndicatorTextBox.TextChanged, DBField_StatusIDTextBox.TextChanged, DBField_DZAFilenameTextBox.TextChanged, DBField_DescriptionTextBox.TextChanged, DBField_SheetNoTextBox.TextChanged, DBField_DocNoTextBox.TextChanged, DBField_RevNoTextBox.TextChanged, DBField_DocTypeTextBox.TextChanged, DBField_DocTypeTextBox.TextChanged, DBField_FilenameTextBox.TextChanged, DataBaseConnectionStringTextBox.TextChanged, SystemIDTextBox.TextChanged, ExpectingScannedDocumentsCheckBox.CheckedChanged, OutputFolderTextBox.TextChanged, LADSDirectoryTextBox.TextChanged, ApplicationFieldNamesListTextBox.TextChanged, DocumentFieldNamesListTextBox.TextChanged, DBTableNameTextBox.TextChanged, SchemaLocationTextBox.TextChanged, MinutesToWaitTextBox.TextChanged, NewStatusValueTextBox.TextChanged, VerboseCheckBox.CheckedChanged, IsCaptureDBCheckBox.CheckedChanged, AccessDBCheckBox.CheckedChanged, MappedDriveLetterTextBox.TextChanged, UNCPathTextBox.TextChanged, LiveCheckBox.CheckedChanged, CaptureVersionTextBox.TextChanged, LogDirTextBox.TextChanged, DBField_VMRFileIDBarcodeFieldName.TextChanged
        ' After loading, any field change turns save and discard on and locks the picker. During
        ' loading only RibbonButton3 is enabled, which leaves the picker usable.
        If Pload = False Then
            RibbonButton1.Enabled = True
            RibbonButton3.Enabled = False
            RibbonButton4.Enabled = True
        Else
            RibbonButton3.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Puts the buttons in the unedited state, as after a save, but only once loading is done.
    ''' </summary>
    Private Sub dirlog(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Pload Then
            RibbonButton1.Enabled = False
            RibbonButton3.Enabled = True
            RibbonButton4.Enabled = False
        End If
    End Sub

    Private Sub IsCaptureDBCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IsCaptureDBCheckBox.CheckedChanged
        ' CaptureVersionTextBox is editable only while IsCaptureDBCheckBox is ticked.
        If IsCaptureDBCheckBox.Checked = False Then
            CaptureVersionTextBox.Enabled = False
        Else
            CaptureVersionTextBox.Enabled = True
        End If
    End Sub


    Private Sub MinutesToWaitTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MinutesToWaitTextBox.TextChanged
        If Not Pload Then
            ' IsNumeric("") is False, so clearing the box also triggers the reset. Assigning 1
            ' stores the text "1" and raises TextChanged again; that pass finds a number and
            ' stops, and EnableSaveButton still counts it as an edit.
            If Not IsNumeric(MinutesToWaitTextBox.Text) Then
                MsgBox("You cannot enter a non numeric value", , "Minutes To Wait")
                MinutesToWaitTextBox.Text = 1
            End If
        End If
    End Sub

    Private Sub NewStatusValueTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NewStatusValueTextBox.TextChanged
        If Not Pload Then
            ' Works as the minutes check above, resetting to "2"; clearing the box also resets it.
            If Not IsNumeric(NewStatusValueTextBox.Text) Then
                MsgBox("You cannot enter a non numeric value", , "New Status Value")
                NewStatusValueTextBox.Text = 2
            End If
        End If
    End Sub

    Private Sub RibbonButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton4.Click
        If MsgBox("Are you sure you wish to cancel changes?", MsgBoxStyle.OkCancel, "Cancel Changes?") = MsgBoxResult.Ok Then
            RibbonButton3.Enabled = True
            RibbonButton1.Enabled = False
            RibbonButton4.Enabled = False

            ' Raising Pload around the refill keeps the rebinding of the controls from re-enabling
            ' save and discard. Only the configurations are refilled; the summaries stay as
            ' loaded.
            Pload = True
            Me.Vw_configsTableAdapter.Fill(Me.SASConfigDataSet2.vw_configs)
            Pload = False
        Else
            ' On a declined discard the picker returns to the last recorded index, and the edit
            ' stays pending.
            ComboBox1.SelectedIndex = selconfig
        End If
    End Sub


    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Records the index for RibbonButton4_Click and puts the buttons in the unedited state.
        selconfig = ComboBox1.SelectedIndex
        RibbonButton1.Enabled = False
        RibbonButton4.Enabled = False
        RibbonButton3.Enabled = True
    End Sub
End Class
