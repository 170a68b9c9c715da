'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("SASConfigDataSet2"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class SASConfigDataSet2
    Inherits Global.System.Data.DataSet
    
    Private tablevw_configs As vw_configsDataTable
    
    Private tablevw_configsummary As vw_configsummaryDataTable
    
    Private relationvw_configs_vw_configsummary As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("vw_configs")) Is Nothing) Then
                MyBase.Tables.Add(New vw_configsDataTable(ds.Tables("vw_configs")))
            End If
            If (Not (ds.Tables("vw_configsummary")) Is Nothing) Then
                MyBase.Tables.Add(New vw_configsummaryDataTable(ds.Tables("vw_configsummary")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vw_configs() As vw_configsDataTable
        Get
            Return Me.tablevw_configs
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vw_configsummary() As vw_configsummaryDataTable
        Get
            Return Me.tablevw_configsummary
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As SASConfigDataSet2 = CType(MyBase.Clone,SASConfigDataSet2)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("vw_configs")) Is Nothing) Then
                MyBase.Tables.Add(New vw_configsDataTable(ds.Tables("vw_configs")))
            End If
            If (Not (ds.Tables("vw_configsummary")) Is Nothing) Then
                MyBase.Tables.Add(New vw_configsummaryDataTable(ds.Tables("vw_configsummary")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tablevw_configs = CType(MyBase.Tables("vw_configs"),vw_configsDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevw_configs) Is Nothing) Then
                Me.tablevw_configs.InitVars
            End If
        End If
        Me.tablevw_configsummary = CType(MyBase.Tables("vw_configsummary"),vw_configsummaryDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevw_configsummary) Is Nothing) Then
                Me.tablevw_configsummary.InitVars
            End If
        End If
        Me.relationvw_configs_vw_configsummary = Me.Relations("vw_configs_vw_configsummary")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "SASConfigDataSet2"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/SASConfigDataSet2.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablevw_configs = New vw_configsDataTable()
        MyBase.Tables.Add(Me.tablevw_configs)
        Me.tablevw_configsummary = New vw_configsummaryDataTable()
        MyBase.Tables.Add(Me.tablevw_configsummary)
        Me.relationvw_configs_vw_configsummary = New Global.System.Data.DataRelation("vw_configs_vw_configsummary", New Global.System.Data.DataColumn() {Me.tablevw_configsummary.ID_ConfigurationColumn}, New Global.System.Data.DataColumn() {Me.tablevw_configs.ID_ConfigurationColumn}, false)
        Me.Relations.Add(Me.relationvw_configs_vw_configsummary)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializevw_configs() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializevw_configsummary() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As SASConfigDataSet2 = New SASConfigDataSet2()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Delegate Sub vw_configsRowChangeEventHandler(ByVal sender As Object, ByVal e As vw_configsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Delegate Sub vw_configsummaryRowChangeEventHandler(ByVal sender As Object, ByVal e As vw_configsummaryRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class vw_configsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID_Configuration As Global.System.Data.DataColumn
        
        Private columnAuthorityID As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnDBField_IDField As Global.System.Data.DataColumn
        
        Private columnDBField_SubmissionID As Global.System.Data.DataColumn
        
        Private columnDBField_DateEntered As Global.System.Data.DataColumn
        
        Private columnDBField_DateSubmitted As Global.System.Data.DataColumn
        
        Private columnDBField_SASSubmittedDate As Global.System.Data.DataColumn
        
        Private columnDBField_ObjectType As Global.System.Data.DataColumn
        
        Private columnDBField_ApplicationFormIndicator As Global.System.Data.DataColumn
        
        Private columnDBField_StatusID As Global.System.Data.DataColumn
        
        Private columnDBField_DZAFilename As Global.System.Data.DataColumn
        
        Private columnDBField_Description As Global.System.Data.DataColumn
        
        Private columnDBField_SheetNo As Global.System.Data.DataColumn
        
        Private columnDBField_DocNo As Global.System.Data.DataColumn
        
        Private columnDBField_RevNo As Global.System.Data.DataColumn
        
        Private columnDBField_DocType As Global.System.Data.DataColumn
        
        Private columnDBField_Filename As Global.System.Data.DataColumn
        
        Private columnDataBaseConnectionString As Global.System.Data.DataColumn
        
        Private columnSystemID As Global.System.Data.DataColumn
        
        Private columnExpectingScannedDocuments As Global.System.Data.DataColumn
        
        Private columnOutputFolder As Global.System.Data.DataColumn
        
        Private columnLADSDirectory As Global.System.Data.DataColumn
        
        Private columnApplicationFieldNamesList As Global.System.Data.DataColumn
        
        Private columnDocumentFieldNamesList As Global.System.Data.DataColumn
        
        Private columnDBTableName As Global.System.Data.DataColumn
        
        Private columnSchemaLocation As Global.System.Data.DataColumn
        
        Private columnMinutesToWait As Global.System.Data.DataColumn
        
        Private columnNewStatusValue As Global.System.Data.DataColumn
        
        Private columnVerbose As Global.System.Data.DataColumn
        
        Private columnIsCaptureDB As Global.System.Data.DataColumn
        
        Private columnAccessDB As Global.System.Data.DataColumn
        
        Private columnMappedDriveLetter As Global.System.Data.DataColumn
        
        Private columnUNCPath As Global.System.Data.DataColumn
        
        Private columnLive As Global.System.Data.DataColumn
        
        Private columnCaptureVersion As Global.System.Data.DataColumn
        
        Private columnLogDir As Global.System.Data.DataColumn
        
        Private columnVMRFileIDBarcodeFieldName As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "vw_configs"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_ConfigurationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_Configuration
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AuthorityIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAuthorityID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DBField_IDFieldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDBField_IDField
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DBField_SubmissionIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDBField_SubmissionID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DBField_DateEnteredColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDBField_DateEntered
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DBField_DateSubmittedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDBField_DateSubmitted
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DBField_SASSubmittedDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDBField_SASSubmittedDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DBField_ObjectTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDBField_ObjectType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DBField_ApplicationFormIndicatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDBField_ApplicationFormIndicator
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DBField_StatusIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDBField_StatusID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DBField_DZAFilenameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDBField_DZAFilename
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DBField_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDBField_Description
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DBField_SheetNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDBField_SheetNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DBField_DocNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDBField_DocNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DBField_RevNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDBField_RevNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DBField_DocTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDBField_DocType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DBField_FilenameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDBField_Filename
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataBaseConnectionStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataBaseConnectionString
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SystemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSystemID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ExpectingScannedDocumentsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpectingScannedDocuments
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OutputFolderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutputFolder
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LADSDirectoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLADSDirectory
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ApplicationFieldNamesListColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnApplicationFieldNamesList
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DocumentFieldNamesListColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocumentFieldNamesList
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DBTableNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDBTableName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SchemaLocationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSchemaLocation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinutesToWaitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinutesToWait
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NewStatusValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNewStatusValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VerboseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVerbose
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsCaptureDBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsCaptureDB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AccessDBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccessDB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MappedDriveLetterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMappedDriveLetter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UNCPathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUNCPath
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LiveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLive
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CaptureVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCaptureVersion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LogDirColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLogDir
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VMRFileIDBarcodeFieldNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVMRFileIDBarcodeFieldName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As vw_configsRow
            Get
                Return CType(Me.Rows(index),vw_configsRow)
            End Get
        End Property
        
        Public Event vw_configsRowChanging As vw_configsRowChangeEventHandler
        
        Public Event vw_configsRowChanged As vw_configsRowChangeEventHandler
        
        Public Event vw_configsRowDeleting As vw_configsRowChangeEventHandler
        
        Public Event vw_configsRowDeleted As vw_configsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Addvw_configsRow(ByVal row As vw_configsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Addvw_configsRow( _
                    ByVal AuthorityID As String,  _
                    ByVal Description As String,  _
                    ByVal DBField_IDField As String,  _
                    ByVal DBField_SubmissionID As String,  _
                    ByVal DBField_DateEntered As String,  _
                    ByVal DBField_DateSubmitted As String,  _
                    ByVal DBField_SASSubmittedDate As String,  _
                    ByVal DBField_ObjectType As String,  _
                    ByVal DBField_ApplicationFormIndicator As String,  _
                    ByVal DBField_StatusID As String,  _
                    ByVal DBField_DZAFilename As String,  _
                    ByVal DBField_Description As String,  _
                    ByVal DBField_SheetNo As String,  _
                    ByVal DBField_DocNo As String,  _
                    ByVal DBField_RevNo As String,  _
                    ByVal DBField_DocType As String,  _
                    ByVal DBField_Filename As String,  _
                    ByVal DataBaseConnectionString As String,  _
                    ByVal SystemID As String,  _
                    ByVal ExpectingScannedDocuments As Boolean,  _
                    ByVal OutputFolder As String,  _
                    ByVal LADSDirectory As String,  _
                    ByVal ApplicationFieldNamesList As String,  _
                    ByVal DocumentFieldNamesList As String,  _
                    ByVal DBTableName As String,  _
                    ByVal SchemaLocation As String,  _
                    ByVal MinutesToWait As Integer,  _
                    ByVal NewStatusValue As Integer,  _
                    ByVal Verbose As Boolean,  _
                    ByVal IsCaptureDB As Boolean,  _
                    ByVal AccessDB As Boolean,  _
                    ByVal MappedDriveLetter As String,  _
                    ByVal UNCPath As String,  _
                    ByVal Live As Boolean,  _
                    ByVal CaptureVersion As String,  _
                    ByVal LogDir As String,  _
                    ByVal VMRFileIDBarcodeFieldName As String) As vw_configsRow
            Dim rowvw_configsRow As vw_configsRow = CType(Me.NewRow,vw_configsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, AuthorityID, Description, DBField_IDField, DBField_SubmissionID, DBField_DateEntered, DBField_DateSubmitted, DBField_SASSubmittedDate, DBField_ObjectType, DBField_ApplicationFormIndicator, DBField_StatusID, DBField_DZAFilename, DBField_Description, DBField_SheetNo, DBField_DocNo, DBField_RevNo, DBField_DocType, DBField_Filename, DataBaseConnectionString, SystemID, ExpectingScannedDocuments, OutputFolder, LADSDirectory, ApplicationFieldNamesList, DocumentFieldNamesList, DBTableName, SchemaLocation, MinutesToWait, NewStatusValue, Verbose, IsCaptureDB, AccessDB, MappedDriveLetter, UNCPath, Live, CaptureVersion, LogDir, VMRFileIDBarcodeFieldName}
            rowvw_configsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowvw_configsRow)
            Return rowvw_configsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As vw_configsDataTable = CType(MyBase.Clone,vw_configsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New vw_configsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID_Configuration = MyBase.Columns("ID_Configuration")
            Me.columnAuthorityID = MyBase.Columns("AuthorityID")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnDBField_IDField = MyBase.Columns("DBField_IDField")
            Me.columnDBField_SubmissionID = MyBase.Columns("DBField_SubmissionID")
            Me.columnDBField_DateEntered = MyBase.Columns("DBField_DateEntered")
            Me.columnDBField_DateSubmitted = MyBase.Columns("DBField_DateSubmitted")
            Me.columnDBField_SASSubmittedDate = MyBase.Columns("DBField_SASSubmittedDate")
            Me.columnDBField_ObjectType = MyBase.Columns("DBField_ObjectType")
            Me.columnDBField_ApplicationFormIndicator = MyBase.Columns("DBField_ApplicationFormIndicator")
            Me.columnDBField_StatusID = MyBase.Columns("DBField_StatusID")
            Me.columnDBField_DZAFilename = MyBase.Columns("DBField_DZAFilename")
            Me.columnDBField_Description = MyBase.Columns("DBField_Description")
            Me.columnDBField_SheetNo = MyBase.Columns("DBField_SheetNo")
            Me.columnDBField_DocNo = MyBase.Columns("DBField_DocNo")
            Me.columnDBField_RevNo = MyBase.Columns("DBField_RevNo")
            Me.columnDBField_DocType = MyBase.Columns("DBField_DocType")
            Me.columnDBField_Filename = MyBase.Columns("DBField_Filename")
            Me.columnDataBaseConnectionString = MyBase.Columns("DataBaseConnectionString")
            Me.columnSystemID = MyBase.Columns("SystemID")
            Me.columnExpectingScannedDocuments = MyBase.Columns("ExpectingScannedDocuments")
            Me.columnOutputFolder = MyBase.Columns("OutputFolder")
            Me.columnLADSDirectory = MyBase.Columns("LADSDirectory")
            Me.columnApplicationFieldNamesList = MyBase.Columns("ApplicationFieldNamesList")
            Me.columnDocumentFieldNamesList = MyBase.Columns("DocumentFieldNamesList")
            Me.columnDBTableName = MyBase.Columns("DBTableName")
            Me.columnSchemaLocation = MyBase.Columns("SchemaLocation")
            Me.columnMinutesToWait = MyBase.Columns("MinutesToWait")
            Me.columnNewStatusValue = MyBase.Columns("NewStatusValue")
            Me.columnVerbose = MyBase.Columns("Verbose")
            Me.columnIsCaptureDB = MyBase.Columns("IsCaptureDB")
            Me.columnAccessDB = MyBase.Columns("AccessDB")
            Me.columnMappedDriveLetter = MyBase.Columns("MappedDriveLetter")
            Me.columnUNCPath = MyBase.Columns("UNCPath")
            Me.columnLive = MyBase.Columns("Live")
            Me.columnCaptureVersion = MyBase.Columns("CaptureVersion")
            Me.columnLogDir = MyBase.Columns("LogDir")
            Me.columnVMRFileIDBarcodeFieldName = MyBase.Columns("VMRFileIDBarcodeFieldName")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID_Configuration = New Global.System.Data.DataColumn("ID_Configuration", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_Configuration)
            Me.columnAuthorityID = New Global.System.Data.DataColumn("AuthorityID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAuthorityID)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnDBField_IDField = New Global.System.Data.DataColumn("DBField_IDField", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDBField_IDField)
            Me.columnDBField_SubmissionID = New Global.System.Data.DataColumn("DBField_SubmissionID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDBField_SubmissionID)
            Me.columnDBField_DateEntered = New Global.System.Data.DataColumn("DBField_DateEntered", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDBField_DateEntered)
            Me.columnDBField_DateSubmitted = New Global.System.Data.DataColumn("DBField_DateSubmitted", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDBField_DateSubmitted)
            Me.columnDBField_SASSubmittedDate = New Global.System.Data.DataColumn("DBField_SASSubmittedDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDBField_SASSubmittedDate)
            Me.columnDBField_ObjectType = New Global.System.Data.DataColumn("DBField_ObjectType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDBField_ObjectType)
            Me.columnDBField_ApplicationFormIndicator = New Global.System.Data.DataColumn("DBField_ApplicationFormIndicator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDBField_ApplicationFormIndicator)
            Me.columnDBField_StatusID = New Global.System.Data.DataColumn("DBField_StatusID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDBField_StatusID)
            Me.columnDBField_DZAFilename = New Global.System.Data.DataColumn("DBField_DZAFilename", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDBField_DZAFilename)
            Me.columnDBField_Description = New Global.System.Data.DataColumn("DBField_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDBField_Description)
            Me.columnDBField_SheetNo = New Global.System.Data.DataColumn("DBField_SheetNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDBField_SheetNo)
            Me.columnDBField_DocNo = New Global.System.Data.DataColumn("DBField_DocNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDBField_DocNo)
            Me.columnDBField_RevNo = New Global.System.Data.DataColumn("DBField_RevNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDBField_RevNo)
            Me.columnDBField_DocType = New Global.System.Data.DataColumn("DBField_DocType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDBField_DocType)
            Me.columnDBField_Filename = New Global.System.Data.DataColumn("DBField_Filename", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDBField_Filename)
            Me.columnDataBaseConnectionString = New Global.System.Data.DataColumn("DataBaseConnectionString", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataBaseConnectionString)
            Me.columnSystemID = New Global.System.Data.DataColumn("SystemID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSystemID)
            Me.columnExpectingScannedDocuments = New Global.System.Data.DataColumn("ExpectingScannedDocuments", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpectingScannedDocuments)
            Me.columnOutputFolder = New Global.System.Data.DataColumn("OutputFolder", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutputFolder)
            Me.columnLADSDirectory = New Global.System.Data.DataColumn("LADSDirectory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLADSDirectory)
            Me.columnApplicationFieldNamesList = New Global.System.Data.DataColumn("ApplicationFieldNamesList", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnApplicationFieldNamesList)
            Me.columnDocumentFieldNamesList = New Global.System.Data.DataColumn("DocumentFieldNamesList", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocumentFieldNamesList)
            Me.columnDBTableName = New Global.System.Data.DataColumn("DBTableName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDBTableName)
            Me.columnSchemaLocation = New Global.System.Data.DataColumn("SchemaLocation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSchemaLocation)
            Me.columnMinutesToWait = New Global.System.Data.DataColumn("MinutesToWait", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinutesToWait)
            Me.columnNewStatusValue = New Global.System.Data.DataColumn("NewStatusValue", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNewStatusValue)
            Me.columnVerbose = New Global.System.Data.DataColumn("Verbose", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVerbose)
            Me.columnIsCaptureDB = New Global.System.Data.DataColumn("IsCaptureDB", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsCaptureDB)
            Me.columnAccessDB = New Global.System.Data.DataColumn("AccessDB", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccessDB)
            Me.columnMappedDriveLetter = New Global.System.Data.DataColumn("MappedDriveLetter", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMappedDriveLetter)
            Me.columnUNCPath = New Global.System.Data.DataColumn("UNCPath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUNCPath)
            Me.columnLive = New Global.System.Data.DataColumn("Live", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLive)
            Me.columnCaptureVersion = New Global.System.Data.DataColumn("CaptureVersion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCaptureVersion)
            Me.columnLogDir = New Global.System.Data.DataColumn("LogDir", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLogDir)
            Me.columnVMRFileIDBarcodeFieldName = New Global.System.Data.DataColumn("VMRFileIDBarcodeFieldName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVMRFileIDBarcodeFieldName)
            Me.columnID_Configuration.AutoIncrement = true
            Me.columnID_Configuration.AllowDBNull = false
            Me.columnID_Configuration.ReadOnly = true
            Me.columnAuthorityID.MaxLength = 50
            Me.columnDescription.MaxLength = 50
            Me.columnDBField_IDField.MaxLength = 50
            Me.columnDBField_SubmissionID.MaxLength = 50
            Me.columnDBField_DateEntered.MaxLength = 50
            Me.columnDBField_DateSubmitted.MaxLength = 50
            Me.columnDBField_SASSubmittedDate.MaxLength = 50
            Me.columnDBField_ObjectType.MaxLength = 50
            Me.columnDBField_ApplicationFormIndicator.MaxLength = 50
            Me.columnDBField_StatusID.MaxLength = 50
            Me.columnDBField_DZAFilename.MaxLength = 50
            Me.columnDBField_Description.MaxLength = 50
            Me.columnDBField_SheetNo.MaxLength = 50
            Me.columnDBField_DocNo.MaxLength = 50
            Me.columnDBField_RevNo.MaxLength = 50
            Me.columnDBField_DocType.MaxLength = 50
            Me.columnDBField_Filename.MaxLength = 50
            Me.columnDataBaseConnectionString.MaxLength = 250
            Me.columnSystemID.MaxLength = 50
            Me.columnOutputFolder.MaxLength = 250
            Me.columnLADSDirectory.MaxLength = 250
            Me.columnApplicationFieldNamesList.MaxLength = 1500
            Me.columnDocumentFieldNamesList.MaxLength = 1500
            Me.columnDBTableName.MaxLength = 50
            Me.columnSchemaLocation.MaxLength = 250
            Me.columnMappedDriveLetter.MaxLength = 50
            Me.columnUNCPath.MaxLength = 50
            Me.columnCaptureVersion.MaxLength = 10
            Me.columnLogDir.MaxLength = 50
            Me.columnVMRFileIDBarcodeFieldName.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Newvw_configsRow() As vw_configsRow
            Return CType(Me.NewRow,vw_configsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New vw_configsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(vw_configsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.vw_configsRowChangedEvent) Is Nothing) Then
                RaiseEvent vw_configsRowChanged(Me, New vw_configsRowChangeEvent(CType(e.Row,vw_configsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.vw_configsRowChangingEvent) Is Nothing) Then
                RaiseEvent vw_configsRowChanging(Me, New vw_configsRowChangeEvent(CType(e.Row,vw_configsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.vw_configsRowDeletedEvent) Is Nothing) Then
                RaiseEvent vw_configsRowDeleted(Me, New vw_configsRowChangeEvent(CType(e.Row,vw_configsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.vw_configsRowDeletingEvent) Is Nothing) Then
                RaiseEvent vw_configsRowDeleting(Me, New vw_configsRowChangeEvent(CType(e.Row,vw_configsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Removevw_configsRow(ByVal row As vw_configsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As SASConfigDataSet2 = New SASConfigDataSet2()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "vw_configsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class vw_configsummaryDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnAuthorityID As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnID_Configuration As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "vw_configsummary"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AuthorityIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAuthorityID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_ConfigurationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_Configuration
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As vw_configsummaryRow
            Get
                Return CType(Me.Rows(index),vw_configsummaryRow)
            End Get
        End Property
        
        Public Event vw_configsummaryRowChanging As vw_configsummaryRowChangeEventHandler
        
        Public Event vw_configsummaryRowChanged As vw_configsummaryRowChangeEventHandler
        
        Public Event vw_configsummaryRowDeleting As vw_configsummaryRowChangeEventHandler
        
        Public Event vw_configsummaryRowDeleted As vw_configsummaryRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Addvw_configsummaryRow(ByVal row As vw_configsummaryRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Addvw_configsummaryRow(ByVal AuthorityID As String, ByVal Description As String) As vw_configsummaryRow
            Dim rowvw_configsummaryRow As vw_configsummaryRow = CType(Me.NewRow,vw_configsummaryRow)
            Dim columnValuesArray() As Object = New Object() {AuthorityID, Description, Nothing}
            rowvw_configsummaryRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowvw_configsummaryRow)
            Return rowvw_configsummaryRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As vw_configsummaryDataTable = CType(MyBase.Clone,vw_configsummaryDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New vw_configsummaryDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnAuthorityID = MyBase.Columns("AuthorityID")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnID_Configuration = MyBase.Columns("ID_Configuration")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnAuthorityID = New Global.System.Data.DataColumn("AuthorityID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAuthorityID)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnID_Configuration = New Global.System.Data.DataColumn("ID_Configuration", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_Configuration)
            Me.columnAuthorityID.MaxLength = 50
            Me.columnDescription.MaxLength = 50
            Me.columnID_Configuration.AutoIncrement = true
            Me.columnID_Configuration.AllowDBNull = false
            Me.columnID_Configuration.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Newvw_configsummaryRow() As vw_configsummaryRow
            Return CType(Me.NewRow,vw_configsummaryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New vw_configsummaryRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(vw_configsummaryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.vw_configsummaryRowChangedEvent) Is Nothing) Then
                RaiseEvent vw_configsummaryRowChanged(Me, New vw_configsummaryRowChangeEvent(CType(e.Row,vw_configsummaryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.vw_configsummaryRowChangingEvent) Is Nothing) Then
                RaiseEvent vw_configsummaryRowChanging(Me, New vw_configsummaryRowChangeEvent(CType(e.Row,vw_configsummaryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.vw_configsummaryRowDeletedEvent) Is Nothing) Then
                RaiseEvent vw_configsummaryRowDeleted(Me, New vw_configsummaryRowChangeEvent(CType(e.Row,vw_configsummaryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.vw_configsummaryRowDeletingEvent) Is Nothing) Then
                RaiseEvent vw_configsummaryRowDeleting(Me, New vw_configsummaryRowChangeEvent(CType(e.Row,vw_configsummaryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Removevw_configsummaryRow(ByVal row As vw_configsummaryRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As SASConfigDataSet2 = New SASConfigDataSet2()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "vw_configsummaryDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class vw_configsRow
        Inherits Global.System.Data.DataRow
        
        Private tablevw_configs As vw_configsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablevw_configs = CType(Me.Table,vw_configsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_Configuration() As Integer
            Get
                Return CType(Me(Me.tablevw_configs.ID_ConfigurationColumn),Integer)
            End Get
            Set
                Me(Me.tablevw_configs.ID_ConfigurationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AuthorityID() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.AuthorityIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AuthorityID' in table 'vw_configs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.AuthorityIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'vw_configs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DBField_IDField() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.DBField_IDFieldColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DBField_IDField' in table 'vw_configs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.DBField_IDFieldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DBField_SubmissionID() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.DBField_SubmissionIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DBField_SubmissionID' in table 'vw_configs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.DBField_SubmissionIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DBField_DateEntered() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.DBField_DateEnteredColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DBField_DateEntered' in table 'vw_configs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.DBField_DateEnteredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DBField_DateSubmitted() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.DBField_DateSubmittedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DBField_DateSubmitted' in table 'vw_configs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.DBField_DateSubmittedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DBField_SASSubmittedDate() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.DBField_SASSubmittedDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DBField_SASSubmittedDate' in table 'vw_configs' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.DBField_SASSubmittedDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DBField_ObjectType() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.DBField_ObjectTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DBField_ObjectType' in table 'vw_configs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.DBField_ObjectTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DBField_ApplicationFormIndicator() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.DBField_ApplicationFormIndicatorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DBField_ApplicationFormIndicator' in table 'vw_configs' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.DBField_ApplicationFormIndicatorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DBField_StatusID() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.DBField_StatusIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DBField_StatusID' in table 'vw_configs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.DBField_StatusIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DBField_DZAFilename() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.DBField_DZAFilenameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DBField_DZAFilename' in table 'vw_configs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.DBField_DZAFilenameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DBField_Description() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.DBField_DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DBField_Description' in table 'vw_configs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.DBField_DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DBField_SheetNo() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.DBField_SheetNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DBField_SheetNo' in table 'vw_configs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.DBField_SheetNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DBField_DocNo() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.DBField_DocNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DBField_DocNo' in table 'vw_configs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.DBField_DocNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DBField_RevNo() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.DBField_RevNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DBField_RevNo' in table 'vw_configs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.DBField_RevNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DBField_DocType() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.DBField_DocTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DBField_DocType' in table 'vw_configs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.DBField_DocTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DBField_Filename() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.DBField_FilenameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DBField_Filename' in table 'vw_configs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.DBField_FilenameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataBaseConnectionString() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.DataBaseConnectionStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataBaseConnectionString' in table 'vw_configs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.DataBaseConnectionStringColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SystemID() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.SystemIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SystemID' in table 'vw_configs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.SystemIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExpectingScannedDocuments() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.ExpectingScannedDocumentsColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExpectingScannedDocuments' in table 'vw_configs' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.ExpectingScannedDocumentsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OutputFolder() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.OutputFolderColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OutputFolder' in table 'vw_configs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.OutputFolderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LADSDirectory() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.LADSDirectoryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LADSDirectory' in table 'vw_configs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.LADSDirectoryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ApplicationFieldNamesList() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.ApplicationFieldNamesListColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ApplicationFieldNamesList' in table 'vw_configs' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.ApplicationFieldNamesListColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DocumentFieldNamesList() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.DocumentFieldNamesListColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DocumentFieldNamesList' in table 'vw_configs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.DocumentFieldNamesListColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DBTableName() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.DBTableNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DBTableName' in table 'vw_configs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.DBTableNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SchemaLocation() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.SchemaLocationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SchemaLocation' in table 'vw_configs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.SchemaLocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinutesToWait() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.MinutesToWaitColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinutesToWait' in table 'vw_configs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.MinutesToWaitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NewStatusValue() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.NewStatusValueColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NewStatusValue' in table 'vw_configs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.NewStatusValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Verbose() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.VerboseColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Verbose' in table 'vw_configs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.VerboseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsCaptureDB() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.IsCaptureDBColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsCaptureDB' in table 'vw_configs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.IsCaptureDBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccessDB() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.AccessDBColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccessDB' in table 'vw_configs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.AccessDBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MappedDriveLetter() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.MappedDriveLetterColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MappedDriveLetter' in table 'vw_configs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.MappedDriveLetterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UNCPath() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.UNCPathColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UNCPath' in table 'vw_configs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.UNCPathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Live() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.LiveColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Live' in table 'vw_configs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.LiveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CaptureVersion() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.CaptureVersionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CaptureVersion' in table 'vw_configs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.CaptureVersionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LogDir() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.LogDirColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LogDir' in table 'vw_configs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.LogDirColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VMRFileIDBarcodeFieldName() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_configs.VMRFileIDBarcodeFieldNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VMRFileIDBarcodeFieldName' in table 'vw_configs' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configs.VMRFileIDBarcodeFieldNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vw_configsummaryRow() As vw_configsummaryRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("vw_configs_vw_configsummary")),vw_configsummaryRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("vw_configs_vw_configsummary"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAuthorityIDNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.AuthorityIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAuthorityIDNull()
            Me(Me.tablevw_configs.AuthorityIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriptionNull()
            Me(Me.tablevw_configs.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDBField_IDFieldNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.DBField_IDFieldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDBField_IDFieldNull()
            Me(Me.tablevw_configs.DBField_IDFieldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDBField_SubmissionIDNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.DBField_SubmissionIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDBField_SubmissionIDNull()
            Me(Me.tablevw_configs.DBField_SubmissionIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDBField_DateEnteredNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.DBField_DateEnteredColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDBField_DateEnteredNull()
            Me(Me.tablevw_configs.DBField_DateEnteredColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDBField_DateSubmittedNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.DBField_DateSubmittedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDBField_DateSubmittedNull()
            Me(Me.tablevw_configs.DBField_DateSubmittedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDBField_SASSubmittedDateNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.DBField_SASSubmittedDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDBField_SASSubmittedDateNull()
            Me(Me.tablevw_configs.DBField_SASSubmittedDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDBField_ObjectTypeNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.DBField_ObjectTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDBField_ObjectTypeNull()
            Me(Me.tablevw_configs.DBField_ObjectTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDBField_ApplicationFormIndicatorNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.DBField_ApplicationFormIndicatorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDBField_ApplicationFormIndicatorNull()
            Me(Me.tablevw_configs.DBField_ApplicationFormIndicatorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDBField_StatusIDNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.DBField_StatusIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDBField_StatusIDNull()
            Me(Me.tablevw_configs.DBField_StatusIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDBField_DZAFilenameNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.DBField_DZAFilenameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDBField_DZAFilenameNull()
            Me(Me.tablevw_configs.DBField_DZAFilenameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDBField_DescriptionNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.DBField_DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDBField_DescriptionNull()
            Me(Me.tablevw_configs.DBField_DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDBField_SheetNoNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.DBField_SheetNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDBField_SheetNoNull()
            Me(Me.tablevw_configs.DBField_SheetNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDBField_DocNoNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.DBField_DocNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDBField_DocNoNull()
            Me(Me.tablevw_configs.DBField_DocNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDBField_RevNoNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.DBField_RevNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDBField_RevNoNull()
            Me(Me.tablevw_configs.DBField_RevNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDBField_DocTypeNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.DBField_DocTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDBField_DocTypeNull()
            Me(Me.tablevw_configs.DBField_DocTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDBField_FilenameNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.DBField_FilenameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDBField_FilenameNull()
            Me(Me.tablevw_configs.DBField_FilenameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataBaseConnectionStringNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.DataBaseConnectionStringColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataBaseConnectionStringNull()
            Me(Me.tablevw_configs.DataBaseConnectionStringColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSystemIDNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.SystemIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSystemIDNull()
            Me(Me.tablevw_configs.SystemIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExpectingScannedDocumentsNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.ExpectingScannedDocumentsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExpectingScannedDocumentsNull()
            Me(Me.tablevw_configs.ExpectingScannedDocumentsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOutputFolderNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.OutputFolderColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOutputFolderNull()
            Me(Me.tablevw_configs.OutputFolderColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLADSDirectoryNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.LADSDirectoryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLADSDirectoryNull()
            Me(Me.tablevw_configs.LADSDirectoryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsApplicationFieldNamesListNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.ApplicationFieldNamesListColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetApplicationFieldNamesListNull()
            Me(Me.tablevw_configs.ApplicationFieldNamesListColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDocumentFieldNamesListNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.DocumentFieldNamesListColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDocumentFieldNamesListNull()
            Me(Me.tablevw_configs.DocumentFieldNamesListColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDBTableNameNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.DBTableNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDBTableNameNull()
            Me(Me.tablevw_configs.DBTableNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSchemaLocationNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.SchemaLocationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSchemaLocationNull()
            Me(Me.tablevw_configs.SchemaLocationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinutesToWaitNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.MinutesToWaitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinutesToWaitNull()
            Me(Me.tablevw_configs.MinutesToWaitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNewStatusValueNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.NewStatusValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNewStatusValueNull()
            Me(Me.tablevw_configs.NewStatusValueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVerboseNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.VerboseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVerboseNull()
            Me(Me.tablevw_configs.VerboseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsCaptureDBNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.IsCaptureDBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsCaptureDBNull()
            Me(Me.tablevw_configs.IsCaptureDBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAccessDBNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.AccessDBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAccessDBNull()
            Me(Me.tablevw_configs.AccessDBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMappedDriveLetterNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.MappedDriveLetterColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMappedDriveLetterNull()
            Me(Me.tablevw_configs.MappedDriveLetterColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUNCPathNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.UNCPathColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUNCPathNull()
            Me(Me.tablevw_configs.UNCPathColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLiveNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.LiveColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLiveNull()
            Me(Me.tablevw_configs.LiveColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCaptureVersionNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.CaptureVersionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCaptureVersionNull()
            Me(Me.tablevw_configs.CaptureVersionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLogDirNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.LogDirColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLogDirNull()
            Me(Me.tablevw_configs.LogDirColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVMRFileIDBarcodeFieldNameNull() As Boolean
            Return Me.IsNull(Me.tablevw_configs.VMRFileIDBarcodeFieldNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVMRFileIDBarcodeFieldNameNull()
            Me(Me.tablevw_configs.VMRFileIDBarcodeFieldNameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class vw_configsummaryRow
        Inherits Global.System.Data.DataRow
        
        Private tablevw_configsummary As vw_configsummaryDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablevw_configsummary = CType(Me.Table,vw_configsummaryDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AuthorityID() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_configsummary.AuthorityIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AuthorityID' in table 'vw_configsummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configsummary.AuthorityIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_configsummary.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'vw_configsummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_configsummary.DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_Configuration() As Integer
            Get
                Return CType(Me(Me.tablevw_configsummary.ID_ConfigurationColumn),Integer)
            End Get
            Set
                Me(Me.tablevw_configsummary.ID_ConfigurationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAuthorityIDNull() As Boolean
            Return Me.IsNull(Me.tablevw_configsummary.AuthorityIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAuthorityIDNull()
            Me(Me.tablevw_configsummary.AuthorityIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tablevw_configsummary.DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriptionNull()
            Me(Me.tablevw_configsummary.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Getvw_configsRows() As vw_configsRow()
            If (Me.Table.ChildRelations("vw_configs_vw_configsummary") Is Nothing) Then
                Return New vw_configsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("vw_configs_vw_configsummary")),vw_configsRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class vw_configsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As vw_configsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As vw_configsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As vw_configsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class vw_configsummaryRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As vw_configsummaryRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As vw_configsummaryRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As vw_configsummaryRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
