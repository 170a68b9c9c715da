''' <summary>
''' Main window that starts monitoring on a shared core object and logs each status change it
''' reports into a grid, newest first. The grid is set up in the constructor before the version row
''' is added, because addStatusRow writes to columns 1 and 2. The configuration dialog is created
''' once and reused on later clicks.
''' </summary>
Public Class MainForm

    Private WithEvents core As New CoreSAS.CoreSAS

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' This creates a separate instance, so its status events reach no handler in this form,
        ' unlike core.
        Dim oScanner As New CoreSAS.CoreSAS
        oScanner.Startmonitor2()
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        setupgrid()
        addStatusRow("System Version:" & System.Diagnostics.FileVersionInfo.GetVersionInfo("coresas.dll").FileVersion())

    End Sub

    Private Sub RibbonButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton1.Click
        core.Startmonitor2()
    End Sub

    Private Sub core_statuschanged() Handles core.statuschanged
        addStatusRow(core.CurrentStatus)
        Me.Refresh()
    End Sub

    Private Sub RibbonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton2.Click
        ' myCaller is set only when the dialog is first created, and the same instance keeps its
        ' state across clicks.
        If ConfigForm Is Nothing Then
            ConfigForm = New Master
            ConfigForm.myCaller = Me

        End If
        ConfigForm.Pload = True
        ConfigForm.RibbonButton1.Enabled = False
        ConfigForm.ShowDialog()
    End Sub

    Public Sub addStatusRow(ByVal msg As String)
        ' Any error here is swallowed, so a failed log entry never stops the caller.
        Try
            ' Inserting at index 1 keeps header row 0 in place and puts the newest message at the
            ' top.
            Dim newrow As C1.Win.C1FlexGrid.Row = flxstatus.Rows.Insert(1)
            flxstatus.Item(newrow.Index, 1) = Format(Now, "dd/MM/yy") & " " & Format(Now, "h:mm:ss")
            flxstatus.Item(newrow.Index, 2) = msg
            flxstatus.AutoSizeCols(2)
            ' Auto-sizing can shrink the column, so its width is kept at 700 or more.
            If flxstatus.Cols(2).Width < 700 Then
                flxstatus.Cols(2).Width = 700
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub setupgrid()
        Try
            'hide id column
            flxstatus.Cols(0).Visible = False
            ' A count of 1 leaves only the header row.
            flxstatus.Rows.Count = 1
            flxstatus.Cols.Count = 3
            flxstatus.Cols(1).Caption = "Time"
            flxstatus.Cols(2).Caption = "Action"

        Catch ex As Exception

        End Try
    End Sub
    Dim ConfigForm As Master

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub C1TrueDBGrid1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ConfigurationsBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Validate()
    End Sub

    Private Sub ConfigurationsBindingNavigatorSaveItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Validate()
    End Sub
End Class
