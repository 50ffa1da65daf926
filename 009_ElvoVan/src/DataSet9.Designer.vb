'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet9"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DataSet9
    Inherits Global.System.Data.DataSet
    
    Private tableVOB_PICKING_TASKS_VO3 As VOB_PICKING_TASKS_VO3DataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
            If (Not (ds.Tables("VOB_PICKING_TASKS_VO3")) Is Nothing) Then
                MyBase.Tables.Add(New VOB_PICKING_TASKS_VO3DataTable(ds.Tables("VOB_PICKING_TASKS_VO3")))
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VOB_PICKING_TASKS_VO3() As VOB_PICKING_TASKS_VO3DataTable
        Get
            Return Me.tableVOB_PICKING_TASKS_VO3
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataSet9 = CType(MyBase.Clone,DataSet9)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("VOB_PICKING_TASKS_VO3")) Is Nothing) Then
                MyBase.Tables.Add(New VOB_PICKING_TASKS_VO3DataTable(ds.Tables("VOB_PICKING_TASKS_VO3")))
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
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableVOB_PICKING_TASKS_VO3 = CType(MyBase.Tables("VOB_PICKING_TASKS_VO3"),VOB_PICKING_TASKS_VO3DataTable)
        If (initTable = true) Then
            If (Not (Me.tableVOB_PICKING_TASKS_VO3) Is Nothing) Then
                Me.tableVOB_PICKING_TASKS_VO3.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet9"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSet9.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableVOB_PICKING_TASKS_VO3 = New VOB_PICKING_TASKS_VO3DataTable()
        MyBase.Tables.Add(Me.tableVOB_PICKING_TASKS_VO3)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeVOB_PICKING_TASKS_VO3() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DataSet9 = New DataSet9()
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class VOB_PICKING_TASKS_VO3DataTable
        Inherits Global.System.Data.TypedTableBase(Of VOB_PICKING_TASKS_VO3Row)
        
        Private columnTPK_ID As Global.System.Data.DataColumn
        
        Private columnTPK_PROCESS_ORDER_ID As Global.System.Data.DataColumn
        
        Private columnPRO_DESCRIPTION As Global.System.Data.DataColumn
        
        Private columnCST_NAME As Global.System.Data.DataColumn
        
        Private columnSTR_NAME As Global.System.Data.DataColumn
        
        Private columnTPK_CURRENTLINE_ID As Global.System.Data.DataColumn
        
        Private columnTPK_LOCATIONDST_TYPE As Global.System.Data.DataColumn
        
        Private columnTPK_LOCATIONDST_ID As Global.System.Data.DataColumn
        
        Private columnTPK_LOCATIONDST As Global.System.Data.DataColumn
        
        Private columnTSK_ID As Global.System.Data.DataColumn
        
        Private columnTSK_ENABLED_DATE As Global.System.Data.DataColumn
        
        Private columnTSK_STATE As Global.System.Data.DataColumn
        
        Private columnTSK_PRIORITY As Global.System.Data.DataColumn
        
        Private columnTSK_USER_ID As Global.System.Data.DataColumn
        
        Private columnTST_DESCRIPTION As Global.System.Data.DataColumn
        
        Private columnUSR_NAME As Global.System.Data.DataColumn
        
        Private columnTOB_PKTASKLINES_COUNT As Global.System.Data.DataColumn
        
        Private columnTPL_QTY As Global.System.Data.DataColumn
        
        Private columnTPL_QTY_SELECTED As Global.System.Data.DataColumn
        
        Private columnTPL_TASK_PROGRESS As Global.System.Data.DataColumn
        
        Private columnTPK_CREATED_BY As Global.System.Data.DataColumn
        
        Private columnTPK_CREATED_ON As Global.System.Data.DataColumn
        
        Private columnTPK_MODIFIED_BY As Global.System.Data.DataColumn
        
        Private columnTPK_MODIFIED_ON As Global.System.Data.DataColumn
        
        Private columnTPK_VERSION As Global.System.Data.DataColumn
        
        Private columnTTT_CODE As Global.System.Data.DataColumn
        
        Private columnTSK_NAME As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "VOB_PICKING_TASKS_VO3"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPK_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPK_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPK_PROCESS_ORDER_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPK_PROCESS_ORDER_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PRO_DESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPRO_DESCRIPTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CST_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCST_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property STR_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTR_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPK_CURRENTLINE_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPK_CURRENTLINE_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPK_LOCATIONDST_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPK_LOCATIONDST_TYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPK_LOCATIONDST_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPK_LOCATIONDST_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPK_LOCATIONDSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPK_LOCATIONDST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TSK_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTSK_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TSK_ENABLED_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTSK_ENABLED_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TSK_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTSK_STATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TSK_PRIORITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTSK_PRIORITY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TSK_USER_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTSK_USER_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TST_DESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTST_DESCRIPTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property USR_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUSR_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TOB_PKTASKLINES_COUNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOB_PKTASKLINES_COUNT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPL_QTYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPL_QTY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPL_QTY_SELECTEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPL_QTY_SELECTED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPL_TASK_PROGRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPL_TASK_PROGRESS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPK_CREATED_BYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPK_CREATED_BY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPK_CREATED_ONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPK_CREATED_ON
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPK_MODIFIED_BYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPK_MODIFIED_BY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPK_MODIFIED_ONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPK_MODIFIED_ON
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPK_VERSIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPK_VERSION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TTT_CODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTTT_CODE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TSK_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTSK_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As VOB_PICKING_TASKS_VO3Row
            Get
                Return CType(Me.Rows(index),VOB_PICKING_TASKS_VO3Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VOB_PICKING_TASKS_VO3RowChanging As VOB_PICKING_TASKS_VO3RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VOB_PICKING_TASKS_VO3RowChanged As VOB_PICKING_TASKS_VO3RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VOB_PICKING_TASKS_VO3RowDeleting As VOB_PICKING_TASKS_VO3RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VOB_PICKING_TASKS_VO3RowDeleted As VOB_PICKING_TASKS_VO3RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddVOB_PICKING_TASKS_VO3Row(ByVal row As VOB_PICKING_TASKS_VO3Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddVOB_PICKING_TASKS_VO3Row( _
                    ByVal TPK_ID As Long,  _
                    ByVal TPK_PROCESS_ORDER_ID As Long,  _
                    ByVal PRO_DESCRIPTION As String,  _
                    ByVal CST_NAME As String,  _
                    ByVal STR_NAME As String,  _
                    ByVal TPK_CURRENTLINE_ID As Long,  _
                    ByVal TPK_LOCATIONDST_TYPE As String,  _
                    ByVal TPK_LOCATIONDST_ID As Long,  _
                    ByVal TPK_LOCATIONDST As String,  _
                    ByVal TSK_ID As Long,  _
                    ByVal TSK_ENABLED_DATE As Date,  _
                    ByVal TSK_STATE As String,  _
                    ByVal TSK_PRIORITY As Long,  _
                    ByVal TSK_USER_ID As Long,  _
                    ByVal TST_DESCRIPTION As String,  _
                    ByVal USR_NAME As String,  _
                    ByVal TOB_PKTASKLINES_COUNT As Decimal,  _
                    ByVal TPL_QTY As Decimal,  _
                    ByVal TPL_QTY_SELECTED As Decimal,  _
                    ByVal TPL_TASK_PROGRESS As Decimal,  _
                    ByVal TPK_CREATED_BY As String,  _
                    ByVal TPK_CREATED_ON As Date,  _
                    ByVal TPK_MODIFIED_BY As String,  _
                    ByVal TPK_MODIFIED_ON As Date,  _
                    ByVal TPK_VERSION As Long,  _
                    ByVal TTT_CODE As String,  _
                    ByVal TSK_NAME As String) As VOB_PICKING_TASKS_VO3Row
            Dim rowVOB_PICKING_TASKS_VO3Row As VOB_PICKING_TASKS_VO3Row = CType(Me.NewRow,VOB_PICKING_TASKS_VO3Row)
            Dim columnValuesArray() As Object = New Object() {TPK_ID, TPK_PROCESS_ORDER_ID, PRO_DESCRIPTION, CST_NAME, STR_NAME, TPK_CURRENTLINE_ID, TPK_LOCATIONDST_TYPE, TPK_LOCATIONDST_ID, TPK_LOCATIONDST, TSK_ID, TSK_ENABLED_DATE, TSK_STATE, TSK_PRIORITY, TSK_USER_ID, TST_DESCRIPTION, USR_NAME, TOB_PKTASKLINES_COUNT, TPL_QTY, TPL_QTY_SELECTED, TPL_TASK_PROGRESS, TPK_CREATED_BY, TPK_CREATED_ON, TPK_MODIFIED_BY, TPK_MODIFIED_ON, TPK_VERSION, TTT_CODE, TSK_NAME}
            rowVOB_PICKING_TASKS_VO3Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowVOB_PICKING_TASKS_VO3Row)
            Return rowVOB_PICKING_TASKS_VO3Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VOB_PICKING_TASKS_VO3DataTable = CType(MyBase.Clone,VOB_PICKING_TASKS_VO3DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VOB_PICKING_TASKS_VO3DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnTPK_ID = MyBase.Columns("TPK_ID")
            Me.columnTPK_PROCESS_ORDER_ID = MyBase.Columns("TPK_PROCESS_ORDER_ID")
            Me.columnPRO_DESCRIPTION = MyBase.Columns("PRO_DESCRIPTION")
            Me.columnCST_NAME = MyBase.Columns("CST_NAME")
            Me.columnSTR_NAME = MyBase.Columns("STR_NAME")
            Me.columnTPK_CURRENTLINE_ID = MyBase.Columns("TPK_CURRENTLINE_ID")
            Me.columnTPK_LOCATIONDST_TYPE = MyBase.Columns("TPK_LOCATIONDST_TYPE")
            Me.columnTPK_LOCATIONDST_ID = MyBase.Columns("TPK_LOCATIONDST_ID")
            Me.columnTPK_LOCATIONDST = MyBase.Columns("TPK_LOCATIONDST")
            Me.columnTSK_ID = MyBase.Columns("TSK_ID")
            Me.columnTSK_ENABLED_DATE = MyBase.Columns("TSK_ENABLED_DATE")
            Me.columnTSK_STATE = MyBase.Columns("TSK_STATE")
            Me.columnTSK_PRIORITY = MyBase.Columns("TSK_PRIORITY")
            Me.columnTSK_USER_ID = MyBase.Columns("TSK_USER_ID")
            Me.columnTST_DESCRIPTION = MyBase.Columns("TST_DESCRIPTION")
            Me.columnUSR_NAME = MyBase.Columns("USR_NAME")
            Me.columnTOB_PKTASKLINES_COUNT = MyBase.Columns("TOB_PKTASKLINES_COUNT")
            Me.columnTPL_QTY = MyBase.Columns("TPL_QTY")
            Me.columnTPL_QTY_SELECTED = MyBase.Columns("TPL_QTY_SELECTED")
            Me.columnTPL_TASK_PROGRESS = MyBase.Columns("TPL_TASK_PROGRESS")
            Me.columnTPK_CREATED_BY = MyBase.Columns("TPK_CREATED_BY")
            Me.columnTPK_CREATED_ON = MyBase.Columns("TPK_CREATED_ON")
            Me.columnTPK_MODIFIED_BY = MyBase.Columns("TPK_MODIFIED_BY")
            Me.columnTPK_MODIFIED_ON = MyBase.Columns("TPK_MODIFIED_ON")
            Me.columnTPK_VERSION = MyBase.Columns("TPK_VERSION")
            Me.columnTTT_CODE = MyBase.Columns("TTT_CODE")
            Me.columnTSK_NAME = MyBase.Columns("TSK_NAME")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnTPK_ID = New Global.System.Data.DataColumn("TPK_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPK_ID)
            Me.columnTPK_PROCESS_ORDER_ID = New Global.System.Data.DataColumn("TPK_PROCESS_ORDER_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPK_PROCESS_ORDER_ID)
            Me.columnPRO_DESCRIPTION = New Global.System.Data.DataColumn("PRO_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRO_DESCRIPTION)
            Me.columnCST_NAME = New Global.System.Data.DataColumn("CST_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCST_NAME)
            Me.columnSTR_NAME = New Global.System.Data.DataColumn("STR_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTR_NAME)
            Me.columnTPK_CURRENTLINE_ID = New Global.System.Data.DataColumn("TPK_CURRENTLINE_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPK_CURRENTLINE_ID)
            Me.columnTPK_LOCATIONDST_TYPE = New Global.System.Data.DataColumn("TPK_LOCATIONDST_TYPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPK_LOCATIONDST_TYPE)
            Me.columnTPK_LOCATIONDST_ID = New Global.System.Data.DataColumn("TPK_LOCATIONDST_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPK_LOCATIONDST_ID)
            Me.columnTPK_LOCATIONDST = New Global.System.Data.DataColumn("TPK_LOCATIONDST", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPK_LOCATIONDST)
            Me.columnTSK_ID = New Global.System.Data.DataColumn("TSK_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTSK_ID)
            Me.columnTSK_ENABLED_DATE = New Global.System.Data.DataColumn("TSK_ENABLED_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTSK_ENABLED_DATE)
            Me.columnTSK_STATE = New Global.System.Data.DataColumn("TSK_STATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTSK_STATE)
            Me.columnTSK_PRIORITY = New Global.System.Data.DataColumn("TSK_PRIORITY", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTSK_PRIORITY)
            Me.columnTSK_USER_ID = New Global.System.Data.DataColumn("TSK_USER_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTSK_USER_ID)
            Me.columnTST_DESCRIPTION = New Global.System.Data.DataColumn("TST_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTST_DESCRIPTION)
            Me.columnUSR_NAME = New Global.System.Data.DataColumn("USR_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUSR_NAME)
            Me.columnTOB_PKTASKLINES_COUNT = New Global.System.Data.DataColumn("TOB_PKTASKLINES_COUNT", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOB_PKTASKLINES_COUNT)
            Me.columnTPL_QTY = New Global.System.Data.DataColumn("TPL_QTY", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPL_QTY)
            Me.columnTPL_QTY_SELECTED = New Global.System.Data.DataColumn("TPL_QTY_SELECTED", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPL_QTY_SELECTED)
            Me.columnTPL_TASK_PROGRESS = New Global.System.Data.DataColumn("TPL_TASK_PROGRESS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPL_TASK_PROGRESS)
            Me.columnTPK_CREATED_BY = New Global.System.Data.DataColumn("TPK_CREATED_BY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPK_CREATED_BY)
            Me.columnTPK_CREATED_ON = New Global.System.Data.DataColumn("TPK_CREATED_ON", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPK_CREATED_ON)
            Me.columnTPK_MODIFIED_BY = New Global.System.Data.DataColumn("TPK_MODIFIED_BY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPK_MODIFIED_BY)
            Me.columnTPK_MODIFIED_ON = New Global.System.Data.DataColumn("TPK_MODIFIED_ON", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPK_MODIFIED_ON)
            Me.columnTPK_VERSION = New Global.System.Data.DataColumn("TPK_VERSION", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPK_VERSION)
            Me.columnTTT_CODE = New Global.System.Data.DataColumn("TTT_CODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTTT_CODE)
            Me.columnTSK_NAME = New Global.System.Data.DataColumn("TSK_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTSK_NAME)
            Me.columnTPK_ID.AllowDBNull = false
            Me.columnTPK_PROCESS_ORDER_ID.AllowDBNull = false
            Me.columnPRO_DESCRIPTION.AllowDBNull = false
            Me.columnPRO_DESCRIPTION.MaxLength = 256
            Me.columnCST_NAME.MaxLength = 557
            Me.columnSTR_NAME.MaxLength = 557
            Me.columnTPK_LOCATIONDST_TYPE.MaxLength = 1
            Me.columnTPK_LOCATIONDST.MaxLength = 32
            Me.columnTSK_ID.AllowDBNull = false
            Me.columnTSK_STATE.AllowDBNull = false
            Me.columnTSK_STATE.MaxLength = 2
            Me.columnTSK_PRIORITY.AllowDBNull = false
            Me.columnTST_DESCRIPTION.MaxLength = 128
            Me.columnUSR_NAME.MaxLength = 32
            Me.columnTPK_CREATED_BY.AllowDBNull = false
            Me.columnTPK_CREATED_BY.MaxLength = 32
            Me.columnTPK_CREATED_ON.AllowDBNull = false
            Me.columnTPK_MODIFIED_BY.AllowDBNull = false
            Me.columnTPK_MODIFIED_BY.MaxLength = 32
            Me.columnTPK_MODIFIED_ON.AllowDBNull = false
            Me.columnTPK_VERSION.AllowDBNull = false
            Me.columnTTT_CODE.AllowDBNull = false
            Me.columnTTT_CODE.MaxLength = 8
            Me.columnTSK_NAME.AllowDBNull = false
            Me.columnTSK_NAME.MaxLength = 128
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewVOB_PICKING_TASKS_VO3Row() As VOB_PICKING_TASKS_VO3Row
            Return CType(Me.NewRow,VOB_PICKING_TASKS_VO3Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VOB_PICKING_TASKS_VO3Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VOB_PICKING_TASKS_VO3Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent VOB_PICKING_TASKS_VO3RowChanged(Me, New VOB_PICKING_TASKS_VO3RowChangeEvent(CType(e.Row,VOB_PICKING_TASKS_VO3Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent VOB_PICKING_TASKS_VO3RowChanging(Me, New VOB_PICKING_TASKS_VO3RowChangeEvent(CType(e.Row,VOB_PICKING_TASKS_VO3Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent VOB_PICKING_TASKS_VO3RowDeleted(Me, New VOB_PICKING_TASKS_VO3RowChangeEvent(CType(e.Row,VOB_PICKING_TASKS_VO3Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent VOB_PICKING_TASKS_VO3RowDeleting(Me, New VOB_PICKING_TASKS_VO3RowChangeEvent(CType(e.Row,VOB_PICKING_TASKS_VO3Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveVOB_PICKING_TASKS_VO3Row(ByVal row As VOB_PICKING_TASKS_VO3Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet9 = New DataSet9()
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
            attribute2.FixedValue = "VOB_PICKING_TASKS_VO3DataTable"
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
    Partial Public Class VOB_PICKING_TASKS_VO3Row
        Inherits Global.System.Data.DataRow
        
        Private tableVOB_PICKING_TASKS_VO3 As VOB_PICKING_TASKS_VO3DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVOB_PICKING_TASKS_VO3 = CType(Me.Table,VOB_PICKING_TASKS_VO3DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPK_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_PICKING_TASKS_VO3.TPK_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKS_VO3.TPK_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPK_PROCESS_ORDER_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_PICKING_TASKS_VO3.TPK_PROCESS_ORDER_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKS_VO3.TPK_PROCESS_ORDER_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PRO_DESCRIPTION() As String
            Get
                Return CType(Me(Me.tableVOB_PICKING_TASKS_VO3.PRO_DESCRIPTIONColumn),String)
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKS_VO3.PRO_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CST_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKING_TASKS_VO3.CST_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CST_NAME' in table 'VOB_PICKING_TASKS_VO3' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKS_VO3.CST_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property STR_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKING_TASKS_VO3.STR_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STR_NAME' in table 'VOB_PICKING_TASKS_VO3' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKS_VO3.STR_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPK_CURRENTLINE_ID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKING_TASKS_VO3.TPK_CURRENTLINE_IDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TPK_CURRENTLINE_ID' in table 'VOB_PICKING_TASKS_VO3' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKS_VO3.TPK_CURRENTLINE_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPK_LOCATIONDST_TYPE() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKING_TASKS_VO3.TPK_LOCATIONDST_TYPEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TPK_LOCATIONDST_TYPE' in table 'VOB_PICKING_TASKS_VO3' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKS_VO3.TPK_LOCATIONDST_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPK_LOCATIONDST_ID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKING_TASKS_VO3.TPK_LOCATIONDST_IDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TPK_LOCATIONDST_ID' in table 'VOB_PICKING_TASKS_VO3' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKS_VO3.TPK_LOCATIONDST_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPK_LOCATIONDST() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKING_TASKS_VO3.TPK_LOCATIONDSTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TPK_LOCATIONDST' in table 'VOB_PICKING_TASKS_VO3' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKS_VO3.TPK_LOCATIONDSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TSK_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_PICKING_TASKS_VO3.TSK_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKS_VO3.TSK_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TSK_ENABLED_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKING_TASKS_VO3.TSK_ENABLED_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TSK_ENABLED_DATE' in table 'VOB_PICKING_TASKS_VO3' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKS_VO3.TSK_ENABLED_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TSK_STATE() As String
            Get
                Return CType(Me(Me.tableVOB_PICKING_TASKS_VO3.TSK_STATEColumn),String)
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKS_VO3.TSK_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TSK_PRIORITY() As Long
            Get
                Return CType(Me(Me.tableVOB_PICKING_TASKS_VO3.TSK_PRIORITYColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKS_VO3.TSK_PRIORITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TSK_USER_ID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKING_TASKS_VO3.TSK_USER_IDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TSK_USER_ID' in table 'VOB_PICKING_TASKS_VO3' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKS_VO3.TSK_USER_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TST_DESCRIPTION() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKING_TASKS_VO3.TST_DESCRIPTIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TST_DESCRIPTION' in table 'VOB_PICKING_TASKS_VO3' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKS_VO3.TST_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property USR_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKING_TASKS_VO3.USR_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'USR_NAME' in table 'VOB_PICKING_TASKS_VO3' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKS_VO3.USR_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOB_PKTASKLINES_COUNT() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKING_TASKS_VO3.TOB_PKTASKLINES_COUNTColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOB_PKTASKLINES_COUNT' in table 'VOB_PICKING_TASKS_VO3' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKS_VO3.TOB_PKTASKLINES_COUNTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPL_QTY() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKING_TASKS_VO3.TPL_QTYColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TPL_QTY' in table 'VOB_PICKING_TASKS_VO3' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKS_VO3.TPL_QTYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPL_QTY_SELECTED() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKING_TASKS_VO3.TPL_QTY_SELECTEDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TPL_QTY_SELECTED' in table 'VOB_PICKING_TASKS_VO3' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKS_VO3.TPL_QTY_SELECTEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPL_TASK_PROGRESS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKING_TASKS_VO3.TPL_TASK_PROGRESSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TPL_TASK_PROGRESS' in table 'VOB_PICKING_TASKS_VO3' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKS_VO3.TPL_TASK_PROGRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPK_CREATED_BY() As String
            Get
                Return CType(Me(Me.tableVOB_PICKING_TASKS_VO3.TPK_CREATED_BYColumn),String)
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKS_VO3.TPK_CREATED_BYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPK_CREATED_ON() As Date
            Get
                Return CType(Me(Me.tableVOB_PICKING_TASKS_VO3.TPK_CREATED_ONColumn),Date)
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKS_VO3.TPK_CREATED_ONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPK_MODIFIED_BY() As String
            Get
                Return CType(Me(Me.tableVOB_PICKING_TASKS_VO3.TPK_MODIFIED_BYColumn),String)
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKS_VO3.TPK_MODIFIED_BYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPK_MODIFIED_ON() As Date
            Get
                Return CType(Me(Me.tableVOB_PICKING_TASKS_VO3.TPK_MODIFIED_ONColumn),Date)
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKS_VO3.TPK_MODIFIED_ONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPK_VERSION() As Long
            Get
                Return CType(Me(Me.tableVOB_PICKING_TASKS_VO3.TPK_VERSIONColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKS_VO3.TPK_VERSIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TTT_CODE() As String
            Get
                Return CType(Me(Me.tableVOB_PICKING_TASKS_VO3.TTT_CODEColumn),String)
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKS_VO3.TTT_CODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TSK_NAME() As String
            Get
                Return CType(Me(Me.tableVOB_PICKING_TASKS_VO3.TSK_NAMEColumn),String)
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKS_VO3.TSK_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCST_NAMENull() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKING_TASKS_VO3.CST_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCST_NAMENull()
            Me(Me.tableVOB_PICKING_TASKS_VO3.CST_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSTR_NAMENull() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKING_TASKS_VO3.STR_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSTR_NAMENull()
            Me(Me.tableVOB_PICKING_TASKS_VO3.STR_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTPK_CURRENTLINE_IDNull() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKING_TASKS_VO3.TPK_CURRENTLINE_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTPK_CURRENTLINE_IDNull()
            Me(Me.tableVOB_PICKING_TASKS_VO3.TPK_CURRENTLINE_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTPK_LOCATIONDST_TYPENull() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKING_TASKS_VO3.TPK_LOCATIONDST_TYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTPK_LOCATIONDST_TYPENull()
            Me(Me.tableVOB_PICKING_TASKS_VO3.TPK_LOCATIONDST_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTPK_LOCATIONDST_IDNull() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKING_TASKS_VO3.TPK_LOCATIONDST_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTPK_LOCATIONDST_IDNull()
            Me(Me.tableVOB_PICKING_TASKS_VO3.TPK_LOCATIONDST_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTPK_LOCATIONDSTNull() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKING_TASKS_VO3.TPK_LOCATIONDSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTPK_LOCATIONDSTNull()
            Me(Me.tableVOB_PICKING_TASKS_VO3.TPK_LOCATIONDSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTSK_ENABLED_DATENull() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKING_TASKS_VO3.TSK_ENABLED_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTSK_ENABLED_DATENull()
            Me(Me.tableVOB_PICKING_TASKS_VO3.TSK_ENABLED_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTSK_USER_IDNull() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKING_TASKS_VO3.TSK_USER_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTSK_USER_IDNull()
            Me(Me.tableVOB_PICKING_TASKS_VO3.TSK_USER_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTST_DESCRIPTIONNull() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKING_TASKS_VO3.TST_DESCRIPTIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTST_DESCRIPTIONNull()
            Me(Me.tableVOB_PICKING_TASKS_VO3.TST_DESCRIPTIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUSR_NAMENull() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKING_TASKS_VO3.USR_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUSR_NAMENull()
            Me(Me.tableVOB_PICKING_TASKS_VO3.USR_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTOB_PKTASKLINES_COUNTNull() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKING_TASKS_VO3.TOB_PKTASKLINES_COUNTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTOB_PKTASKLINES_COUNTNull()
            Me(Me.tableVOB_PICKING_TASKS_VO3.TOB_PKTASKLINES_COUNTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTPL_QTYNull() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKING_TASKS_VO3.TPL_QTYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTPL_QTYNull()
            Me(Me.tableVOB_PICKING_TASKS_VO3.TPL_QTYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTPL_QTY_SELECTEDNull() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKING_TASKS_VO3.TPL_QTY_SELECTEDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTPL_QTY_SELECTEDNull()
            Me(Me.tableVOB_PICKING_TASKS_VO3.TPL_QTY_SELECTEDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTPL_TASK_PROGRESSNull() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKING_TASKS_VO3.TPL_TASK_PROGRESSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTPL_TASK_PROGRESSNull()
            Me(Me.tableVOB_PICKING_TASKS_VO3.TPL_TASK_PROGRESSColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class VOB_PICKING_TASKS_VO3RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As VOB_PICKING_TASKS_VO3Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As VOB_PICKING_TASKS_VO3Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As VOB_PICKING_TASKS_VO3Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub VOB_PICKING_TASKS_VO3RowChangeEventHandler(ByVal sender As Object, ByVal e As VOB_PICKING_TASKS_VO3RowChangeEvent)
End Class
