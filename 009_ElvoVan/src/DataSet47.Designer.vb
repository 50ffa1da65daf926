'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet47"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class DataSet47
    Inherits Global.System.Data.DataSet
    
    Private tableVOB_OUTBOUND_ORDERS_VO1 As VOB_OUTBOUND_ORDERS_VO1DataTable
    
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("VOB_OUTBOUND_ORDERS_VO1")) Is Nothing) Then
                MyBase.Tables.Add(New VOB_OUTBOUND_ORDERS_VO1DataTable(ds.Tables("VOB_OUTBOUND_ORDERS_VO1")))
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
    Public ReadOnly Property VOB_OUTBOUND_ORDERS_VO1() As VOB_OUTBOUND_ORDERS_VO1DataTable
        Get
            Return Me.tableVOB_OUTBOUND_ORDERS_VO1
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
        Dim cln As DataSet47 = CType(MyBase.Clone,DataSet47)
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXml(reader)
            If (Not (ds.Tables("VOB_OUTBOUND_ORDERS_VO1")) Is Nothing) Then
                MyBase.Tables.Add(New VOB_OUTBOUND_ORDERS_VO1DataTable(ds.Tables("VOB_OUTBOUND_ORDERS_VO1")))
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
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
        Me.tableVOB_OUTBOUND_ORDERS_VO1 = CType(MyBase.Tables("VOB_OUTBOUND_ORDERS_VO1"),VOB_OUTBOUND_ORDERS_VO1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableVOB_OUTBOUND_ORDERS_VO1) Is Nothing) Then
                Me.tableVOB_OUTBOUND_ORDERS_VO1.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet47"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSet47.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableVOB_OUTBOUND_ORDERS_VO1 = New VOB_OUTBOUND_ORDERS_VO1DataTable
        MyBase.Tables.Add(Me.tableVOB_OUTBOUND_ORDERS_VO1)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeVOB_OUTBOUND_ORDERS_VO1() As Boolean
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
        Dim ds As DataSet47 = New DataSet47
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub VOB_OUTBOUND_ORDERS_VO1RowChangeEventHandler(ByVal sender As Object, ByVal e As VOB_OUTBOUND_ORDERS_VO1RowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class VOB_OUTBOUND_ORDERS_VO1DataTable
        Inherits Global.System.Data.TypedTableBase(Of VOB_OUTBOUND_ORDERS_VO1Row)
        
        Private columnOBO_ID As Global.System.Data.DataColumn
        
        Private columnOBO_OWNER_ID As Global.System.Data.DataColumn
        
        Private columnOBO_DEPOT_ID As Global.System.Data.DataColumn
        
        Private columnOBO_ORDER As Global.System.Data.DataColumn
        
        Private columnOBO_ORDER2 As Global.System.Data.DataColumn
        
        Private columnOBO_PURCHASE_ORDER As Global.System.Data.DataColumn
        
        Private columnOBO_INVOICE As Global.System.Data.DataColumn
        
        Private columnOBO_ORDER_DATE As Global.System.Data.DataColumn
        
        Private columnOBO_CUSTOMER_ID As Global.System.Data.DataColumn
        
        Private columnCST_UID As Global.System.Data.DataColumn
        
        Private columnCST_NAME As Global.System.Data.DataColumn
        
        Private columnCST_PHONE1 As Global.System.Data.DataColumn
        
        Private columnOBO_STORE_ID As Global.System.Data.DataColumn
        
        Private columnSTR_CODE As Global.System.Data.DataColumn
        
        Private columnSTR_NAME As Global.System.Data.DataColumn
        
        Private columnCIT_NAME As Global.System.Data.DataColumn
        
        Private columnSTR_CITY_ID As Global.System.Data.DataColumn
        
        Private columnSTR_ADDRESS As Global.System.Data.DataColumn
        
        Private columnOBO_STORE_PHONE As Global.System.Data.DataColumn
        
        Private columnOBO_STORE2_ID As Global.System.Data.DataColumn
        
        Private columnSTR2_NAME As Global.System.Data.DataColumn
        
        Private columnCIT2_NAME As Global.System.Data.DataColumn
        
        Private columnSTR2_CITY_ID As Global.System.Data.DataColumn
        
        Private columnSTR2_ADDRESS As Global.System.Data.DataColumn
        
        Private columnOBO_STORE2_PHONE As Global.System.Data.DataColumn
        
        Private columnOBO_OUTBOUNDTYPE_ID As Global.System.Data.DataColumn
        
        Private columnOBT_DESCRIPTION As Global.System.Data.DataColumn
        
        Private columnOBO_SERVICE_DATE As Global.System.Data.DataColumn
        
        Private columnOBO_SERVICE_DATE_MIN As Global.System.Data.DataColumn
        
        Private columnOBO_SERVICE_DATE_MAX As Global.System.Data.DataColumn
        
        Private columnOBO_NOTE As Global.System.Data.DataColumn
        
        Private columnOBO_STATE As Global.System.Data.DataColumn
        
        Private columnOBO_PRIORITY As Global.System.Data.DataColumn
        
        Private columnOBO_ROOT_ID As Global.System.Data.DataColumn
        
        Private columnOBO_INTERFACE As Global.System.Data.DataColumn
        
        Private columnOBO_INTERFACE_DATE As Global.System.Data.DataColumn
        
        Private columnOOS_DESCRIPTION As Global.System.Data.DataColumn
        
        Private columnOBO_CARRIER_TYPE_ID As Global.System.Data.DataColumn
        
        Private columnOBO_TRACKING_NUMBER As Global.System.Data.DataColumn
        
        Private columnCRT_NAME As Global.System.Data.DataColumn
        
        Private columnOBO_QTY As Global.System.Data.DataColumn
        
        Private columnOBO_QTY_CS As Global.System.Data.DataColumn
        
        Private columnOBO_QTY_DELIVERY As Global.System.Data.DataColumn
        
        Private columnOBO_QTY_DELIVERY_CS As Global.System.Data.DataColumn
        
        Private columnOBO_LINES As Global.System.Data.DataColumn
        
        Private columnOBO_CREATED_BY As Global.System.Data.DataColumn
        
        Private columnOBO_CREATED_ON As Global.System.Data.DataColumn
        
        Private columnOBO_MODIFIED_BY As Global.System.Data.DataColumn
        
        Private columnOBO_MODIFIED_ON As Global.System.Data.DataColumn
        
        Private columnOBO_VERSION As Global.System.Data.DataColumn
        
        Private columnOBO_VOLUME_VALUE As Global.System.Data.DataColumn
        
        Private columnOBO_VOLUME_UOM_ID As Global.System.Data.DataColumn
        
        Private columnOBO_VOLUMEN_DESCRIPTION As Global.System.Data.DataColumn
        
        Private columnOBO_WEIGHT_VALUE As Global.System.Data.DataColumn
        
        Private columnOBO_WEIGHT_UOM_ID As Global.System.Data.DataColumn
        
        Private columnOBO_WEIGHT_DESCRIPTION As Global.System.Data.DataColumn
        
        Private columnOBO_PICKCOMPLETE_DATE As Global.System.Data.DataColumn
        
        Private columnOBO_STORE_NEIGHBORHOOD As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "VOB_OUTBOUND_ORDERS_VO1"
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
        Public ReadOnly Property OBO_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_OWNER_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_OWNER_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_DEPOT_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_DEPOT_ID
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
        Public ReadOnly Property OBO_ORDER_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_ORDER_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_CUSTOMER_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_CUSTOMER_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CST_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCST_UID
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
        Public ReadOnly Property CST_PHONE1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCST_PHONE1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_STORE_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_STORE_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property STR_CODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTR_CODE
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
        Public ReadOnly Property CIT_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCIT_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property STR_CITY_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTR_CITY_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property STR_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTR_ADDRESS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_STORE_PHONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_STORE_PHONE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_STORE2_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_STORE2_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property STR2_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTR2_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CIT2_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCIT2_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property STR2_CITY_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTR2_CITY_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property STR2_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTR2_ADDRESS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_STORE2_PHONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_STORE2_PHONE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_OUTBOUNDTYPE_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_OUTBOUNDTYPE_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBT_DESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBT_DESCRIPTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_SERVICE_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_SERVICE_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_SERVICE_DATE_MINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_SERVICE_DATE_MIN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_SERVICE_DATE_MAXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_SERVICE_DATE_MAX
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_NOTEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_NOTE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_STATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_PRIORITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_PRIORITY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_ROOT_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_ROOT_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_INTERFACEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_INTERFACE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_INTERFACE_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_INTERFACE_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOS_DESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOS_DESCRIPTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_CARRIER_TYPE_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_CARRIER_TYPE_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_TRACKING_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_TRACKING_NUMBER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CRT_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRT_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_QTYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_QTY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_QTY_CSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_QTY_CS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_QTY_DELIVERYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_QTY_DELIVERY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_QTY_DELIVERY_CSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_QTY_DELIVERY_CS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_LINESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_LINES
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_CREATED_BYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_CREATED_BY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_CREATED_ONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_CREATED_ON
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_MODIFIED_BYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_MODIFIED_BY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_MODIFIED_ONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_MODIFIED_ON
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_VERSIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_VERSION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_VOLUME_VALUEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_VOLUME_VALUE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_VOLUME_UOM_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_VOLUME_UOM_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_VOLUMEN_DESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_VOLUMEN_DESCRIPTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_WEIGHT_VALUEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_WEIGHT_VALUE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_WEIGHT_UOM_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_WEIGHT_UOM_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_WEIGHT_DESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_WEIGHT_DESCRIPTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_PICKCOMPLETE_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_PICKCOMPLETE_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_STORE_NEIGHBORHOODColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_STORE_NEIGHBORHOOD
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As VOB_OUTBOUND_ORDERS_VO1Row
            Get
                Return CType(Me.Rows(index),VOB_OUTBOUND_ORDERS_VO1Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VOB_OUTBOUND_ORDERS_VO1RowChanging As VOB_OUTBOUND_ORDERS_VO1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VOB_OUTBOUND_ORDERS_VO1RowChanged As VOB_OUTBOUND_ORDERS_VO1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VOB_OUTBOUND_ORDERS_VO1RowDeleting As VOB_OUTBOUND_ORDERS_VO1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VOB_OUTBOUND_ORDERS_VO1RowDeleted As VOB_OUTBOUND_ORDERS_VO1RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddVOB_OUTBOUND_ORDERS_VO1Row(ByVal row As VOB_OUTBOUND_ORDERS_VO1Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddVOB_OUTBOUND_ORDERS_VO1Row( _
                    ByVal OBO_ID As Long,  _
                    ByVal OBO_OWNER_ID As Long,  _
                    ByVal OBO_DEPOT_ID As Long,  _
                    ByVal OBO_ORDER As String,  _
                    ByVal OBO_ORDER2 As String,  _
                    ByVal OBO_PURCHASE_ORDER As String,  _
                    ByVal OBO_INVOICE As String,  _
                    ByVal OBO_ORDER_DATE As Date,  _
                    ByVal OBO_CUSTOMER_ID As Long,  _
                    ByVal CST_UID As String,  _
                    ByVal CST_NAME As String,  _
                    ByVal CST_PHONE1 As String,  _
                    ByVal OBO_STORE_ID As Long,  _
                    ByVal STR_CODE As String,  _
                    ByVal STR_NAME As String,  _
                    ByVal CIT_NAME As String,  _
                    ByVal STR_CITY_ID As Long,  _
                    ByVal STR_ADDRESS As String,  _
                    ByVal OBO_STORE_PHONE As String,  _
                    ByVal OBO_STORE2_ID As Long,  _
                    ByVal STR2_NAME As String,  _
                    ByVal CIT2_NAME As String,  _
                    ByVal STR2_CITY_ID As Long,  _
                    ByVal STR2_ADDRESS As String,  _
                    ByVal OBO_STORE2_PHONE As String,  _
                    ByVal OBO_OUTBOUNDTYPE_ID As Long,  _
                    ByVal OBT_DESCRIPTION As String,  _
                    ByVal OBO_SERVICE_DATE As Date,  _
                    ByVal OBO_SERVICE_DATE_MIN As Date,  _
                    ByVal OBO_SERVICE_DATE_MAX As Date,  _
                    ByVal OBO_NOTE As String,  _
                    ByVal OBO_STATE As String,  _
                    ByVal OBO_PRIORITY As Integer,  _
                    ByVal OBO_ROOT_ID As Long,  _
                    ByVal OBO_INTERFACE As String,  _
                    ByVal OBO_INTERFACE_DATE As Date,  _
                    ByVal OOS_DESCRIPTION As String,  _
                    ByVal OBO_CARRIER_TYPE_ID As Decimal,  _
                    ByVal OBO_TRACKING_NUMBER As String,  _
                    ByVal CRT_NAME As String,  _
                    ByVal OBO_QTY As Decimal,  _
                    ByVal OBO_QTY_CS As Decimal,  _
                    ByVal OBO_QTY_DELIVERY As Decimal,  _
                    ByVal OBO_QTY_DELIVERY_CS As Decimal,  _
                    ByVal OBO_LINES As Long,  _
                    ByVal OBO_CREATED_BY As String,  _
                    ByVal OBO_CREATED_ON As Date,  _
                    ByVal OBO_MODIFIED_BY As String,  _
                    ByVal OBO_MODIFIED_ON As Date,  _
                    ByVal OBO_VERSION As Long,  _
                    ByVal OBO_VOLUME_VALUE As Decimal,  _
                    ByVal OBO_VOLUME_UOM_ID As Long,  _
                    ByVal OBO_VOLUMEN_DESCRIPTION As String,  _
                    ByVal OBO_WEIGHT_VALUE As Decimal,  _
                    ByVal OBO_WEIGHT_UOM_ID As Long,  _
                    ByVal OBO_WEIGHT_DESCRIPTION As String,  _
                    ByVal OBO_PICKCOMPLETE_DATE As Date,  _
                    ByVal OBO_STORE_NEIGHBORHOOD As String) As VOB_OUTBOUND_ORDERS_VO1Row
            Dim rowVOB_OUTBOUND_ORDERS_VO1Row As VOB_OUTBOUND_ORDERS_VO1Row = CType(Me.NewRow,VOB_OUTBOUND_ORDERS_VO1Row)
            Dim columnValuesArray() As Object = New Object() {OBO_ID, OBO_OWNER_ID, OBO_DEPOT_ID, OBO_ORDER, OBO_ORDER2, OBO_PURCHASE_ORDER, OBO_INVOICE, OBO_ORDER_DATE, OBO_CUSTOMER_ID, CST_UID, CST_NAME, CST_PHONE1, OBO_STORE_ID, STR_CODE, STR_NAME, CIT_NAME, STR_CITY_ID, STR_ADDRESS, OBO_STORE_PHONE, OBO_STORE2_ID, STR2_NAME, CIT2_NAME, STR2_CITY_ID, STR2_ADDRESS, OBO_STORE2_PHONE, OBO_OUTBOUNDTYPE_ID, OBT_DESCRIPTION, OBO_SERVICE_DATE, OBO_SERVICE_DATE_MIN, OBO_SERVICE_DATE_MAX, OBO_NOTE, OBO_STATE, OBO_PRIORITY, OBO_ROOT_ID, OBO_INTERFACE, OBO_INTERFACE_DATE, OOS_DESCRIPTION, OBO_CARRIER_TYPE_ID, OBO_TRACKING_NUMBER, CRT_NAME, OBO_QTY, OBO_QTY_CS, OBO_QTY_DELIVERY, OBO_QTY_DELIVERY_CS, OBO_LINES, OBO_CREATED_BY, OBO_CREATED_ON, OBO_MODIFIED_BY, OBO_MODIFIED_ON, OBO_VERSION, OBO_VOLUME_VALUE, OBO_VOLUME_UOM_ID, OBO_VOLUMEN_DESCRIPTION, OBO_WEIGHT_VALUE, OBO_WEIGHT_UOM_ID, OBO_WEIGHT_DESCRIPTION, OBO_PICKCOMPLETE_DATE, OBO_STORE_NEIGHBORHOOD}
            rowVOB_OUTBOUND_ORDERS_VO1Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowVOB_OUTBOUND_ORDERS_VO1Row)
            Return rowVOB_OUTBOUND_ORDERS_VO1Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VOB_OUTBOUND_ORDERS_VO1DataTable = CType(MyBase.Clone,VOB_OUTBOUND_ORDERS_VO1DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VOB_OUTBOUND_ORDERS_VO1DataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnOBO_ID = MyBase.Columns("OBO_ID")
            Me.columnOBO_OWNER_ID = MyBase.Columns("OBO_OWNER_ID")
            Me.columnOBO_DEPOT_ID = MyBase.Columns("OBO_DEPOT_ID")
            Me.columnOBO_ORDER = MyBase.Columns("OBO_ORDER")
            Me.columnOBO_ORDER2 = MyBase.Columns("OBO_ORDER2")
            Me.columnOBO_PURCHASE_ORDER = MyBase.Columns("OBO_PURCHASE_ORDER")
            Me.columnOBO_INVOICE = MyBase.Columns("OBO_INVOICE")
            Me.columnOBO_ORDER_DATE = MyBase.Columns("OBO_ORDER_DATE")
            Me.columnOBO_CUSTOMER_ID = MyBase.Columns("OBO_CUSTOMER_ID")
            Me.columnCST_UID = MyBase.Columns("CST_UID")
            Me.columnCST_NAME = MyBase.Columns("CST_NAME")
            Me.columnCST_PHONE1 = MyBase.Columns("CST_PHONE1")
            Me.columnOBO_STORE_ID = MyBase.Columns("OBO_STORE_ID")
            Me.columnSTR_CODE = MyBase.Columns("STR_CODE")
            Me.columnSTR_NAME = MyBase.Columns("STR_NAME")
            Me.columnCIT_NAME = MyBase.Columns("CIT_NAME")
            Me.columnSTR_CITY_ID = MyBase.Columns("STR_CITY_ID")
            Me.columnSTR_ADDRESS = MyBase.Columns("STR_ADDRESS")
            Me.columnOBO_STORE_PHONE = MyBase.Columns("OBO_STORE_PHONE")
            Me.columnOBO_STORE2_ID = MyBase.Columns("OBO_STORE2_ID")
            Me.columnSTR2_NAME = MyBase.Columns("STR2_NAME")
            Me.columnCIT2_NAME = MyBase.Columns("CIT2_NAME")
            Me.columnSTR2_CITY_ID = MyBase.Columns("STR2_CITY_ID")
            Me.columnSTR2_ADDRESS = MyBase.Columns("STR2_ADDRESS")
            Me.columnOBO_STORE2_PHONE = MyBase.Columns("OBO_STORE2_PHONE")
            Me.columnOBO_OUTBOUNDTYPE_ID = MyBase.Columns("OBO_OUTBOUNDTYPE_ID")
            Me.columnOBT_DESCRIPTION = MyBase.Columns("OBT_DESCRIPTION")
            Me.columnOBO_SERVICE_DATE = MyBase.Columns("OBO_SERVICE_DATE")
            Me.columnOBO_SERVICE_DATE_MIN = MyBase.Columns("OBO_SERVICE_DATE_MIN")
            Me.columnOBO_SERVICE_DATE_MAX = MyBase.Columns("OBO_SERVICE_DATE_MAX")
            Me.columnOBO_NOTE = MyBase.Columns("OBO_NOTE")
            Me.columnOBO_STATE = MyBase.Columns("OBO_STATE")
            Me.columnOBO_PRIORITY = MyBase.Columns("OBO_PRIORITY")
            Me.columnOBO_ROOT_ID = MyBase.Columns("OBO_ROOT_ID")
            Me.columnOBO_INTERFACE = MyBase.Columns("OBO_INTERFACE")
            Me.columnOBO_INTERFACE_DATE = MyBase.Columns("OBO_INTERFACE_DATE")
            Me.columnOOS_DESCRIPTION = MyBase.Columns("OOS_DESCRIPTION")
            Me.columnOBO_CARRIER_TYPE_ID = MyBase.Columns("OBO_CARRIER_TYPE_ID")
            Me.columnOBO_TRACKING_NUMBER = MyBase.Columns("OBO_TRACKING_NUMBER")
            Me.columnCRT_NAME = MyBase.Columns("CRT_NAME")
            Me.columnOBO_QTY = MyBase.Columns("OBO_QTY")
            Me.columnOBO_QTY_CS = MyBase.Columns("OBO_QTY_CS")
            Me.columnOBO_QTY_DELIVERY = MyBase.Columns("OBO_QTY_DELIVERY")
            Me.columnOBO_QTY_DELIVERY_CS = MyBase.Columns("OBO_QTY_DELIVERY_CS")
            Me.columnOBO_LINES = MyBase.Columns("OBO_LINES")
            Me.columnOBO_CREATED_BY = MyBase.Columns("OBO_CREATED_BY")
            Me.columnOBO_CREATED_ON = MyBase.Columns("OBO_CREATED_ON")
            Me.columnOBO_MODIFIED_BY = MyBase.Columns("OBO_MODIFIED_BY")
            Me.columnOBO_MODIFIED_ON = MyBase.Columns("OBO_MODIFIED_ON")
            Me.columnOBO_VERSION = MyBase.Columns("OBO_VERSION")
            Me.columnOBO_VOLUME_VALUE = MyBase.Columns("OBO_VOLUME_VALUE")
            Me.columnOBO_VOLUME_UOM_ID = MyBase.Columns("OBO_VOLUME_UOM_ID")
            Me.columnOBO_VOLUMEN_DESCRIPTION = MyBase.Columns("OBO_VOLUMEN_DESCRIPTION")
            Me.columnOBO_WEIGHT_VALUE = MyBase.Columns("OBO_WEIGHT_VALUE")
            Me.columnOBO_WEIGHT_UOM_ID = MyBase.Columns("OBO_WEIGHT_UOM_ID")
            Me.columnOBO_WEIGHT_DESCRIPTION = MyBase.Columns("OBO_WEIGHT_DESCRIPTION")
            Me.columnOBO_PICKCOMPLETE_DATE = MyBase.Columns("OBO_PICKCOMPLETE_DATE")
            Me.columnOBO_STORE_NEIGHBORHOOD = MyBase.Columns("OBO_STORE_NEIGHBORHOOD")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnOBO_ID = New Global.System.Data.DataColumn("OBO_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_ID)
            Me.columnOBO_OWNER_ID = New Global.System.Data.DataColumn("OBO_OWNER_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_OWNER_ID)
            Me.columnOBO_DEPOT_ID = New Global.System.Data.DataColumn("OBO_DEPOT_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_DEPOT_ID)
            Me.columnOBO_ORDER = New Global.System.Data.DataColumn("OBO_ORDER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_ORDER)
            Me.columnOBO_ORDER2 = New Global.System.Data.DataColumn("OBO_ORDER2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_ORDER2)
            Me.columnOBO_PURCHASE_ORDER = New Global.System.Data.DataColumn("OBO_PURCHASE_ORDER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_PURCHASE_ORDER)
            Me.columnOBO_INVOICE = New Global.System.Data.DataColumn("OBO_INVOICE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_INVOICE)
            Me.columnOBO_ORDER_DATE = New Global.System.Data.DataColumn("OBO_ORDER_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_ORDER_DATE)
            Me.columnOBO_CUSTOMER_ID = New Global.System.Data.DataColumn("OBO_CUSTOMER_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_CUSTOMER_ID)
            Me.columnCST_UID = New Global.System.Data.DataColumn("CST_UID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCST_UID)
            Me.columnCST_NAME = New Global.System.Data.DataColumn("CST_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCST_NAME)
            Me.columnCST_PHONE1 = New Global.System.Data.DataColumn("CST_PHONE1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCST_PHONE1)
            Me.columnOBO_STORE_ID = New Global.System.Data.DataColumn("OBO_STORE_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_STORE_ID)
            Me.columnSTR_CODE = New Global.System.Data.DataColumn("STR_CODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTR_CODE)
            Me.columnSTR_NAME = New Global.System.Data.DataColumn("STR_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTR_NAME)
            Me.columnCIT_NAME = New Global.System.Data.DataColumn("CIT_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCIT_NAME)
            Me.columnSTR_CITY_ID = New Global.System.Data.DataColumn("STR_CITY_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTR_CITY_ID)
            Me.columnSTR_ADDRESS = New Global.System.Data.DataColumn("STR_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTR_ADDRESS)
            Me.columnOBO_STORE_PHONE = New Global.System.Data.DataColumn("OBO_STORE_PHONE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_STORE_PHONE)
            Me.columnOBO_STORE2_ID = New Global.System.Data.DataColumn("OBO_STORE2_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_STORE2_ID)
            Me.columnSTR2_NAME = New Global.System.Data.DataColumn("STR2_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTR2_NAME)
            Me.columnCIT2_NAME = New Global.System.Data.DataColumn("CIT2_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCIT2_NAME)
            Me.columnSTR2_CITY_ID = New Global.System.Data.DataColumn("STR2_CITY_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTR2_CITY_ID)
            Me.columnSTR2_ADDRESS = New Global.System.Data.DataColumn("STR2_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTR2_ADDRESS)
            Me.columnOBO_STORE2_PHONE = New Global.System.Data.DataColumn("OBO_STORE2_PHONE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_STORE2_PHONE)
            Me.columnOBO_OUTBOUNDTYPE_ID = New Global.System.Data.DataColumn("OBO_OUTBOUNDTYPE_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_OUTBOUNDTYPE_ID)
            Me.columnOBT_DESCRIPTION = New Global.System.Data.DataColumn("OBT_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBT_DESCRIPTION)
            Me.columnOBO_SERVICE_DATE = New Global.System.Data.DataColumn("OBO_SERVICE_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_SERVICE_DATE)
            Me.columnOBO_SERVICE_DATE_MIN = New Global.System.Data.DataColumn("OBO_SERVICE_DATE_MIN", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_SERVICE_DATE_MIN)
            Me.columnOBO_SERVICE_DATE_MAX = New Global.System.Data.DataColumn("OBO_SERVICE_DATE_MAX", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_SERVICE_DATE_MAX)
            Me.columnOBO_NOTE = New Global.System.Data.DataColumn("OBO_NOTE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_NOTE)
            Me.columnOBO_STATE = New Global.System.Data.DataColumn("OBO_STATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_STATE)
            Me.columnOBO_PRIORITY = New Global.System.Data.DataColumn("OBO_PRIORITY", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_PRIORITY)
            Me.columnOBO_ROOT_ID = New Global.System.Data.DataColumn("OBO_ROOT_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_ROOT_ID)
            Me.columnOBO_INTERFACE = New Global.System.Data.DataColumn("OBO_INTERFACE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_INTERFACE)
            Me.columnOBO_INTERFACE_DATE = New Global.System.Data.DataColumn("OBO_INTERFACE_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_INTERFACE_DATE)
            Me.columnOOS_DESCRIPTION = New Global.System.Data.DataColumn("OOS_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOS_DESCRIPTION)
            Me.columnOBO_CARRIER_TYPE_ID = New Global.System.Data.DataColumn("OBO_CARRIER_TYPE_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_CARRIER_TYPE_ID)
            Me.columnOBO_TRACKING_NUMBER = New Global.System.Data.DataColumn("OBO_TRACKING_NUMBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_TRACKING_NUMBER)
            Me.columnCRT_NAME = New Global.System.Data.DataColumn("CRT_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRT_NAME)
            Me.columnOBO_QTY = New Global.System.Data.DataColumn("OBO_QTY", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_QTY)
            Me.columnOBO_QTY_CS = New Global.System.Data.DataColumn("OBO_QTY_CS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_QTY_CS)
            Me.columnOBO_QTY_DELIVERY = New Global.System.Data.DataColumn("OBO_QTY_DELIVERY", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_QTY_DELIVERY)
            Me.columnOBO_QTY_DELIVERY_CS = New Global.System.Data.DataColumn("OBO_QTY_DELIVERY_CS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_QTY_DELIVERY_CS)
            Me.columnOBO_LINES = New Global.System.Data.DataColumn("OBO_LINES", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_LINES)
            Me.columnOBO_CREATED_BY = New Global.System.Data.DataColumn("OBO_CREATED_BY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_CREATED_BY)
            Me.columnOBO_CREATED_ON = New Global.System.Data.DataColumn("OBO_CREATED_ON", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_CREATED_ON)
            Me.columnOBO_MODIFIED_BY = New Global.System.Data.DataColumn("OBO_MODIFIED_BY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_MODIFIED_BY)
            Me.columnOBO_MODIFIED_ON = New Global.System.Data.DataColumn("OBO_MODIFIED_ON", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_MODIFIED_ON)
            Me.columnOBO_VERSION = New Global.System.Data.DataColumn("OBO_VERSION", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_VERSION)
            Me.columnOBO_VOLUME_VALUE = New Global.System.Data.DataColumn("OBO_VOLUME_VALUE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_VOLUME_VALUE)
            Me.columnOBO_VOLUME_UOM_ID = New Global.System.Data.DataColumn("OBO_VOLUME_UOM_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_VOLUME_UOM_ID)
            Me.columnOBO_VOLUMEN_DESCRIPTION = New Global.System.Data.DataColumn("OBO_VOLUMEN_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_VOLUMEN_DESCRIPTION)
            Me.columnOBO_WEIGHT_VALUE = New Global.System.Data.DataColumn("OBO_WEIGHT_VALUE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_WEIGHT_VALUE)
            Me.columnOBO_WEIGHT_UOM_ID = New Global.System.Data.DataColumn("OBO_WEIGHT_UOM_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_WEIGHT_UOM_ID)
            Me.columnOBO_WEIGHT_DESCRIPTION = New Global.System.Data.DataColumn("OBO_WEIGHT_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_WEIGHT_DESCRIPTION)
            Me.columnOBO_PICKCOMPLETE_DATE = New Global.System.Data.DataColumn("OBO_PICKCOMPLETE_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_PICKCOMPLETE_DATE)
            Me.columnOBO_STORE_NEIGHBORHOOD = New Global.System.Data.DataColumn("OBO_STORE_NEIGHBORHOOD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_STORE_NEIGHBORHOOD)
            Me.columnOBO_ID.AllowDBNull = false
            Me.columnOBO_OWNER_ID.AllowDBNull = false
            Me.columnOBO_DEPOT_ID.AllowDBNull = false
            Me.columnOBO_ORDER.AllowDBNull = false
            Me.columnOBO_ORDER.MaxLength = 128
            Me.columnOBO_ORDER2.MaxLength = 128
            Me.columnOBO_PURCHASE_ORDER.MaxLength = 128
            Me.columnOBO_INVOICE.MaxLength = 128
            Me.columnOBO_ORDER_DATE.AllowDBNull = false
            Me.columnOBO_CUSTOMER_ID.AllowDBNull = false
            Me.columnCST_UID.MaxLength = 32
            Me.columnCST_NAME.MaxLength = 512
            Me.columnCST_PHONE1.MaxLength = 32
            Me.columnOBO_STORE_ID.AllowDBNull = false
            Me.columnSTR_CODE.MaxLength = 128
            Me.columnSTR_NAME.MaxLength = 512
            Me.columnCIT_NAME.MaxLength = 64
            Me.columnSTR_CITY_ID.AllowDBNull = false
            Me.columnSTR_ADDRESS.AllowDBNull = false
            Me.columnSTR_ADDRESS.MaxLength = 512
            Me.columnOBO_STORE_PHONE.MaxLength = 68
            Me.columnSTR2_NAME.MaxLength = 512
            Me.columnCIT2_NAME.MaxLength = 64
            Me.columnSTR2_ADDRESS.MaxLength = 512
            Me.columnOBO_STORE2_PHONE.MaxLength = 68
            Me.columnOBO_OUTBOUNDTYPE_ID.AllowDBNull = false
            Me.columnOBT_DESCRIPTION.MaxLength = 128
            Me.columnOBO_NOTE.MaxLength = 1024
            Me.columnOBO_STATE.AllowDBNull = false
            Me.columnOBO_STATE.MaxLength = 2
            Me.columnOBO_PRIORITY.AllowDBNull = false
            Me.columnOBO_INTERFACE.MaxLength = 1
            Me.columnOOS_DESCRIPTION.MaxLength = 128
            Me.columnOBO_TRACKING_NUMBER.MaxLength = 32
            Me.columnCRT_NAME.MaxLength = 32
            Me.columnOBO_QTY.AllowDBNull = false
            Me.columnOBO_QTY_DELIVERY.AllowDBNull = false
            Me.columnOBO_LINES.AllowDBNull = false
            Me.columnOBO_CREATED_BY.AllowDBNull = false
            Me.columnOBO_CREATED_BY.MaxLength = 32
            Me.columnOBO_CREATED_ON.AllowDBNull = false
            Me.columnOBO_MODIFIED_BY.AllowDBNull = false
            Me.columnOBO_MODIFIED_BY.MaxLength = 32
            Me.columnOBO_MODIFIED_ON.AllowDBNull = false
            Me.columnOBO_VERSION.AllowDBNull = false
            Me.columnOBO_VOLUMEN_DESCRIPTION.MaxLength = 32
            Me.columnOBO_WEIGHT_DESCRIPTION.MaxLength = 32
            Me.columnOBO_STORE_NEIGHBORHOOD.MaxLength = 128
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewVOB_OUTBOUND_ORDERS_VO1Row() As VOB_OUTBOUND_ORDERS_VO1Row
            Return CType(Me.NewRow,VOB_OUTBOUND_ORDERS_VO1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VOB_OUTBOUND_ORDERS_VO1Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VOB_OUTBOUND_ORDERS_VO1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent VOB_OUTBOUND_ORDERS_VO1RowChanged(Me, New VOB_OUTBOUND_ORDERS_VO1RowChangeEvent(CType(e.Row,VOB_OUTBOUND_ORDERS_VO1Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent VOB_OUTBOUND_ORDERS_VO1RowChanging(Me, New VOB_OUTBOUND_ORDERS_VO1RowChangeEvent(CType(e.Row,VOB_OUTBOUND_ORDERS_VO1Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent VOB_OUTBOUND_ORDERS_VO1RowDeleted(Me, New VOB_OUTBOUND_ORDERS_VO1RowChangeEvent(CType(e.Row,VOB_OUTBOUND_ORDERS_VO1Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent VOB_OUTBOUND_ORDERS_VO1RowDeleting(Me, New VOB_OUTBOUND_ORDERS_VO1RowChangeEvent(CType(e.Row,VOB_OUTBOUND_ORDERS_VO1Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveVOB_OUTBOUND_ORDERS_VO1Row(ByVal row As VOB_OUTBOUND_ORDERS_VO1Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DataSet47 = New DataSet47
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "VOB_OUTBOUND_ORDERS_VO1DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    Public Class VOB_OUTBOUND_ORDERS_VO1Row
        Inherits Global.System.Data.DataRow
        
        Private tableVOB_OUTBOUND_ORDERS_VO1 As VOB_OUTBOUND_ORDERS_VO1DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVOB_OUTBOUND_ORDERS_VO1 = CType(Me.Table,VOB_OUTBOUND_ORDERS_VO1DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_OWNER_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_OWNER_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_OWNER_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_DEPOT_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_DEPOT_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_DEPOT_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_ORDER() As String
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_ORDERColumn),String)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_ORDERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_ORDER2() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_ORDER2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBO_ORDER2' in table 'VOB_OUTBOUND_ORDERS_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_ORDER2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_PURCHASE_ORDER() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_PURCHASE_ORDERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBO_PURCHASE_ORDER' in table 'VOB_OUTBOUND_ORDERS_VO1' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_PURCHASE_ORDERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_INVOICE() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_INVOICEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBO_INVOICE' in table 'VOB_OUTBOUND_ORDERS_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_INVOICEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_ORDER_DATE() As Date
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_ORDER_DATEColumn),Date)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_ORDER_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_CUSTOMER_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_CUSTOMER_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_CUSTOMER_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CST_UID() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.CST_UIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CST_UID' in table 'VOB_OUTBOUND_ORDERS_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.CST_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CST_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.CST_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CST_NAME' in table 'VOB_OUTBOUND_ORDERS_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.CST_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CST_PHONE1() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.CST_PHONE1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CST_PHONE1' in table 'VOB_OUTBOUND_ORDERS_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.CST_PHONE1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_STORE_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_STORE_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_STORE_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property STR_CODE() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.STR_CODEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STR_CODE' in table 'VOB_OUTBOUND_ORDERS_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.STR_CODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property STR_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.STR_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STR_NAME' in table 'VOB_OUTBOUND_ORDERS_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.STR_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CIT_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.CIT_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CIT_NAME' in table 'VOB_OUTBOUND_ORDERS_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.CIT_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property STR_CITY_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.STR_CITY_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.STR_CITY_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property STR_ADDRESS() As String
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.STR_ADDRESSColumn),String)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.STR_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_STORE_PHONE() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_STORE_PHONEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBO_STORE_PHONE' in table 'VOB_OUTBOUND_ORDERS_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_STORE_PHONEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_STORE2_ID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_STORE2_IDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBO_STORE2_ID' in table 'VOB_OUTBOUND_ORDERS_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_STORE2_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property STR2_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.STR2_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STR2_NAME' in table 'VOB_OUTBOUND_ORDERS_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.STR2_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CIT2_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.CIT2_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CIT2_NAME' in table 'VOB_OUTBOUND_ORDERS_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.CIT2_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property STR2_CITY_ID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.STR2_CITY_IDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STR2_CITY_ID' in table 'VOB_OUTBOUND_ORDERS_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.STR2_CITY_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property STR2_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.STR2_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STR2_ADDRESS' in table 'VOB_OUTBOUND_ORDERS_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.STR2_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_STORE2_PHONE() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_STORE2_PHONEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBO_STORE2_PHONE' in table 'VOB_OUTBOUND_ORDERS_VO1' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_STORE2_PHONEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_OUTBOUNDTYPE_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_OUTBOUNDTYPE_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_OUTBOUNDTYPE_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBT_DESCRIPTION() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBT_DESCRIPTIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBT_DESCRIPTION' in table 'VOB_OUTBOUND_ORDERS_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBT_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_SERVICE_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_SERVICE_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBO_SERVICE_DATE' in table 'VOB_OUTBOUND_ORDERS_VO1' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_SERVICE_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_SERVICE_DATE_MIN() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_SERVICE_DATE_MINColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBO_SERVICE_DATE_MIN' in table 'VOB_OUTBOUND_ORDERS_VO1' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_SERVICE_DATE_MINColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_SERVICE_DATE_MAX() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_SERVICE_DATE_MAXColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBO_SERVICE_DATE_MAX' in table 'VOB_OUTBOUND_ORDERS_VO1' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_SERVICE_DATE_MAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_NOTE() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_NOTEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBO_NOTE' in table 'VOB_OUTBOUND_ORDERS_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_NOTEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_STATE() As String
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_STATEColumn),String)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_PRIORITY() As Integer
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_PRIORITYColumn),Integer)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_PRIORITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_ROOT_ID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_ROOT_IDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBO_ROOT_ID' in table 'VOB_OUTBOUND_ORDERS_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_ROOT_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_INTERFACE() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_INTERFACEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBO_INTERFACE' in table 'VOB_OUTBOUND_ORDERS_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_INTERFACEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_INTERFACE_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_INTERFACE_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBO_INTERFACE_DATE' in table 'VOB_OUTBOUND_ORDERS_VO1' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_INTERFACE_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOS_DESCRIPTION() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OOS_DESCRIPTIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOS_DESCRIPTION' in table 'VOB_OUTBOUND_ORDERS_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OOS_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_CARRIER_TYPE_ID() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_CARRIER_TYPE_IDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBO_CARRIER_TYPE_ID' in table 'VOB_OUTBOUND_ORDERS_VO1' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_CARRIER_TYPE_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_TRACKING_NUMBER() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_TRACKING_NUMBERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBO_TRACKING_NUMBER' in table 'VOB_OUTBOUND_ORDERS_VO1' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_TRACKING_NUMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRT_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.CRT_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRT_NAME' in table 'VOB_OUTBOUND_ORDERS_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.CRT_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_QTY() As Decimal
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_QTYColumn),Decimal)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_QTYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_QTY_CS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_QTY_CSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBO_QTY_CS' in table 'VOB_OUTBOUND_ORDERS_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_QTY_CSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_QTY_DELIVERY() As Decimal
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_QTY_DELIVERYColumn),Decimal)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_QTY_DELIVERYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_QTY_DELIVERY_CS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_QTY_DELIVERY_CSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBO_QTY_DELIVERY_CS' in table 'VOB_OUTBOUND_ORDERS_VO1' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_QTY_DELIVERY_CSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_LINES() As Long
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_LINESColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_LINESColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_CREATED_BY() As String
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_CREATED_BYColumn),String)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_CREATED_BYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_CREATED_ON() As Date
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_CREATED_ONColumn),Date)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_CREATED_ONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_MODIFIED_BY() As String
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_MODIFIED_BYColumn),String)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_MODIFIED_BYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_MODIFIED_ON() As Date
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_MODIFIED_ONColumn),Date)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_MODIFIED_ONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_VERSION() As Long
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_VERSIONColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_VERSIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_VOLUME_VALUE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_VOLUME_VALUEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBO_VOLUME_VALUE' in table 'VOB_OUTBOUND_ORDERS_VO1' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_VOLUME_VALUEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_VOLUME_UOM_ID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_VOLUME_UOM_IDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBO_VOLUME_UOM_ID' in table 'VOB_OUTBOUND_ORDERS_VO1' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_VOLUME_UOM_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_VOLUMEN_DESCRIPTION() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_VOLUMEN_DESCRIPTIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBO_VOLUMEN_DESCRIPTION' in table 'VOB_OUTBOUND_ORDERS_VO1' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_VOLUMEN_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_WEIGHT_VALUE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_WEIGHT_VALUEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBO_WEIGHT_VALUE' in table 'VOB_OUTBOUND_ORDERS_VO1' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_WEIGHT_VALUEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_WEIGHT_UOM_ID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_WEIGHT_UOM_IDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBO_WEIGHT_UOM_ID' in table 'VOB_OUTBOUND_ORDERS_VO1' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_WEIGHT_UOM_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_WEIGHT_DESCRIPTION() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_WEIGHT_DESCRIPTIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBO_WEIGHT_DESCRIPTION' in table 'VOB_OUTBOUND_ORDERS_VO1' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_WEIGHT_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_PICKCOMPLETE_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_PICKCOMPLETE_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBO_PICKCOMPLETE_DATE' in table 'VOB_OUTBOUND_ORDERS_VO1' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_PICKCOMPLETE_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_STORE_NEIGHBORHOOD() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_STORE_NEIGHBORHOODColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBO_STORE_NEIGHBORHOOD' in table 'VOB_OUTBOUND_ORDERS_VO1' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_STORE_NEIGHBORHOODColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBO_ORDER2Null() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_ORDER2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBO_ORDER2Null()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_ORDER2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBO_PURCHASE_ORDERNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_PURCHASE_ORDERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBO_PURCHASE_ORDERNull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_PURCHASE_ORDERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBO_INVOICENull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_INVOICEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBO_INVOICENull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_INVOICEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCST_UIDNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.CST_UIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCST_UIDNull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.CST_UIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCST_NAMENull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.CST_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCST_NAMENull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.CST_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCST_PHONE1Null() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.CST_PHONE1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCST_PHONE1Null()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.CST_PHONE1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSTR_CODENull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.STR_CODEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSTR_CODENull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.STR_CODEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSTR_NAMENull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.STR_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSTR_NAMENull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.STR_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCIT_NAMENull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.CIT_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCIT_NAMENull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.CIT_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBO_STORE_PHONENull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_STORE_PHONEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBO_STORE_PHONENull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_STORE_PHONEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBO_STORE2_IDNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_STORE2_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBO_STORE2_IDNull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_STORE2_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSTR2_NAMENull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.STR2_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSTR2_NAMENull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.STR2_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCIT2_NAMENull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.CIT2_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCIT2_NAMENull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.CIT2_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSTR2_CITY_IDNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.STR2_CITY_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSTR2_CITY_IDNull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.STR2_CITY_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSTR2_ADDRESSNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.STR2_ADDRESSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSTR2_ADDRESSNull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.STR2_ADDRESSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBO_STORE2_PHONENull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_STORE2_PHONEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBO_STORE2_PHONENull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_STORE2_PHONEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBT_DESCRIPTIONNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBT_DESCRIPTIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBT_DESCRIPTIONNull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBT_DESCRIPTIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBO_SERVICE_DATENull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_SERVICE_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBO_SERVICE_DATENull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_SERVICE_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBO_SERVICE_DATE_MINNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_SERVICE_DATE_MINColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBO_SERVICE_DATE_MINNull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_SERVICE_DATE_MINColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBO_SERVICE_DATE_MAXNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_SERVICE_DATE_MAXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBO_SERVICE_DATE_MAXNull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_SERVICE_DATE_MAXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBO_NOTENull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_NOTEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBO_NOTENull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_NOTEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBO_ROOT_IDNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_ROOT_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBO_ROOT_IDNull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_ROOT_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBO_INTERFACENull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_INTERFACEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBO_INTERFACENull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_INTERFACEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBO_INTERFACE_DATENull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_INTERFACE_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBO_INTERFACE_DATENull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_INTERFACE_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOS_DESCRIPTIONNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.OOS_DESCRIPTIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOS_DESCRIPTIONNull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OOS_DESCRIPTIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBO_CARRIER_TYPE_IDNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_CARRIER_TYPE_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBO_CARRIER_TYPE_IDNull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_CARRIER_TYPE_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBO_TRACKING_NUMBERNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_TRACKING_NUMBERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBO_TRACKING_NUMBERNull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_TRACKING_NUMBERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCRT_NAMENull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.CRT_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCRT_NAMENull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.CRT_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBO_QTY_CSNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_QTY_CSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBO_QTY_CSNull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_QTY_CSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBO_QTY_DELIVERY_CSNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_QTY_DELIVERY_CSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBO_QTY_DELIVERY_CSNull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_QTY_DELIVERY_CSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBO_VOLUME_VALUENull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_VOLUME_VALUEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBO_VOLUME_VALUENull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_VOLUME_VALUEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBO_VOLUME_UOM_IDNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_VOLUME_UOM_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBO_VOLUME_UOM_IDNull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_VOLUME_UOM_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBO_VOLUMEN_DESCRIPTIONNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_VOLUMEN_DESCRIPTIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBO_VOLUMEN_DESCRIPTIONNull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_VOLUMEN_DESCRIPTIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBO_WEIGHT_VALUENull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_WEIGHT_VALUEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBO_WEIGHT_VALUENull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_WEIGHT_VALUEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBO_WEIGHT_UOM_IDNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_WEIGHT_UOM_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBO_WEIGHT_UOM_IDNull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_WEIGHT_UOM_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBO_WEIGHT_DESCRIPTIONNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_WEIGHT_DESCRIPTIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBO_WEIGHT_DESCRIPTIONNull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_WEIGHT_DESCRIPTIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBO_PICKCOMPLETE_DATENull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_PICKCOMPLETE_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBO_PICKCOMPLETE_DATENull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_PICKCOMPLETE_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBO_STORE_NEIGHBORHOODNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_STORE_NEIGHBORHOODColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBO_STORE_NEIGHBORHOODNull()
            Me(Me.tableVOB_OUTBOUND_ORDERS_VO1.OBO_STORE_NEIGHBORHOODColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class VOB_OUTBOUND_ORDERS_VO1RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As VOB_OUTBOUND_ORDERS_VO1Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As VOB_OUTBOUND_ORDERS_VO1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As VOB_OUTBOUND_ORDERS_VO1Row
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
End Class
