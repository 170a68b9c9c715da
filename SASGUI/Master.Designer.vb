<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Master
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim AuthorityIDLabel As System.Windows.Forms.Label
        Dim DBField_IDFieldLabel As System.Windows.Forms.Label
        Dim DBField_SubmissionIDLabel As System.Windows.Forms.Label
        Dim DBField_DateEnteredLabel As System.Windows.Forms.Label
        Dim DBField_DateSubmittedLabel As System.Windows.Forms.Label
        Dim DBField_SASSubmittedDateLabel As System.Windows.Forms.Label
        Dim DBField_ObjectTypeLabel As System.Windows.Forms.Label
        Dim DBField_ApplicationFormIndicatorLabel As System.Windows.Forms.Label
        Dim DBField_StatusIDLabel As System.Windows.Forms.Label
        Dim DBField_DZAFilenameLabel As System.Windows.Forms.Label
        Dim DBField_DescriptionLabel As System.Windows.Forms.Label
        Dim DBField_SheetNoLabel As System.Windows.Forms.Label
        Dim DBField_DocNoLabel As System.Windows.Forms.Label
        Dim DBField_RevNoLabel As System.Windows.Forms.Label
        Dim DBField_DocTypeLabel As System.Windows.Forms.Label
        Dim DBField_FilenameLabel As System.Windows.Forms.Label
        Dim DataBaseConnectionStringLabel As System.Windows.Forms.Label
        Dim SystemIDLabel As System.Windows.Forms.Label
        Dim ExpectingScannedDocumentsLabel As System.Windows.Forms.Label
        Dim OutputFolderLabel As System.Windows.Forms.Label
        Dim LADSDirectoryLabel As System.Windows.Forms.Label
        Dim ApplicationFieldNamesListLabel As System.Windows.Forms.Label
        Dim DocumentFieldNamesListLabel As System.Windows.Forms.Label
        Dim DBTableNameLabel As System.Windows.Forms.Label
        Dim SchemaLocationLabel As System.Windows.Forms.Label
        Dim MinutesToWaitLabel As System.Windows.Forms.Label
        Dim NewStatusValueLabel As System.Windows.Forms.Label
        Dim VerboseLabel As System.Windows.Forms.Label
        Dim IsCaptureDBLabel As System.Windows.Forms.Label
        Dim AccessDBLabel As System.Windows.Forms.Label
        Dim MappedDriveLetterLabel As System.Windows.Forms.Label
        Dim UNCPathLabel As System.Windows.Forms.Label
        Dim LiveLabel As System.Windows.Forms.Label
        Dim CaptureVersionLabel As System.Windows.Forms.Label
        Dim LogDirLabel As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Master))
        Me.SASConfigDataSet2 = New SASGUI.SASConfigDataSet2
        Me.Vw_configsummaryBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Vw_configsummaryTableAdapter = New SASGUI.SASConfigDataSet2TableAdapters.vw_configsummaryTableAdapter
        Me.Vw_configsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Vw_configsTableAdapter = New SASGUI.SASConfigDataSet2TableAdapters.vw_configsTableAdapter
        Me.AuthorityIDTextBox = New System.Windows.Forms.TextBox
        Me.DBField_IDFieldTextBox = New System.Windows.Forms.TextBox
        Me.DBField_SubmissionIDTextBox = New System.Windows.Forms.TextBox
        Me.DBField_DateEnteredTextBox = New System.Windows.Forms.TextBox
        Me.DBField_DateSubmittedTextBox = New System.Windows.Forms.TextBox
        Me.DBField_SASSubmittedDateTextBox = New System.Windows.Forms.TextBox
        Me.DBField_ObjectTypeTextBox = New System.Windows.Forms.TextBox
        Me.DBField_ApplicationFormIndicatorTextBox = New System.Windows.Forms.TextBox
        Me.DBField_StatusIDTextBox = New System.Windows.Forms.TextBox
        Me.DBField_DZAFilenameTextBox = New System.Windows.Forms.TextBox
        Me.DBField_DescriptionTextBox = New System.Windows.Forms.TextBox
        Me.DBField_SheetNoTextBox = New System.Windows.Forms.TextBox
        Me.DBField_DocNoTextBox = New System.Windows.Forms.TextBox
        Me.DBField_RevNoTextBox = New System.Windows.Forms.TextBox
        Me.DBField_DocTypeTextBox = New System.Windows.Forms.TextBox
        Me.DBField_FilenameTextBox = New System.Windows.Forms.TextBox
        Me.DataBaseConnectionStringTextBox = New System.Windows.Forms.TextBox
        Me.SystemIDTextBox = New System.Windows.Forms.TextBox
        Me.ExpectingScannedDocumentsCheckBox = New System.Windows.Forms.CheckBox
        Me.OutputFolderTextBox = New System.Windows.Forms.TextBox
        Me.LADSDirectoryTextBox = New System.Windows.Forms.TextBox
        Me.ApplicationFieldNamesListTextBox = New System.Windows.Forms.TextBox
        Me.DocumentFieldNamesListTextBox = New System.Windows.Forms.TextBox
        Me.DBTableNameTextBox = New System.Windows.Forms.TextBox
        Me.SchemaLocationTextBox = New System.Windows.Forms.TextBox
        Me.MinutesToWaitTextBox = New System.Windows.Forms.TextBox
        Me.NewStatusValueTextBox = New System.Windows.Forms.TextBox
        Me.VerboseCheckBox = New System.Windows.Forms.CheckBox
        Me.IsCaptureDBCheckBox = New System.Windows.Forms.CheckBox
        Me.AccessDBCheckBox = New System.Windows.Forms.CheckBox
        Me.MappedDriveLetterTextBox = New System.Windows.Forms.TextBox
        Me.UNCPathTextBox = New System.Windows.Forms.TextBox
        Me.LiveCheckBox = New System.Windows.Forms.CheckBox
        Me.CaptureVersionTextBox = New System.Windows.Forms.TextBox
        Me.LogDirTextBox = New System.Windows.Forms.TextBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ID_ConfigurationLabel1 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.RibbonButton1 = New mRibbon.RibbonButton
        Me.RibbonButton2 = New mRibbon.RibbonButton
        Me.RibbonButton3 = New mRibbon.RibbonButton
        Me.RibbonButton4 = New mRibbon.RibbonButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.DBField_VMRFileIDBarcodeFieldName = New System.Windows.Forms.TextBox
        AuthorityIDLabel = New System.Windows.Forms.Label()
        DBField_IDFieldLabel = New System.Windows.Forms.Label()
        DBField_SubmissionIDLabel = New System.Windows.Forms.Label()
        DBField_DateEnteredLabel = New System.Windows.Forms.Label()
        DBField_DateSubmittedLabel = New System.Windows.Forms.Label()
        DBField_SASSubmittedDateLabel = New System.Windows.Forms.Label()
        DBField_ObjectTypeLabel = New System.Windows.Forms.Label()
        DBField_ApplicationFormIndicatorLabel = New System.Windows.Forms.Label()
        DBField_StatusIDLabel = New System.Windows.Forms.Label()
        DBField_DZAFilenameLabel = New System.Windows.Forms.Label()
        DBField_DescriptionLabel = New System.Windows.Forms.Label()
        DBField_SheetNoLabel = New System.Windows.Forms.Label()
        DBField_DocNoLabel = New System.Windows.Forms.Label()
        DBField_RevNoLabel = New System.Windows.Forms.Label()
        DBField_DocTypeLabel = New System.Windows.Forms.Label()
        DBField_FilenameLabel = New System.Windows.Forms.Label()
        DataBaseConnectionStringLabel = New System.Windows.Forms.Label()
        SystemIDLabel = New System.Windows.Forms.Label()
        ExpectingScannedDocumentsLabel = New System.Windows.Forms.Label()
        OutputFolderLabel = New System.Windows.Forms.Label()
        LADSDirectoryLabel = New System.Windows.Forms.Label()
        ApplicationFieldNamesListLabel = New System.Windows.Forms.Label()
        DocumentFieldNamesListLabel = New System.Windows.Forms.Label()
        DBTableNameLabel = New System.Windows.Forms.Label()
        SchemaLocationLabel = New System.Windows.Forms.Label()
        MinutesToWaitLabel = New System.Windows.Forms.Label()
        NewStatusValueLabel = New System.Windows.Forms.Label()
        VerboseLabel = New System.Windows.Forms.Label()
        IsCaptureDBLabel = New System.Windows.Forms.Label()
        AccessDBLabel = New System.Windows.Forms.Label()
        MappedDriveLetterLabel = New System.Windows.Forms.Label()
        UNCPathLabel = New System.Windows.Forms.Label()
        LiveLabel = New System.Windows.Forms.Label()
        CaptureVersionLabel = New System.Windows.Forms.Label()
        LogDirLabel = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        CType(Me.SASConfigDataSet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Vw_configsummaryBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Vw_configsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AuthorityIDLabel
        '
        AuthorityIDLabel.AutoSize = True
        AuthorityIDLabel.Location = New System.Drawing.Point(21, 72)
        AuthorityIDLabel.Name = "AuthorityIDLabel"
        AuthorityIDLabel.Size = New System.Drawing.Size(65, 13)
        AuthorityIDLabel.TabIndex = 3
        AuthorityIDLabel.Text = "Authority ID:"
        '
        'DBField_IDFieldLabel
        '
        DBField_IDFieldLabel.AutoSize = True
        DBField_IDFieldLabel.Location = New System.Drawing.Point(21, 124)
        DBField_IDFieldLabel.Name = "DBField_IDFieldLabel"
        DBField_IDFieldLabel.Size = New System.Drawing.Size(83, 13)
        DBField_IDFieldLabel.TabIndex = 7
        DBField_IDFieldLabel.Text = "DBField IDField:"
        '
        'DBField_SubmissionIDLabel
        '
        DBField_SubmissionIDLabel.AutoSize = True
        DBField_SubmissionIDLabel.Location = New System.Drawing.Point(21, 150)
        DBField_SubmissionIDLabel.Name = "DBField_SubmissionIDLabel"
        DBField_SubmissionIDLabel.Size = New System.Drawing.Size(117, 13)
        DBField_SubmissionIDLabel.TabIndex = 9
        DBField_SubmissionIDLabel.Text = "DBField Submission ID:"
        '
        'DBField_DateEnteredLabel
        '
        DBField_DateEnteredLabel.AutoSize = True
        DBField_DateEnteredLabel.Location = New System.Drawing.Point(21, 176)
        DBField_DateEnteredLabel.Name = "DBField_DateEnteredLabel"
        DBField_DateEnteredLabel.Size = New System.Drawing.Size(113, 13)
        DBField_DateEnteredLabel.TabIndex = 11
        DBField_DateEnteredLabel.Text = "DBField Date Entered:"
        '
        'DBField_DateSubmittedLabel
        '
        DBField_DateSubmittedLabel.AutoSize = True
        DBField_DateSubmittedLabel.Location = New System.Drawing.Point(21, 202)
        DBField_DateSubmittedLabel.Name = "DBField_DateSubmittedLabel"
        DBField_DateSubmittedLabel.Size = New System.Drawing.Size(123, 13)
        DBField_DateSubmittedLabel.TabIndex = 13
        DBField_DateSubmittedLabel.Text = "DBField Date Submitted:"
        '
        'DBField_SASSubmittedDateLabel
        '
        DBField_SASSubmittedDateLabel.AutoSize = True
        DBField_SASSubmittedDateLabel.Location = New System.Drawing.Point(21, 228)
        DBField_SASSubmittedDateLabel.Name = "DBField_SASSubmittedDateLabel"
        DBField_SASSubmittedDateLabel.Size = New System.Drawing.Size(144, 13)
        DBField_SASSubmittedDateLabel.TabIndex = 15
        DBField_SASSubmittedDateLabel.Text = "DBField SASSubmitted Date:"
        '
        'DBField_ObjectTypeLabel
        '
        DBField_ObjectTypeLabel.AutoSize = True
        DBField_ObjectTypeLabel.Location = New System.Drawing.Point(21, 254)
        DBField_ObjectTypeLabel.Name = "DBField_ObjectTypeLabel"
        DBField_ObjectTypeLabel.Size = New System.Drawing.Size(108, 13)
        DBField_ObjectTypeLabel.TabIndex = 17
        DBField_ObjectTypeLabel.Text = "DBField Object Type:"
        '
        'DBField_ApplicationFormIndicatorLabel
        '
        DBField_ApplicationFormIndicatorLabel.AutoSize = True
        DBField_ApplicationFormIndicatorLabel.Location = New System.Drawing.Point(21, 280)
        DBField_ApplicationFormIndicatorLabel.Name = "DBField_ApplicationFormIndicatorLabel"
        DBField_ApplicationFormIndicatorLabel.Size = New System.Drawing.Size(172, 13)
        DBField_ApplicationFormIndicatorLabel.TabIndex = 19
        DBField_ApplicationFormIndicatorLabel.Text = "DBField Application Form Indicator:"
        '
        'DBField_StatusIDLabel
        '
        DBField_StatusIDLabel.AutoSize = True
        DBField_StatusIDLabel.Location = New System.Drawing.Point(21, 306)
        DBField_StatusIDLabel.Name = "DBField_StatusIDLabel"
        DBField_StatusIDLabel.Size = New System.Drawing.Size(94, 13)
        DBField_StatusIDLabel.TabIndex = 21
        DBField_StatusIDLabel.Text = "DBField Status ID:"
        '
        'DBField_DZAFilenameLabel
        '
        DBField_DZAFilenameLabel.AutoSize = True
        DBField_DZAFilenameLabel.Location = New System.Drawing.Point(21, 332)
        DBField_DZAFilenameLabel.Name = "DBField_DZAFilenameLabel"
        DBField_DZAFilenameLabel.Size = New System.Drawing.Size(114, 13)
        DBField_DZAFilenameLabel.TabIndex = 23
        DBField_DZAFilenameLabel.Text = "DBField DZAFilename:"
        '
        'DBField_DescriptionLabel
        '
        DBField_DescriptionLabel.AutoSize = True
        DBField_DescriptionLabel.Location = New System.Drawing.Point(21, 358)
        DBField_DescriptionLabel.Name = "DBField_DescriptionLabel"
        DBField_DescriptionLabel.Size = New System.Drawing.Size(103, 13)
        DBField_DescriptionLabel.TabIndex = 25
        DBField_DescriptionLabel.Text = "DBField Description:"
        '
        'DBField_SheetNoLabel
        '
        DBField_SheetNoLabel.AutoSize = True
        DBField_SheetNoLabel.Location = New System.Drawing.Point(21, 384)
        DBField_SheetNoLabel.Name = "DBField_SheetNoLabel"
        DBField_SheetNoLabel.Size = New System.Drawing.Size(95, 13)
        DBField_SheetNoLabel.TabIndex = 27
        DBField_SheetNoLabel.Text = "DBField Sheet No:"
        '
        'DBField_DocNoLabel
        '
        DBField_DocNoLabel.AutoSize = True
        DBField_DocNoLabel.Location = New System.Drawing.Point(21, 410)
        DBField_DocNoLabel.Name = "DBField_DocNoLabel"
        DBField_DocNoLabel.Size = New System.Drawing.Size(87, 13)
        DBField_DocNoLabel.TabIndex = 29
        DBField_DocNoLabel.Text = "DBField Doc No:"
        '
        'DBField_RevNoLabel
        '
        DBField_RevNoLabel.AutoSize = True
        DBField_RevNoLabel.Location = New System.Drawing.Point(21, 436)
        DBField_RevNoLabel.Name = "DBField_RevNoLabel"
        DBField_RevNoLabel.Size = New System.Drawing.Size(87, 13)
        DBField_RevNoLabel.TabIndex = 31
        DBField_RevNoLabel.Text = "DBField Rev No:"
        '
        'DBField_DocTypeLabel
        '
        DBField_DocTypeLabel.AutoSize = True
        DBField_DocTypeLabel.Location = New System.Drawing.Point(21, 462)
        DBField_DocTypeLabel.Name = "DBField_DocTypeLabel"
        DBField_DocTypeLabel.Size = New System.Drawing.Size(97, 13)
        DBField_DocTypeLabel.TabIndex = 33
        DBField_DocTypeLabel.Text = "DBField Doc Type:"
        '
        'DBField_FilenameLabel
        '
        DBField_FilenameLabel.AutoSize = True
        DBField_FilenameLabel.Location = New System.Drawing.Point(21, 488)
        DBField_FilenameLabel.Name = "DBField_FilenameLabel"
        DBField_FilenameLabel.Size = New System.Drawing.Size(92, 13)
        DBField_FilenameLabel.TabIndex = 35
        DBField_FilenameLabel.Text = "DBField Filename:"
        '
        'DataBaseConnectionStringLabel
        '
        DataBaseConnectionStringLabel.AutoSize = True
        DataBaseConnectionStringLabel.Location = New System.Drawing.Point(374, 138)
        DataBaseConnectionStringLabel.Name = "DataBaseConnectionStringLabel"
        DataBaseConnectionStringLabel.Size = New System.Drawing.Size(147, 13)
        DataBaseConnectionStringLabel.TabIndex = 37
        DataBaseConnectionStringLabel.Text = "Data Base Connection String:"
        '
        'SystemIDLabel
        '
        SystemIDLabel.AutoSize = True
        SystemIDLabel.Location = New System.Drawing.Point(21, 96)
        SystemIDLabel.Name = "SystemIDLabel"
        SystemIDLabel.Size = New System.Drawing.Size(58, 13)
        SystemIDLabel.TabIndex = 39
        SystemIDLabel.Text = "System ID:"
        '
        'ExpectingScannedDocumentsLabel
        '
        ExpectingScannedDocumentsLabel.AutoSize = True
        ExpectingScannedDocumentsLabel.Location = New System.Drawing.Point(374, 90)
        ExpectingScannedDocumentsLabel.Name = "ExpectingScannedDocumentsLabel"
        ExpectingScannedDocumentsLabel.Size = New System.Drawing.Size(160, 13)
        ExpectingScannedDocumentsLabel.TabIndex = 41
        ExpectingScannedDocumentsLabel.Text = "Expecting Scanned Documents:"
        '
        'OutputFolderLabel
        '
        OutputFolderLabel.AutoSize = True
        OutputFolderLabel.Location = New System.Drawing.Point(374, 309)
        OutputFolderLabel.Name = "OutputFolderLabel"
        OutputFolderLabel.Size = New System.Drawing.Size(74, 13)
        OutputFolderLabel.TabIndex = 43
        OutputFolderLabel.Text = "Output Folder:"
        '
        'LADSDirectoryLabel
        '
        LADSDirectoryLabel.AutoSize = True
        LADSDirectoryLabel.Location = New System.Drawing.Point(374, 335)
        LADSDirectoryLabel.Name = "LADSDirectoryLabel"
        LADSDirectoryLabel.Size = New System.Drawing.Size(80, 13)
        LADSDirectoryLabel.TabIndex = 45
        LADSDirectoryLabel.Text = "LADSDirectory:"
        '
        'ApplicationFieldNamesListLabel
        '
        ApplicationFieldNamesListLabel.AutoSize = True
        ApplicationFieldNamesListLabel.Location = New System.Drawing.Point(374, 197)
        ApplicationFieldNamesListLabel.Name = "ApplicationFieldNamesListLabel"
        ApplicationFieldNamesListLabel.Size = New System.Drawing.Size(142, 13)
        ApplicationFieldNamesListLabel.TabIndex = 47
        ApplicationFieldNamesListLabel.Text = "Application Field Names List:"
        '
        'DocumentFieldNamesListLabel
        '
        DocumentFieldNamesListLabel.AutoSize = True
        DocumentFieldNamesListLabel.Location = New System.Drawing.Point(374, 253)
        DocumentFieldNamesListLabel.Name = "DocumentFieldNamesListLabel"
        DocumentFieldNamesListLabel.Size = New System.Drawing.Size(139, 13)
        DocumentFieldNamesListLabel.TabIndex = 49
        DocumentFieldNamesListLabel.Text = "Document Field Names List:"
        '
        'DBTableNameLabel
        '
        DBTableNameLabel.AutoSize = True
        DBTableNameLabel.Location = New System.Drawing.Point(374, 361)
        DBTableNameLabel.Name = "DBTableNameLabel"
        DBTableNameLabel.Size = New System.Drawing.Size(83, 13)
        DBTableNameLabel.TabIndex = 51
        DBTableNameLabel.Text = "DBTable Name:"
        '
        'SchemaLocationLabel
        '
        SchemaLocationLabel.AutoSize = True
        SchemaLocationLabel.Location = New System.Drawing.Point(374, 387)
        SchemaLocationLabel.Name = "SchemaLocationLabel"
        SchemaLocationLabel.Size = New System.Drawing.Size(93, 13)
        SchemaLocationLabel.TabIndex = 53
        SchemaLocationLabel.Text = "Schema Location:"
        '
        'MinutesToWaitLabel
        '
        MinutesToWaitLabel.AutoSize = True
        MinutesToWaitLabel.Location = New System.Drawing.Point(374, 413)
        MinutesToWaitLabel.Name = "MinutesToWaitLabel"
        MinutesToWaitLabel.Size = New System.Drawing.Size(88, 13)
        MinutesToWaitLabel.TabIndex = 55
        MinutesToWaitLabel.Text = "Minutes To Wait:"
        '
        'NewStatusValueLabel
        '
        NewStatusValueLabel.AutoSize = True
        NewStatusValueLabel.Location = New System.Drawing.Point(624, 413)
        NewStatusValueLabel.Name = "NewStatusValueLabel"
        NewStatusValueLabel.Size = New System.Drawing.Size(95, 13)
        NewStatusValueLabel.TabIndex = 57
        NewStatusValueLabel.Text = "New Status Value:"
        '
        'VerboseLabel
        '
        VerboseLabel.AutoSize = True
        VerboseLabel.Location = New System.Drawing.Point(374, 68)
        VerboseLabel.Name = "VerboseLabel"
        VerboseLabel.Size = New System.Drawing.Size(49, 13)
        VerboseLabel.TabIndex = 59
        VerboseLabel.Text = "Verbose:"
        '
        'IsCaptureDBLabel
        '
        IsCaptureDBLabel.AutoSize = True
        IsCaptureDBLabel.Location = New System.Drawing.Point(593, 90)
        IsCaptureDBLabel.Name = "IsCaptureDBLabel"
        IsCaptureDBLabel.Size = New System.Drawing.Size(76, 13)
        IsCaptureDBLabel.TabIndex = 61
        IsCaptureDBLabel.Text = "Is Capture DB:"
        '
        'AccessDBLabel
        '
        AccessDBLabel.AutoSize = True
        AccessDBLabel.Location = New System.Drawing.Point(374, 109)
        AccessDBLabel.Name = "AccessDBLabel"
        AccessDBLabel.Size = New System.Drawing.Size(63, 13)
        AccessDBLabel.TabIndex = 63
        AccessDBLabel.Text = "Access DB:"
        '
        'MappedDriveLetterLabel
        '
        MappedDriveLetterLabel.AutoSize = True
        MappedDriveLetterLabel.Location = New System.Drawing.Point(374, 491)
        MappedDriveLetterLabel.Name = "MappedDriveLetterLabel"
        MappedDriveLetterLabel.Size = New System.Drawing.Size(107, 13)
        MappedDriveLetterLabel.TabIndex = 65
        MappedDriveLetterLabel.Text = "Mapped Drive Letter:"
        '
        'UNCPathLabel
        '
        UNCPathLabel.AutoSize = True
        UNCPathLabel.Location = New System.Drawing.Point(374, 439)
        UNCPathLabel.Name = "UNCPathLabel"
        UNCPathLabel.Size = New System.Drawing.Size(55, 13)
        UNCPathLabel.TabIndex = 67
        UNCPathLabel.Text = "UNCPath:"
        '
        'LiveLabel
        '
        LiveLabel.AutoSize = True
        LiveLabel.Location = New System.Drawing.Point(593, 69)
        LiveLabel.Name = "LiveLabel"
        LiveLabel.Size = New System.Drawing.Size(30, 13)
        LiveLabel.TabIndex = 69
        LiveLabel.Text = "Live:"
        '
        'CaptureVersionLabel
        '
        CaptureVersionLabel.AutoSize = True
        CaptureVersionLabel.Location = New System.Drawing.Point(593, 112)
        CaptureVersionLabel.Name = "CaptureVersionLabel"
        CaptureVersionLabel.Size = New System.Drawing.Size(85, 13)
        CaptureVersionLabel.TabIndex = 71
        CaptureVersionLabel.Text = "Capture Version:"
        '
        'LogDirLabel
        '
        LogDirLabel.AutoSize = True
        LogDirLabel.Location = New System.Drawing.Point(374, 465)
        LogDirLabel.Name = "LogDirLabel"
        LogDirLabel.Size = New System.Drawing.Size(44, 13)
        LogDirLabel.TabIndex = 73
        LogDirLabel.Text = "Log Dir:"
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.Location = New System.Drawing.Point(21, 514)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(120, 13)
        Label3.TabIndex = 85
        Label3.Text = "DBField VMR Barcode :"
        '
        'SASConfigDataSet2
        '
        Me.SASConfigDataSet2.DataSetName = "SASConfigDataSet2"
        Me.SASConfigDataSet2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Vw_configsummaryBindingSource
        '
        Me.Vw_configsummaryBindingSource.DataMember = "vw_configsummary"
        Me.Vw_configsummaryBindingSource.DataSource = Me.SASConfigDataSet2
        '
        'Vw_configsummaryTableAdapter
        '
        Me.Vw_configsummaryTableAdapter.ClearBeforeFill = True
        '
        'Vw_configsBindingSource
        '
        Me.Vw_configsBindingSource.DataMember = "vw_configs_vw_configsummary"
        Me.Vw_configsBindingSource.DataSource = Me.Vw_configsummaryBindingSource
        '
        'Vw_configsTableAdapter
        '
        Me.Vw_configsTableAdapter.ClearBeforeFill = True
        '
        'AuthorityIDTextBox
        '
        Me.AuthorityIDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Vw_configsBindingSource, "AuthorityID", True))
        Me.AuthorityIDTextBox.Location = New System.Drawing.Point(199, 69)
        Me.AuthorityIDTextBox.Name = "AuthorityIDTextBox"
        Me.AuthorityIDTextBox.Size = New System.Drawing.Size(104, 20)
        Me.AuthorityIDTextBox.TabIndex = 4
        '
        'DBField_IDFieldTextBox
        '
        Me.DBField_IDFieldTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Vw_configsBindingSource, "DBField_IDField", True))
        Me.DBField_IDFieldTextBox.Location = New System.Drawing.Point(199, 121)
        Me.DBField_IDFieldTextBox.Name = "DBField_IDFieldTextBox"
        Me.DBField_IDFieldTextBox.Size = New System.Drawing.Size(104, 20)
        Me.DBField_IDFieldTextBox.TabIndex = 8
        '
        'DBField_SubmissionIDTextBox
        '
        Me.DBField_SubmissionIDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Vw_configsBindingSource, "DBField_SubmissionID", True))
        Me.DBField_SubmissionIDTextBox.Location = New System.Drawing.Point(199, 147)
        Me.DBField_SubmissionIDTextBox.Name = "DBField_SubmissionIDTextBox"
        Me.DBField_SubmissionIDTextBox.Size = New System.Drawing.Size(104, 20)
        Me.DBField_SubmissionIDTextBox.TabIndex = 10
        '
        'DBField_DateEnteredTextBox
        '
        Me.DBField_DateEnteredTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Vw_configsBindingSource, "DBField_DateEntered", True))
        Me.DBField_DateEnteredTextBox.Location = New System.Drawing.Point(199, 173)
        Me.DBField_DateEnteredTextBox.Name = "DBField_DateEnteredTextBox"
        Me.DBField_DateEnteredTextBox.Size = New System.Drawing.Size(104, 20)
        Me.DBField_DateEnteredTextBox.TabIndex = 12
        '
        'DBField_DateSubmittedTextBox
        '
        Me.DBField_DateSubmittedTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Vw_configsBindingSource, "DBField_DateSubmitted", True))
        Me.DBField_DateSubmittedTextBox.Location = New System.Drawing.Point(199, 199)
        Me.DBField_DateSubmittedTextBox.Name = "DBField_DateSubmittedTextBox"
        Me.DBField_DateSubmittedTextBox.Size = New System.Drawing.Size(104, 20)
        Me.DBField_DateSubmittedTextBox.TabIndex = 14
        '
        'DBField_SASSubmittedDateTextBox
        '
        Me.DBField_SASSubmittedDateTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Vw_configsBindingSource, "DBField_SASSubmittedDate", True))
        Me.DBField_SASSubmittedDateTextBox.Location = New System.Drawing.Point(199, 225)
        Me.DBField_SASSubmittedDateTextBox.Name = "DBField_SASSubmittedDateTextBox"
        Me.DBField_SASSubmittedDateTextBox.Size = New System.Drawing.Size(104, 20)
        Me.DBField_SASSubmittedDateTextBox.TabIndex = 16
        '
        'DBField_ObjectTypeTextBox
        '
        Me.DBField_ObjectTypeTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Vw_configsBindingSource, "DBField_ObjectType", True))
        Me.DBField_ObjectTypeTextBox.Location = New System.Drawing.Point(199, 251)
        Me.DBField_ObjectTypeTextBox.Name = "DBField_ObjectTypeTextBox"
        Me.DBField_ObjectTypeTextBox.Size = New System.Drawing.Size(104, 20)
        Me.DBField_ObjectTypeTextBox.TabIndex = 18
        '
        'DBField_ApplicationFormIndicatorTextBox
        '
        Me.DBField_ApplicationFormIndicatorTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Vw_configsBindingSource, "DBField_ApplicationFormIndicator", True))
        Me.DBField_ApplicationFormIndicatorTextBox.Location = New System.Drawing.Point(199, 277)
        Me.DBField_ApplicationFormIndicatorTextBox.Name = "DBField_ApplicationFormIndicatorTextBox"
        Me.DBField_ApplicationFormIndicatorTextBox.Size = New System.Drawing.Size(104, 20)
        Me.DBField_ApplicationFormIndicatorTextBox.TabIndex = 20
        '
        'DBField_StatusIDTextBox
        '
        Me.DBField_StatusIDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Vw_configsBindingSource, "DBField_StatusID", True))
        Me.DBField_StatusIDTextBox.Location = New System.Drawing.Point(199, 303)
        Me.DBField_StatusIDTextBox.Name = "DBField_StatusIDTextBox"
        Me.DBField_StatusIDTextBox.Size = New System.Drawing.Size(104, 20)
        Me.DBField_StatusIDTextBox.TabIndex = 22
        '
        'DBField_DZAFilenameTextBox
        '
        Me.DBField_DZAFilenameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Vw_configsBindingSource, "DBField_DZAFilename", True))
        Me.DBField_DZAFilenameTextBox.Location = New System.Drawing.Point(199, 329)
        Me.DBField_DZAFilenameTextBox.Name = "DBField_DZAFilenameTextBox"
        Me.DBField_DZAFilenameTextBox.Size = New System.Drawing.Size(104, 20)
        Me.DBField_DZAFilenameTextBox.TabIndex = 24
        '
        'DBField_DescriptionTextBox
        '
        Me.DBField_DescriptionTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Vw_configsBindingSource, "DBField_Description", True))
        Me.DBField_DescriptionTextBox.Location = New System.Drawing.Point(199, 355)
        Me.DBField_DescriptionTextBox.Name = "DBField_DescriptionTextBox"
        Me.DBField_DescriptionTextBox.Size = New System.Drawing.Size(104, 20)
        Me.DBField_DescriptionTextBox.TabIndex = 26
        '
        'DBField_SheetNoTextBox
        '
        Me.DBField_SheetNoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Vw_configsBindingSource, "DBField_SheetNo", True))
        Me.DBField_SheetNoTextBox.Location = New System.Drawing.Point(199, 381)
        Me.DBField_SheetNoTextBox.Name = "DBField_SheetNoTextBox"
        Me.DBField_SheetNoTextBox.Size = New System.Drawing.Size(104, 20)
        Me.DBField_SheetNoTextBox.TabIndex = 28
        '
        'DBField_DocNoTextBox
        '
        Me.DBField_DocNoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Vw_configsBindingSource, "DBField_DocNo", True))
        Me.DBField_DocNoTextBox.Location = New System.Drawing.Point(199, 407)
        Me.DBField_DocNoTextBox.Name = "DBField_DocNoTextBox"
        Me.DBField_DocNoTextBox.Size = New System.Drawing.Size(104, 20)
        Me.DBField_DocNoTextBox.TabIndex = 30
        '
        'DBField_RevNoTextBox
        '
        Me.DBField_RevNoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Vw_configsBindingSource, "DBField_RevNo", True))
        Me.DBField_RevNoTextBox.Location = New System.Drawing.Point(199, 433)
        Me.DBField_RevNoTextBox.Name = "DBField_RevNoTextBox"
        Me.DBField_RevNoTextBox.Size = New System.Drawing.Size(104, 20)
        Me.DBField_RevNoTextBox.TabIndex = 32
        '
        'DBField_DocTypeTextBox
        '
        Me.DBField_DocTypeTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Vw_configsBindingSource, "DBField_DocType", True))
        Me.DBField_DocTypeTextBox.Location = New System.Drawing.Point(199, 459)
        Me.DBField_DocTypeTextBox.Name = "DBField_DocTypeTextBox"
        Me.DBField_DocTypeTextBox.Size = New System.Drawing.Size(104, 20)
        Me.DBField_DocTypeTextBox.TabIndex = 34
        '
        'DBField_FilenameTextBox
        '
        Me.DBField_FilenameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Vw_configsBindingSource, "DBField_Filename", True))
        Me.DBField_FilenameTextBox.Location = New System.Drawing.Point(199, 485)
        Me.DBField_FilenameTextBox.Name = "DBField_FilenameTextBox"
        Me.DBField_FilenameTextBox.Size = New System.Drawing.Size(104, 20)
        Me.DBField_FilenameTextBox.TabIndex = 36
        '
        'DataBaseConnectionStringTextBox
        '
        Me.DataBaseConnectionStringTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Vw_configsBindingSource, "DataBaseConnectionString", True))
        Me.DataBaseConnectionStringTextBox.Location = New System.Drawing.Point(552, 138)
        Me.DataBaseConnectionStringTextBox.Multiline = True
        Me.DataBaseConnectionStringTextBox.Name = "DataBaseConnectionStringTextBox"
        Me.DataBaseConnectionStringTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.DataBaseConnectionStringTextBox.Size = New System.Drawing.Size(249, 50)
        Me.DataBaseConnectionStringTextBox.TabIndex = 38
        '
        'SystemIDTextBox
        '
        Me.SystemIDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Vw_configsBindingSource, "SystemID", True))
        Me.SystemIDTextBox.Location = New System.Drawing.Point(199, 95)
        Me.SystemIDTextBox.Name = "SystemIDTextBox"
        Me.SystemIDTextBox.Size = New System.Drawing.Size(104, 20)
        Me.SystemIDTextBox.TabIndex = 40
        '
        'ExpectingScannedDocumentsCheckBox
        '
        Me.ExpectingScannedDocumentsCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.Vw_configsBindingSource, "ExpectingScannedDocuments", True))
        Me.ExpectingScannedDocumentsCheckBox.Location = New System.Drawing.Point(540, 85)
        Me.ExpectingScannedDocumentsCheckBox.Name = "ExpectingScannedDocumentsCheckBox"
        Me.ExpectingScannedDocumentsCheckBox.Size = New System.Drawing.Size(35, 24)
        Me.ExpectingScannedDocumentsCheckBox.TabIndex = 42
        '
        'OutputFolderTextBox
        '
        Me.OutputFolderTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Vw_configsBindingSource, "OutputFolder", True))
        Me.OutputFolderTextBox.Location = New System.Drawing.Point(552, 306)
        Me.OutputFolderTextBox.Name = "OutputFolderTextBox"
        Me.OutputFolderTextBox.Size = New System.Drawing.Size(249, 20)
        Me.OutputFolderTextBox.TabIndex = 44
        '
        'LADSDirectoryTextBox
        '
        Me.LADSDirectoryTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Vw_configsBindingSource, "LADSDirectory", True))
        Me.LADSDirectoryTextBox.Location = New System.Drawing.Point(552, 332)
        Me.LADSDirectoryTextBox.Name = "LADSDirectoryTextBox"
        Me.LADSDirectoryTextBox.Size = New System.Drawing.Size(249, 20)
        Me.LADSDirectoryTextBox.TabIndex = 46
        '
        'ApplicationFieldNamesListTextBox
        '
        Me.ApplicationFieldNamesListTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Vw_configsBindingSource, "ApplicationFieldNamesList", True))
        Me.ApplicationFieldNamesListTextBox.Location = New System.Drawing.Point(552, 194)
        Me.ApplicationFieldNamesListTextBox.Multiline = True
        Me.ApplicationFieldNamesListTextBox.Name = "ApplicationFieldNamesListTextBox"
        Me.ApplicationFieldNamesListTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.ApplicationFieldNamesListTextBox.Size = New System.Drawing.Size(249, 50)
        Me.ApplicationFieldNamesListTextBox.TabIndex = 48
        '
        'DocumentFieldNamesListTextBox
        '
        Me.DocumentFieldNamesListTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Vw_configsBindingSource, "DocumentFieldNamesList", True))
        Me.DocumentFieldNamesListTextBox.Location = New System.Drawing.Point(552, 250)
        Me.DocumentFieldNamesListTextBox.Multiline = True
        Me.DocumentFieldNamesListTextBox.Name = "DocumentFieldNamesListTextBox"
        Me.DocumentFieldNamesListTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.DocumentFieldNamesListTextBox.Size = New System.Drawing.Size(249, 50)
        Me.DocumentFieldNamesListTextBox.TabIndex = 50
        '
        'DBTableNameTextBox
        '
        Me.DBTableNameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Vw_configsBindingSource, "DBTableName", True))
        Me.DBTableNameTextBox.Location = New System.Drawing.Point(552, 358)
        Me.DBTableNameTextBox.Name = "DBTableNameTextBox"
        Me.DBTableNameTextBox.Size = New System.Drawing.Size(104, 20)
        Me.DBTableNameTextBox.TabIndex = 52
        '
        'SchemaLocationTextBox
        '
        Me.SchemaLocationTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Vw_configsBindingSource, "SchemaLocation", True))
        Me.SchemaLocationTextBox.Location = New System.Drawing.Point(552, 384)
        Me.SchemaLocationTextBox.Name = "SchemaLocationTextBox"
        Me.SchemaLocationTextBox.Size = New System.Drawing.Size(249, 20)
        Me.SchemaLocationTextBox.TabIndex = 54
        '
        'MinutesToWaitTextBox
        '
        Me.MinutesToWaitTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Vw_configsBindingSource, "MinutesToWait", True))
        Me.MinutesToWaitTextBox.Location = New System.Drawing.Point(552, 410)
        Me.MinutesToWaitTextBox.Name = "MinutesToWaitTextBox"
        Me.MinutesToWaitTextBox.Size = New System.Drawing.Size(23, 20)
        Me.MinutesToWaitTextBox.TabIndex = 56
        '
        'NewStatusValueTextBox
        '
        Me.NewStatusValueTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Vw_configsBindingSource, "NewStatusValue", True))
        Me.NewStatusValueTextBox.Location = New System.Drawing.Point(725, 410)
        Me.NewStatusValueTextBox.Name = "NewStatusValueTextBox"
        Me.NewStatusValueTextBox.Size = New System.Drawing.Size(23, 20)
        Me.NewStatusValueTextBox.TabIndex = 58
        '
        'VerboseCheckBox
        '
        Me.VerboseCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.Vw_configsBindingSource, "Verbose", True))
        Me.VerboseCheckBox.Location = New System.Drawing.Point(540, 63)
        Me.VerboseCheckBox.Name = "VerboseCheckBox"
        Me.VerboseCheckBox.Size = New System.Drawing.Size(21, 24)
        Me.VerboseCheckBox.TabIndex = 60
        '
        'IsCaptureDBCheckBox
        '
        Me.IsCaptureDBCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.Vw_configsBindingSource, "IsCaptureDB", True))
        Me.IsCaptureDBCheckBox.Location = New System.Drawing.Point(688, 85)
        Me.IsCaptureDBCheckBox.Name = "IsCaptureDBCheckBox"
        Me.IsCaptureDBCheckBox.Size = New System.Drawing.Size(21, 24)
        Me.IsCaptureDBCheckBox.TabIndex = 62
        '
        'AccessDBCheckBox
        '
        Me.AccessDBCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.Vw_configsBindingSource, "AccessDB", True))
        Me.AccessDBCheckBox.Location = New System.Drawing.Point(540, 107)
        Me.AccessDBCheckBox.Name = "AccessDBCheckBox"
        Me.AccessDBCheckBox.Size = New System.Drawing.Size(20, 24)
        Me.AccessDBCheckBox.TabIndex = 64
        '
        'MappedDriveLetterTextBox
        '
        Me.MappedDriveLetterTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Vw_configsBindingSource, "MappedDriveLetter", True))
        Me.MappedDriveLetterTextBox.Location = New System.Drawing.Point(552, 488)
        Me.MappedDriveLetterTextBox.Name = "MappedDriveLetterTextBox"
        Me.MappedDriveLetterTextBox.Size = New System.Drawing.Size(42, 20)
        Me.MappedDriveLetterTextBox.TabIndex = 66
        '
        'UNCPathTextBox
        '
        Me.UNCPathTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Vw_configsBindingSource, "UNCPath", True))
        Me.UNCPathTextBox.Location = New System.Drawing.Point(552, 436)
        Me.UNCPathTextBox.Name = "UNCPathTextBox"
        Me.UNCPathTextBox.Size = New System.Drawing.Size(249, 20)
        Me.UNCPathTextBox.TabIndex = 68
        '
        'LiveCheckBox
        '
        Me.LiveCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.Vw_configsBindingSource, "Live", True))
        Me.LiveCheckBox.Location = New System.Drawing.Point(688, 63)
        Me.LiveCheckBox.Name = "LiveCheckBox"
        Me.LiveCheckBox.Size = New System.Drawing.Size(26, 24)
        Me.LiveCheckBox.TabIndex = 70
        '
        'CaptureVersionTextBox
        '
        Me.CaptureVersionTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Vw_configsBindingSource, "CaptureVersion", True))
        Me.CaptureVersionTextBox.Location = New System.Drawing.Point(688, 109)
        Me.CaptureVersionTextBox.Name = "CaptureVersionTextBox"
        Me.CaptureVersionTextBox.Size = New System.Drawing.Size(42, 20)
        Me.CaptureVersionTextBox.TabIndex = 72
        '
        'LogDirTextBox
        '
        Me.LogDirTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Vw_configsBindingSource, "LogDir", True))
        Me.LogDirTextBox.Location = New System.Drawing.Point(552, 462)
        Me.LogDirTextBox.Name = "LogDirTextBox"
        Me.LogDirTextBox.Size = New System.Drawing.Size(249, 20)
        Me.LogDirTextBox.TabIndex = 74
        '
        'ComboBox1
        '
        Me.ComboBox1.DataSource = Me.Vw_configsummaryBindingSource
        Me.ComboBox1.DisplayMember = "Description"
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(162, 33)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(229, 21)
        Me.ComboBox1.TabIndex = 75
        Me.ComboBox1.ValueMember = "ID_Configuration"
        '
        'ID_ConfigurationLabel1
        '
        Me.ID_ConfigurationLabel1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Vw_configsBindingSource, "ID_Configuration", True))
        Me.ID_ConfigurationLabel1.ForeColor = System.Drawing.SystemColors.Control
        Me.ID_ConfigurationLabel1.Location = New System.Drawing.Point(3, 501)
        Me.ID_ConfigurationLabel1.Name = "ID_ConfigurationLabel1"
        Me.ID_ConfigurationLabel1.Size = New System.Drawing.Size(22, 23)
        Me.ID_ConfigurationLabel1.TabIndex = 77
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(107, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(328, 13)
        Me.Label1.TabIndex = 78
        Me.Label1.Text = "Please choose from the dropdown list below the configuration to edit"
        '
        'RibbonButton1
        '
        Me.RibbonButton1.Enabled = False
        Me.RibbonButton1.Image = My.Resources.Resources.Save_Database
        Me.RibbonButton1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.RibbonButton1.IsFlat = True
        Me.RibbonButton1.IsPressed = False
        Me.RibbonButton1.Location = New System.Drawing.Point(439, 10)
        Me.RibbonButton1.Margin = New System.Windows.Forms.Padding(1)
        Me.RibbonButton1.Name = "RibbonButton1"
        Me.RibbonButton1.Padding = New System.Windows.Forms.Padding(2)
        Me.RibbonButton1.Size = New System.Drawing.Size(82, 54)
        Me.RibbonButton1.TabIndex = 80
        Me.RibbonButton1.Text = "Save Changes"
        Me.RibbonButton1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'RibbonButton2
        '
        Me.RibbonButton2.Image = My.Resources.Resources.Small_Close
        Me.RibbonButton2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.RibbonButton2.IsFlat = True
        Me.RibbonButton2.IsPressed = False
        Me.RibbonButton2.Location = New System.Drawing.Point(733, 10)
        Me.RibbonButton2.Margin = New System.Windows.Forms.Padding(1)
        Me.RibbonButton2.Name = "RibbonButton2"
        Me.RibbonButton2.Padding = New System.Windows.Forms.Padding(2)
        Me.RibbonButton2.Size = New System.Drawing.Size(82, 54)
        Me.RibbonButton2.TabIndex = 81
        Me.RibbonButton2.Text = "Close Form"
        Me.RibbonButton2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'RibbonButton3
        '
        Me.RibbonButton3.Image = My.Resources.Resources.Manage_Database2
        Me.RibbonButton3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.RibbonButton3.IsFlat = True
        Me.RibbonButton3.IsPressed = False
        Me.RibbonButton3.Location = New System.Drawing.Point(21, 10)
        Me.RibbonButton3.Margin = New System.Windows.Forms.Padding(1)
        Me.RibbonButton3.Name = "RibbonButton3"
        Me.RibbonButton3.Padding = New System.Windows.Forms.Padding(2)
        Me.RibbonButton3.Size = New System.Drawing.Size(82, 54)
        Me.RibbonButton3.TabIndex = 82
        Me.RibbonButton3.Text = "Select Config"
        Me.RibbonButton3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'RibbonButton4
        '
        Me.RibbonButton4.Enabled = False
        Me.RibbonButton4.Image = My.Resources.Resources.Review_Database3
        Me.RibbonButton4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.RibbonButton4.IsFlat = True
        Me.RibbonButton4.IsPressed = False
        Me.RibbonButton4.Location = New System.Drawing.Point(523, 10)
        Me.RibbonButton4.Margin = New System.Windows.Forms.Padding(1)
        Me.RibbonButton4.Name = "RibbonButton4"
        Me.RibbonButton4.Padding = New System.Windows.Forms.Padding(2)
        Me.RibbonButton4.Size = New System.Drawing.Size(100, 54)
        Me.RibbonButton4.TabIndex = 83
        Me.RibbonButton4.Text = "Cancel Changes"
        Me.RibbonButton4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Vw_configsBindingSource, "Description", True))
        Me.Label2.ForeColor = System.Drawing.SystemColors.Control
        Me.Label2.Location = New System.Drawing.Point(43, 510)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 84
        Me.Label2.Text = "Label2"
        '
        'DBField_VMRFileIDBarcodeFieldName
        '
        Me.DBField_VMRFileIDBarcodeFieldName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Vw_configsBindingSource, "VMRFileIDBarcodeFieldName", True))
        Me.DBField_VMRFileIDBarcodeFieldName.Location = New System.Drawing.Point(199, 511)
        Me.DBField_VMRFileIDBarcodeFieldName.Name = "DBField_VMRFileIDBarcodeFieldName"
        Me.DBField_VMRFileIDBarcodeFieldName.Size = New System.Drawing.Size(104, 20)
        Me.DBField_VMRFileIDBarcodeFieldName.TabIndex = 86
        '
        'Master
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(825, 547)
        Me.ControlBox = False
        Me.Controls.Add(Me.DBField_VMRFileIDBarcodeFieldName)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.RibbonButton4)
        Me.Controls.Add(Me.RibbonButton3)
        Me.Controls.Add(Me.RibbonButton2)
        Me.Controls.Add(Me.RibbonButton1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ID_ConfigurationLabel1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(AuthorityIDLabel)
        Me.Controls.Add(Me.AuthorityIDTextBox)
        Me.Controls.Add(DBField_IDFieldLabel)
        Me.Controls.Add(Me.DBField_IDFieldTextBox)
        Me.Controls.Add(DBField_SubmissionIDLabel)
        Me.Controls.Add(Me.DBField_SubmissionIDTextBox)
        Me.Controls.Add(DBField_DateEnteredLabel)
        Me.Controls.Add(Me.DBField_DateEnteredTextBox)
        Me.Controls.Add(DBField_DateSubmittedLabel)
        Me.Controls.Add(Me.DBField_DateSubmittedTextBox)
        Me.Controls.Add(DBField_SASSubmittedDateLabel)
        Me.Controls.Add(Me.DBField_SASSubmittedDateTextBox)
        Me.Controls.Add(DBField_ObjectTypeLabel)
        Me.Controls.Add(Me.DBField_ObjectTypeTextBox)
        Me.Controls.Add(DBField_ApplicationFormIndicatorLabel)
        Me.Controls.Add(Me.DBField_ApplicationFormIndicatorTextBox)
        Me.Controls.Add(DBField_StatusIDLabel)
        Me.Controls.Add(Me.DBField_StatusIDTextBox)
        Me.Controls.Add(DBField_DZAFilenameLabel)
        Me.Controls.Add(Me.DBField_DZAFilenameTextBox)
        Me.Controls.Add(DBField_DescriptionLabel)
        Me.Controls.Add(Me.DBField_DescriptionTextBox)
        Me.Controls.Add(DBField_SheetNoLabel)
        Me.Controls.Add(Me.DBField_SheetNoTextBox)
        Me.Controls.Add(DBField_DocNoLabel)
        Me.Controls.Add(Me.DBField_DocNoTextBox)
        Me.Controls.Add(DBField_RevNoLabel)
        Me.Controls.Add(Me.DBField_RevNoTextBox)
        Me.Controls.Add(DBField_DocTypeLabel)
        Me.Controls.Add(Me.DBField_DocTypeTextBox)
        Me.Controls.Add(DBField_FilenameLabel)
        Me.Controls.Add(Me.DBField_FilenameTextBox)
        Me.Controls.Add(DataBaseConnectionStringLabel)
        Me.Controls.Add(Me.DataBaseConnectionStringTextBox)
        Me.Controls.Add(SystemIDLabel)
        Me.Controls.Add(Me.SystemIDTextBox)
        Me.Controls.Add(ExpectingScannedDocumentsLabel)
        Me.Controls.Add(Me.ExpectingScannedDocumentsCheckBox)
        Me.Controls.Add(OutputFolderLabel)
        Me.Controls.Add(Me.OutputFolderTextBox)
        Me.Controls.Add(LADSDirectoryLabel)
        Me.Controls.Add(Me.LADSDirectoryTextBox)
        Me.Controls.Add(ApplicationFieldNamesListLabel)
        Me.Controls.Add(Me.ApplicationFieldNamesListTextBox)
        Me.Controls.Add(DocumentFieldNamesListLabel)
        Me.Controls.Add(Me.DocumentFieldNamesListTextBox)
        Me.Controls.Add(DBTableNameLabel)
        Me.Controls.Add(Me.DBTableNameTextBox)
        Me.Controls.Add(SchemaLocationLabel)
        Me.Controls.Add(Me.SchemaLocationTextBox)
        Me.Controls.Add(MinutesToWaitLabel)
        Me.Controls.Add(Me.MinutesToWaitTextBox)
        Me.Controls.Add(NewStatusValueLabel)
        Me.Controls.Add(Me.NewStatusValueTextBox)
        Me.Controls.Add(VerboseLabel)
        Me.Controls.Add(Me.VerboseCheckBox)
        Me.Controls.Add(IsCaptureDBLabel)
        Me.Controls.Add(Me.IsCaptureDBCheckBox)
        Me.Controls.Add(AccessDBLabel)
        Me.Controls.Add(Me.AccessDBCheckBox)
        Me.Controls.Add(MappedDriveLetterLabel)
        Me.Controls.Add(Me.MappedDriveLetterTextBox)
        Me.Controls.Add(UNCPathLabel)
        Me.Controls.Add(Me.UNCPathTextBox)
        Me.Controls.Add(LiveLabel)
        Me.Controls.Add(Me.LiveCheckBox)
        Me.Controls.Add(CaptureVersionLabel)
        Me.Controls.Add(Me.CaptureVersionTextBox)
        Me.Controls.Add(LogDirLabel)
        Me.Controls.Add(Me.LogDirTextBox)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Master"
        Me.Text = "System Configuration"
        CType(Me.SASConfigDataSet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Vw_configsummaryBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Vw_configsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SASConfigDataSet2 As SASGUI.SASConfigDataSet2
    Friend WithEvents Vw_configsummaryBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Vw_configsummaryTableAdapter As SASGUI.SASConfigDataSet2TableAdapters.vw_configsummaryTableAdapter
    Friend WithEvents Vw_configsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Vw_configsTableAdapter As SASGUI.SASConfigDataSet2TableAdapters.vw_configsTableAdapter
    Friend WithEvents AuthorityIDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DBField_IDFieldTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DBField_SubmissionIDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DBField_DateEnteredTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DBField_DateSubmittedTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DBField_SASSubmittedDateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DBField_ObjectTypeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DBField_ApplicationFormIndicatorTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DBField_StatusIDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DBField_DZAFilenameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DBField_DescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DBField_SheetNoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DBField_DocNoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DBField_RevNoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DBField_DocTypeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DBField_FilenameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DataBaseConnectionStringTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SystemIDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ExpectingScannedDocumentsCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents OutputFolderTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LADSDirectoryTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ApplicationFieldNamesListTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DocumentFieldNamesListTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DBTableNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SchemaLocationTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MinutesToWaitTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NewStatusValueTextBox As System.Windows.Forms.TextBox
    Friend WithEvents VerboseCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents IsCaptureDBCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents AccessDBCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents MappedDriveLetterTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UNCPathTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LiveCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CaptureVersionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LogDirTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ID_ConfigurationLabel1 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RibbonButton1 As mRibbon.RibbonButton
    Friend WithEvents RibbonButton2 As mRibbon.RibbonButton
    Friend WithEvents RibbonButton3 As mRibbon.RibbonButton
    Friend WithEvents RibbonButton4 As mRibbon.RibbonButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DBField_VMRFileIDBarcodeFieldName As System.Windows.Forms.TextBox

End Class
