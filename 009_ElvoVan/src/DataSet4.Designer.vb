'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet4"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class DataSet4
    Inherits Global.System.Data.DataSet
    
    Private tableVOB_PROCESS_ORDERLINES_VO2 As VOB_PROCESS_ORDERLINES_VO2DataTable
    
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
            If (Not (ds.Tables("VOB_PROCESS_ORDERLINES_VO2")) Is Nothing) Then
                MyBase.Tables.Add(New VOB_PROCESS_ORDERLINES_VO2DataTable(ds.Tables("VOB_PROCESS_ORDERLINES_VO2")))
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
    Public ReadOnly Property VOB_PROCESS_ORDERLINES_VO2() As VOB_PROCESS_ORDERLINES_VO2DataTable
        Get
            Return Me.tableVOB_PROCESS_ORDERLINES_VO2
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
        Dim cln As DataSet4 = CType(MyBase.Clone,DataSet4)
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
            If (Not (ds.Tables("VOB_PROCESS_ORDERLINES_VO2")) Is Nothing) Then
                MyBase.Tables.Add(New VOB_PROCESS_ORDERLINES_VO2DataTable(ds.Tables("VOB_PROCESS_ORDERLINES_VO2")))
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
        Me.tableVOB_PROCESS_ORDERLINES_VO2 = CType(MyBase.Tables("VOB_PROCESS_ORDERLINES_VO2"),VOB_PROCESS_ORDERLINES_VO2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableVOB_PROCESS_ORDERLINES_VO2) Is Nothing) Then
                Me.tableVOB_PROCESS_ORDERLINES_VO2.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet4"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSet4.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableVOB_PROCESS_ORDERLINES_VO2 = New VOB_PROCESS_ORDERLINES_VO2DataTable()
        MyBase.Tables.Add(Me.tableVOB_PROCESS_ORDERLINES_VO2)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeVOB_PROCESS_ORDERLINES_VO2() As Boolean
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
        Dim ds As DataSet4 = New DataSet4()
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
    Public Class VOB_PROCESS_ORDERLINES_VO2DataTable
        Inherits Global.System.Data.TypedTableBase(Of VOB_PROCESS_ORDERLINES_VO2Row)
        
        Private columnPRO_ID As Global.System.Data.DataColumn
        
        Private columnOBO_ID As Global.System.Data.DataColumn
        
        Private columnOBO_ORDER As Global.System.Data.DataColumn
        
        Private columnOBO_ORDER2 As Global.System.Data.DataColumn
        
        Private columnOBO_PURCHASE_ORDER As Global.System.Data.DataColumn
        
        Private columnOBO_INVOICE As Global.System.Data.DataColumn
        
        Private columnMAI_ID As Global.System.Data.DataColumn
        
        Private columnMAI_SKU As Global.System.Data.DataColumn
        
        Private columnMAI_DESCRIPTION As Global.System.Data.DataColumn
        
        Private columnUOM_ID As Global.System.Data.DataColumn
        
        Private columnUOM_DESCRIPTION As Global.System.Data.DataColumn
        
        Private columnMAI_PACKAGING As Global.System.Data.DataColumn
        
        Private columnOOL_QTY As Global.System.Data.DataColumn
        
        Private columnOOL_QTY_CSE As Global.System.Data.DataColumn
        
        Private columnOOL_QTY_MOD As Global.System.Data.DataColumn
        
        Private columnOOL_QTY_BOOKED As Global.System.Data.DataColumn
        
        Private columnOOL_QTY_BOOKED_CSE As Global.System.Data.DataColumn
        
        Private columnOOL_QTY_BOOKED_MOD As Global.System.Data.DataColumn
        
        Private columnOOL_QTY_ALLOCATED As Global.System.Data.DataColumn
        
        Private columnOOL_QTY_ALLOCATED_CSE As Global.System.Data.DataColumn
        
        Private columnOOL_QTY_ALLOCATED_MOD As Global.System.Data.DataColumn
        
        Private columnOOL_QTY_COLLECTED As Global.System.Data.DataColumn
        
        Private columnOOL_QTY_COLLECTED_CSE As Global.System.Data.DataColumn
        
        Private columnOOL_QTY_COLLECTED_MOD As Global.System.Data.DataColumn
        
        Private columnOOL_QTY_DELIVERY As Global.System.Data.DataColumn
        
        Private columnOOL_QTY_DELIVERY_CSE As Global.System.Data.DataColumn
        
        Private columnOOL_QTY_DELIVERY_MOD As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "VOB_PROCESS_ORDERLINES_VO2"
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
        Public ReadOnly Property PRO_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPRO_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_ORDERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_ORDER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_ORDER2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_ORDER2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_PURCHASE_ORDERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_PURCHASE_ORDER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_INVOICEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_INVOICE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MAI_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMAI_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MAI_SKUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMAI_SKU
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MAI_DESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMAI_DESCRIPTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UOM_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUOM_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UOM_DESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUOM_DESCRIPTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MAI_PACKAGINGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMAI_PACKAGING
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_QTYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_QTY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_QTY_CSEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_QTY_CSE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_QTY_MODColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_QTY_MOD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_QTY_BOOKEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_QTY_BOOKED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_QTY_BOOKED_CSEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_QTY_BOOKED_CSE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_QTY_BOOKED_MODColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_QTY_BOOKED_MOD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_QTY_ALLOCATEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_QTY_ALLOCATED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_QTY_ALLOCATED_CSEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_QTY_ALLOCATED_CSE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_QTY_ALLOCATED_MODColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_QTY_ALLOCATED_MOD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_QTY_COLLECTEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_QTY_COLLECTED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_QTY_COLLECTED_CSEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_QTY_COLLECTED_CSE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_QTY_COLLECTED_MODColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_QTY_COLLECTED_MOD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_QTY_DELIVERYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_QTY_DELIVERY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_QTY_DELIVERY_CSEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_QTY_DELIVERY_CSE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_QTY_DELIVERY_MODColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_QTY_DELIVERY_MOD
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As VOB_PROCESS_ORDERLINES_VO2Row
            Get
                Return CType(Me.Rows(index),VOB_PROCESS_ORDERLINES_VO2Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VOB_PROCESS_ORDERLINES_VO2RowChanging As VOB_PROCESS_ORDERLINES_VO2RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VOB_PROCESS_ORDERLINES_VO2RowChanged As VOB_PROCESS_ORDERLINES_VO2RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VOB_PROCESS_ORDERLINES_VO2RowDeleting As VOB_PROCESS_ORDERLINES_VO2RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VOB_PROCESS_ORDERLINES_VO2RowDeleted As VOB_PROCESS_ORDERLINES_VO2RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddVOB_PROCESS_ORDERLINES_VO2Row(ByVal row As VOB_PROCESS_ORDERLINES_VO2Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddVOB_PROCESS_ORDERLINES_VO2Row(ByVal PRO_ID As Long, ByVal OBO_ID As Long, ByVal OBO_ORDER As String, ByVal OBO_ORDER2 As String, ByVal OBO_PURCHASE_ORDER As String, ByVal OBO_INVOICE As String, ByVal MAI_ID As Long, ByVal MAI_SKU As String, ByVal MAI_DESCRIPTION As String, ByVal UOM_ID As Long, ByVal UOM_DESCRIPTION As String, ByVal MAI_PACKAGING As Decimal, ByVal OOL_QTY As Decimal, ByVal OOL_QTY_CSE As Decimal, ByVal OOL_QTY_MOD As Decimal, ByVal OOL_QTY_BOOKED As Decimal, ByVal OOL_QTY_BOOKED_CSE As Decimal, ByVal OOL_QTY_BOOKED_MOD As Decimal, ByVal OOL_QTY_ALLOCATED As Decimal, ByVal OOL_QTY_ALLOCATED_CSE As Decimal, ByVal OOL_QTY_ALLOCATED_MOD As Decimal, ByVal OOL_QTY_COLLECTED As Decimal, ByVal OOL_QTY_COLLECTED_CSE As Decimal, ByVal OOL_QTY_COLLECTED_MOD As Decimal, ByVal OOL_QTY_DELIVERY As Decimal, ByVal OOL_QTY_DELIVERY_CSE As Decimal, ByVal OOL_QTY_DELIVERY_MOD As Decimal) As VOB_PROCESS_ORDERLINES_VO2Row
            Dim rowVOB_PROCESS_ORDERLINES_VO2Row As VOB_PROCESS_ORDERLINES_VO2Row = CType(Me.NewRow,VOB_PROCESS_ORDERLINES_VO2Row)
            Dim columnValuesArray() As Object = New Object() {PRO_ID, OBO_ID, OBO_ORDER, OBO_ORDER2, OBO_PURCHASE_ORDER, OBO_INVOICE, MAI_ID, MAI_SKU, MAI_DESCRIPTION, UOM_ID, UOM_DESCRIPTION, MAI_PACKAGING, OOL_QTY, OOL_QTY_CSE, OOL_QTY_MOD, OOL_QTY_BOOKED, OOL_QTY_BOOKED_CSE, OOL_QTY_BOOKED_MOD, OOL_QTY_ALLOCATED, OOL_QTY_ALLOCATED_CSE, OOL_QTY_ALLOCATED_MOD, OOL_QTY_COLLECTED, OOL_QTY_COLLECTED_CSE, OOL_QTY_COLLECTED_MOD, OOL_QTY_DELIVERY, OOL_QTY_DELIVERY_CSE, OOL_QTY_DELIVERY_MOD}
            rowVOB_PROCESS_ORDERLINES_VO2Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowVOB_PROCESS_ORDERLINES_VO2Row)
            Return rowVOB_PROCESS_ORDERLINES_VO2Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VOB_PROCESS_ORDERLINES_VO2DataTable = CType(MyBase.Clone,VOB_PROCESS_ORDERLINES_VO2DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VOB_PROCESS_ORDERLINES_VO2DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnPRO_ID = MyBase.Columns("PRO_ID")
            Me.columnOBO_ID = MyBase.Columns("OBO_ID")
            Me.columnOBO_ORDER = MyBase.Columns("OBO_ORDER")
            Me.columnOBO_ORDER2 = MyBase.Columns("OBO_ORDER2")
            Me.columnOBO_PURCHASE_ORDER = MyBase.Columns("OBO_PURCHASE_ORDER")
            Me.columnOBO_INVOICE = MyBase.Columns("OBO_INVOICE")
            Me.columnMAI_ID = MyBase.Columns("MAI_ID")
            Me.columnMAI_SKU = MyBase.Columns("MAI_SKU")
            Me.columnMAI_DESCRIPTION = MyBase.Columns("MAI_DESCRIPTION")
            Me.columnUOM_ID = MyBase.Columns("UOM_ID")
            Me.columnUOM_DESCRIPTION = MyBase.Columns("UOM_DESCRIPTION")
            Me.columnMAI_PACKAGING = MyBase.Columns("MAI_PACKAGING")
            Me.columnOOL_QTY = MyBase.Columns("OOL_QTY")
            Me.columnOOL_QTY_CSE = MyBase.Columns("OOL_QTY_CSE")
            Me.columnOOL_QTY_MOD = MyBase.Columns("OOL_QTY_MOD")
            Me.columnOOL_QTY_BOOKED = MyBase.Columns("OOL_QTY_BOOKED")
            Me.columnOOL_QTY_BOOKED_CSE = MyBase.Columns("OOL_QTY_BOOKED_CSE")
            Me.columnOOL_QTY_BOOKED_MOD = MyBase.Columns("OOL_QTY_BOOKED_MOD")
            Me.columnOOL_QTY_ALLOCATED = MyBase.Columns("OOL_QTY_ALLOCATED")
            Me.columnOOL_QTY_ALLOCATED_CSE = MyBase.Columns("OOL_QTY_ALLOCATED_CSE")
            Me.columnOOL_QTY_ALLOCATED_MOD = MyBase.Columns("OOL_QTY_ALLOCATED_MOD")
            Me.columnOOL_QTY_COLLECTED = MyBase.Columns("OOL_QTY_COLLECTED")
            Me.columnOOL_QTY_COLLECTED_CSE = MyBase.Columns("OOL_QTY_COLLECTED_CSE")
            Me.columnOOL_QTY_COLLECTED_MOD = MyBase.Columns("OOL_QTY_COLLECTED_MOD")
            Me.columnOOL_QTY_DELIVERY = MyBase.Columns("OOL_QTY_DELIVERY")
            Me.columnOOL_QTY_DELIVERY_CSE = MyBase.Columns("OOL_QTY_DELIVERY_CSE")
            Me.columnOOL_QTY_DELIVERY_MOD = MyBase.Columns("OOL_QTY_DELIVERY_MOD")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnPRO_ID = New Global.System.Data.DataColumn("PRO_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRO_ID)
            Me.columnOBO_ID = New Global.System.Data.DataColumn("OBO_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_ID)
            Me.columnOBO_ORDER = New Global.System.Data.DataColumn("OBO_ORDER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_ORDER)
            Me.columnOBO_ORDER2 = New Global.System.Data.DataColumn("OBO_ORDER2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_ORDER2)
            Me.columnOBO_PURCHASE_ORDER = New Global.System.Data.DataColumn("OBO_PURCHASE_ORDER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_PURCHASE_ORDER)
            Me.columnOBO_INVOICE = New Global.System.Data.DataColumn("OBO_INVOICE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_INVOICE)
            Me.columnMAI_ID = New Global.System.Data.DataColumn("MAI_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAI_ID)
            Me.columnMAI_SKU = New Global.System.Data.DataColumn("MAI_SKU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAI_SKU)
            Me.columnMAI_DESCRIPTION = New Global.System.Data.DataColumn("MAI_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAI_DESCRIPTION)
            Me.columnUOM_ID = New Global.System.Data.DataColumn("UOM_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUOM_ID)
            Me.columnUOM_DESCRIPTION = New Global.System.Data.DataColumn("UOM_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUOM_DESCRIPTION)
            Me.columnMAI_PACKAGING = New Global.System.Data.DataColumn("MAI_PACKAGING", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAI_PACKAGING)
            Me.columnOOL_QTY = New Global.System.Data.DataColumn("OOL_QTY", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_QTY)
            Me.columnOOL_QTY_CSE = New Global.System.Data.DataColumn("OOL_QTY_CSE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_QTY_CSE)
            Me.columnOOL_QTY_MOD = New Global.System.Data.DataColumn("OOL_QTY_MOD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_QTY_MOD)
            Me.columnOOL_QTY_BOOKED = New Global.System.Data.DataColumn("OOL_QTY_BOOKED", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_QTY_BOOKED)
            Me.columnOOL_QTY_BOOKED_CSE = New Global.System.Data.DataColumn("OOL_QTY_BOOKED_CSE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_QTY_BOOKED_CSE)
            Me.columnOOL_QTY_BOOKED_MOD = New Global.System.Data.DataColumn("OOL_QTY_BOOKED_MOD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_QTY_BOOKED_MOD)
            Me.columnOOL_QTY_ALLOCATED = New Global.System.Data.DataColumn("OOL_QTY_ALLOCATED", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_QTY_ALLOCATED)
            Me.columnOOL_QTY_ALLOCATED_CSE = New Global.System.Data.DataColumn("OOL_QTY_ALLOCATED_CSE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_QTY_ALLOCATED_CSE)
            Me.columnOOL_QTY_ALLOCATED_MOD = New Global.System.Data.DataColumn("OOL_QTY_ALLOCATED_MOD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_QTY_ALLOCATED_MOD)
            Me.columnOOL_QTY_COLLECTED = New Global.System.Data.DataColumn("OOL_QTY_COLLECTED", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_QTY_COLLECTED)
            Me.columnOOL_QTY_COLLECTED_CSE = New Global.System.Data.DataColumn("OOL_QTY_COLLECTED_CSE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_QTY_COLLECTED_CSE)
            Me.columnOOL_QTY_COLLECTED_MOD = New Global.System.Data.DataColumn("OOL_QTY_COLLECTED_MOD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_QTY_COLLECTED_MOD)
            Me.columnOOL_QTY_DELIVERY = New Global.System.Data.DataColumn("OOL_QTY_DELIVERY", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_QTY_DELIVERY)
            Me.columnOOL_QTY_DELIVERY_CSE = New Global.System.Data.DataColumn("OOL_QTY_DELIVERY_CSE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_QTY_DELIVERY_CSE)
            Me.columnOOL_QTY_DELIVERY_MOD = New Global.System.Data.DataColumn("OOL_QTY_DELIVERY_MOD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_QTY_DELIVERY_MOD)
            Me.columnPRO_ID.AllowDBNull = false
            Me.columnOBO_ID.AllowDBNull = false
            Me.columnOBO_ORDER.AllowDBNull = false
            Me.columnOBO_ORDER.MaxLength = 128
            Me.columnOBO_ORDER2.MaxLength = 128
            Me.columnOBO_PURCHASE_ORDER.MaxLength = 128
            Me.columnOBO_INVOICE.MaxLength = 128
            Me.columnMAI_ID.AllowDBNull = false
            Me.columnMAI_SKU.AllowDBNull = false
            Me.columnMAI_SKU.MaxLength = 128
            Me.columnMAI_DESCRIPTION.AllowDBNull = false
            Me.columnMAI_DESCRIPTION.MaxLength = 512
            Me.columnUOM_ID.AllowDBNull = false
            Me.columnUOM_DESCRIPTION.AllowDBNull = false
            Me.columnUOM_DESCRIPTION.MaxLength = 32
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewVOB_PROCESS_ORDERLINES_VO2Row() As VOB_PROCESS_ORDERLINES_VO2Row
            Return CType(Me.NewRow,VOB_PROCESS_ORDERLINES_VO2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VOB_PROCESS_ORDERLINES_VO2Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VOB_PROCESS_ORDERLINES_VO2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent VOB_PROCESS_ORDERLINES_VO2RowChanged(Me, New VOB_PROCESS_ORDERLINES_VO2RowChangeEvent(CType(e.Row,VOB_PROCESS_ORDERLINES_VO2Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent VOB_PROCESS_ORDERLINES_VO2RowChanging(Me, New VOB_PROCESS_ORDERLINES_VO2RowChangeEvent(CType(e.Row,VOB_PROCESS_ORDERLINES_VO2Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent VOB_PROCESS_ORDERLINES_VO2RowDeleted(Me, New VOB_PROCESS_ORDERLINES_VO2RowChangeEvent(CType(e.Row,VOB_PROCESS_ORDERLINES_VO2Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent VOB_PROCESS_ORDERLINES_VO2RowDeleting(Me, New VOB_PROCESS_ORDERLINES_VO2RowChangeEvent(CType(e.Row,VOB_PROCESS_ORDERLINES_VO2Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveVOB_PROCESS_ORDERLINES_VO2Row(ByVal row As VOB_PROCESS_ORDERLINES_VO2Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet4 = New DataSet4()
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
            attribute2.FixedValue = "VOB_PROCESS_ORDERLINES_VO2DataTable"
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
    Public Class VOB_PROCESS_ORDERLINES_VO2Row
        Inherits Global.System.Data.DataRow
        
        Private tableVOB_PROCESS_ORDERLINES_VO2 As VOB_PROCESS_ORDERLINES_VO2DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVOB_PROCESS_ORDERLINES_VO2 = CType(Me.Table,VOB_PROCESS_ORDERLINES_VO2DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PRO_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.PRO_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.PRO_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OBO_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OBO_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_ORDER() As String
            Get
                Return CType(Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OBO_ORDERColumn),String)
            End Get
            Set
                Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OBO_ORDERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_ORDER2() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OBO_ORDER2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBO_ORDER2' in table 'VOB_PROCESS_ORDERLINES_VO2' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OBO_ORDER2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_PURCHASE_ORDER() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OBO_PURCHASE_ORDERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBO_PURCHASE_ORDER' in table 'VOB_PROCESS_ORDERLINES_VO2' " & _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OBO_PURCHASE_ORDERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_INVOICE() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OBO_INVOICEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBO_INVOICE' in table 'VOB_PROCESS_ORDERLINES_VO2' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OBO_INVOICEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MAI_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.MAI_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.MAI_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MAI_SKU() As String
            Get
                Return CType(Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.MAI_SKUColumn),String)
            End Get
            Set
                Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.MAI_SKUColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MAI_DESCRIPTION() As String
            Get
                Return CType(Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.MAI_DESCRIPTIONColumn),String)
            End Get
            Set
                Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.MAI_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UOM_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.UOM_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.UOM_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UOM_DESCRIPTION() As String
            Get
                Return CType(Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.UOM_DESCRIPTIONColumn),String)
            End Get
            Set
                Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.UOM_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MAI_PACKAGING() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.MAI_PACKAGINGColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MAI_PACKAGING' in table 'VOB_PROCESS_ORDERLINES_VO2' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.MAI_PACKAGINGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_QTY() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTYColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_QTY' in table 'VOB_PROCESS_ORDERLINES_VO2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_QTY_CSE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_CSEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_QTY_CSE' in table 'VOB_PROCESS_ORDERLINES_VO2' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_CSEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_QTY_MOD() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_MODColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_QTY_MOD' in table 'VOB_PROCESS_ORDERLINES_VO2' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_MODColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_QTY_BOOKED() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_BOOKEDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_QTY_BOOKED' in table 'VOB_PROCESS_ORDERLINES_VO2' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_BOOKEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_QTY_BOOKED_CSE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_BOOKED_CSEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_QTY_BOOKED_CSE' in table 'VOB_PROCESS_ORDERLINES_VO2' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_BOOKED_CSEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_QTY_BOOKED_MOD() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_BOOKED_MODColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_QTY_BOOKED_MOD' in table 'VOB_PROCESS_ORDERLINES_VO2' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_BOOKED_MODColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_QTY_ALLOCATED() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_ALLOCATEDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_QTY_ALLOCATED' in table 'VOB_PROCESS_ORDERLINES_VO2' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_ALLOCATEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_QTY_ALLOCATED_CSE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_ALLOCATED_CSEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_QTY_ALLOCATED_CSE' in table 'VOB_PROCESS_ORDERLINES_VO2"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_ALLOCATED_CSEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_QTY_ALLOCATED_MOD() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_ALLOCATED_MODColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_QTY_ALLOCATED_MOD' in table 'VOB_PROCESS_ORDERLINES_VO2"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_ALLOCATED_MODColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_QTY_COLLECTED() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_COLLECTEDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_QTY_COLLECTED' in table 'VOB_PROCESS_ORDERLINES_VO2' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_COLLECTEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_QTY_COLLECTED_CSE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_COLLECTED_CSEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_QTY_COLLECTED_CSE' in table 'VOB_PROCESS_ORDERLINES_VO2"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_COLLECTED_CSEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_QTY_COLLECTED_MOD() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_COLLECTED_MODColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_QTY_COLLECTED_MOD' in table 'VOB_PROCESS_ORDERLINES_VO2"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_COLLECTED_MODColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_QTY_DELIVERY() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_DELIVERYColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_QTY_DELIVERY' in table 'VOB_PROCESS_ORDERLINES_VO2' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_DELIVERYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_QTY_DELIVERY_CSE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_DELIVERY_CSEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_QTY_DELIVERY_CSE' in table 'VOB_PROCESS_ORDERLINES_VO2"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_DELIVERY_CSEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_QTY_DELIVERY_MOD() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_DELIVERY_MODColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_QTY_DELIVERY_MOD' in table 'VOB_PROCESS_ORDERLINES_VO2"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_DELIVERY_MODColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBO_ORDER2Null() As Boolean
            Return Me.IsNull(Me.tableVOB_PROCESS_ORDERLINES_VO2.OBO_ORDER2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBO_ORDER2Null()
            Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OBO_ORDER2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBO_PURCHASE_ORDERNull() As Boolean
            Return Me.IsNull(Me.tableVOB_PROCESS_ORDERLINES_VO2.OBO_PURCHASE_ORDERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBO_PURCHASE_ORDERNull()
            Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OBO_PURCHASE_ORDERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBO_INVOICENull() As Boolean
            Return Me.IsNull(Me.tableVOB_PROCESS_ORDERLINES_VO2.OBO_INVOICEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBO_INVOICENull()
            Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OBO_INVOICEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMAI_PACKAGINGNull() As Boolean
            Return Me.IsNull(Me.tableVOB_PROCESS_ORDERLINES_VO2.MAI_PACKAGINGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMAI_PACKAGINGNull()
            Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.MAI_PACKAGINGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_QTYNull() As Boolean
            Return Me.IsNull(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_QTYNull()
            Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_QTY_CSENull() As Boolean
            Return Me.IsNull(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_CSEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_QTY_CSENull()
            Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_CSEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_QTY_MODNull() As Boolean
            Return Me.IsNull(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_MODColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_QTY_MODNull()
            Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_MODColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_QTY_BOOKEDNull() As Boolean
            Return Me.IsNull(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_BOOKEDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_QTY_BOOKEDNull()
            Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_BOOKEDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_QTY_BOOKED_CSENull() As Boolean
            Return Me.IsNull(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_BOOKED_CSEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_QTY_BOOKED_CSENull()
            Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_BOOKED_CSEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_QTY_BOOKED_MODNull() As Boolean
            Return Me.IsNull(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_BOOKED_MODColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_QTY_BOOKED_MODNull()
            Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_BOOKED_MODColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_QTY_ALLOCATEDNull() As Boolean
            Return Me.IsNull(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_ALLOCATEDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_QTY_ALLOCATEDNull()
            Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_ALLOCATEDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_QTY_ALLOCATED_CSENull() As Boolean
            Return Me.IsNull(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_ALLOCATED_CSEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_QTY_ALLOCATED_CSENull()
            Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_ALLOCATED_CSEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_QTY_ALLOCATED_MODNull() As Boolean
            Return Me.IsNull(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_ALLOCATED_MODColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_QTY_ALLOCATED_MODNull()
            Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_ALLOCATED_MODColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_QTY_COLLECTEDNull() As Boolean
            Return Me.IsNull(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_COLLECTEDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_QTY_COLLECTEDNull()
            Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_COLLECTEDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_QTY_COLLECTED_CSENull() As Boolean
            Return Me.IsNull(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_COLLECTED_CSEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_QTY_COLLECTED_CSENull()
            Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_COLLECTED_CSEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_QTY_COLLECTED_MODNull() As Boolean
            Return Me.IsNull(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_COLLECTED_MODColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_QTY_COLLECTED_MODNull()
            Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_COLLECTED_MODColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_QTY_DELIVERYNull() As Boolean
            Return Me.IsNull(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_DELIVERYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_QTY_DELIVERYNull()
            Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_DELIVERYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_QTY_DELIVERY_CSENull() As Boolean
            Return Me.IsNull(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_DELIVERY_CSEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_QTY_DELIVERY_CSENull()
            Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_DELIVERY_CSEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_QTY_DELIVERY_MODNull() As Boolean
            Return Me.IsNull(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_DELIVERY_MODColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_QTY_DELIVERY_MODNull()
            Me(Me.tableVOB_PROCESS_ORDERLINES_VO2.OOL_QTY_DELIVERY_MODColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class VOB_PROCESS_ORDERLINES_VO2RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As VOB_PROCESS_ORDERLINES_VO2Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As VOB_PROCESS_ORDERLINES_VO2Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As VOB_PROCESS_ORDERLINES_VO2Row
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
    Public Delegate Sub VOB_PROCESS_ORDERLINES_VO2RowChangeEventHandler(ByVal sender As Object, ByVal e As VOB_PROCESS_ORDERLINES_VO2RowChangeEvent)
End Class
