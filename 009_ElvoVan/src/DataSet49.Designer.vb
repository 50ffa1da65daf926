'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet49"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DataSet49
    Inherits Global.System.Data.DataSet
    
    Private tableVOB_OUT_PACKINGSLIP_FULL_VO1 As VOB_OUT_PACKINGSLIP_FULL_VO1DataTable
    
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
            If (Not (ds.Tables("VOB_OUT_PACKINGSLIP_FULL_VO1")) Is Nothing) Then
                MyBase.Tables.Add(New VOB_OUT_PACKINGSLIP_FULL_VO1DataTable(ds.Tables("VOB_OUT_PACKINGSLIP_FULL_VO1")))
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
    Public ReadOnly Property VOB_OUT_PACKINGSLIP_FULL_VO1() As VOB_OUT_PACKINGSLIP_FULL_VO1DataTable
        Get
            Return Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1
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
        Dim cln As DataSet49 = CType(MyBase.Clone,DataSet49)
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
            If (Not (ds.Tables("VOB_OUT_PACKINGSLIP_FULL_VO1")) Is Nothing) Then
                MyBase.Tables.Add(New VOB_OUT_PACKINGSLIP_FULL_VO1DataTable(ds.Tables("VOB_OUT_PACKINGSLIP_FULL_VO1")))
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
        Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1 = CType(MyBase.Tables("VOB_OUT_PACKINGSLIP_FULL_VO1"),VOB_OUT_PACKINGSLIP_FULL_VO1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1) Is Nothing) Then
                Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet49"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSet49.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1 = New VOB_OUT_PACKINGSLIP_FULL_VO1DataTable()
        MyBase.Tables.Add(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeVOB_OUT_PACKINGSLIP_FULL_VO1() As Boolean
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
        Dim ds As DataSet49 = New DataSet49()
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
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub VOB_OUT_PACKINGSLIP_FULL_VO1RowChangeEventHandler(ByVal sender As Object, ByVal e As VOB_OUT_PACKINGSLIP_FULL_VO1RowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class VOB_OUT_PACKINGSLIP_FULL_VO1DataTable
        Inherits Global.System.Data.TypedTableBase(Of VOB_OUT_PACKINGSLIP_FULL_VO1Row)
        
        Private columnTPS_ID As Global.System.Data.DataColumn
        
        Private columnTPS_DATE As Global.System.Data.DataColumn
        
        Private columnTPS_ORDER_TYPE As Global.System.Data.DataColumn
        
        Private columnTPS_ORDER_ID As Global.System.Data.DataColumn
        
        Private columnTPS_OWNER_ID As Global.System.Data.DataColumn
        
        Private columnTPS_DEPOT_ID As Global.System.Data.DataColumn
        
        Private columnTPS_PLATFORM_ID As Global.System.Data.DataColumn
        
        Private columnTPS_TRAFICCONTROL_ID As Global.System.Data.DataColumn
        
        Private columnTPS_NOTES As Global.System.Data.DataColumn
        
        Private columnTPS_STATE As Global.System.Data.DataColumn
        
        Private columnOBO_ID As Global.System.Data.DataColumn
        
        Private columnOBO_OUTBOUNDTYPE_ID As Global.System.Data.DataColumn
        
        Private columnOBT_DESCRIPTION As Global.System.Data.DataColumn
        
        Private columnOBO_ORDER As Global.System.Data.DataColumn
        
        Private columnOBO_ORDER2 As Global.System.Data.DataColumn
        
        Private columnOBO_PURCHASE_ORDER As Global.System.Data.DataColumn
        
        Private columnTTC_PLATE As Global.System.Data.DataColumn
        
        Private columnTRK_NAME As Global.System.Data.DataColumn
        
        Private columnPTF_DESCRIPTION As Global.System.Data.DataColumn
        
        Private columnCST_NAME As Global.System.Data.DataColumn
        
        Private columnCST_UID As Global.System.Data.DataColumn
        
        Private columnSTR_CODE As Global.System.Data.DataColumn
        
        Private columnCST_PHONE1 As Global.System.Data.DataColumn
        
        Private columnSTR_NAME As Global.System.Data.DataColumn
        
        Private columnSTR_ADDRESS As Global.System.Data.DataColumn
        
        Private columnCIT_NAME As Global.System.Data.DataColumn
        
        Private columnOWN_NAME As Global.System.Data.DataColumn
        
        Private columnOWN_UID As Global.System.Data.DataColumn
        
        Private columnOWN_ADDRESS As Global.System.Data.DataColumn
        
        Private columnOWN_PHONE1 As Global.System.Data.DataColumn
        
        Private columnOWN_PHONE2 As Global.System.Data.DataColumn
        
        Private columnPOL_OUTBOUNDORDER_ID As Global.System.Data.DataColumn
        
        Private columnCASES As Global.System.Data.DataColumn
        
        Private columnPCL_WEIGHT As Global.System.Data.DataColumn
        
        Private columnPRO_IDS As Global.System.Data.DataColumn
        
        Private columnMAI_ID As Global.System.Data.DataColumn
        
        Private columnMAI_DESCRIPTION As Global.System.Data.DataColumn
        
        Private columnMAI_SKU As Global.System.Data.DataColumn
        
        Private columnMAI_SKU2 As Global.System.Data.DataColumn
        
        Private columnPSL_LOT As Global.System.Data.DataColumn
        
        Private columnPSL_CREATED_DATE As Global.System.Data.DataColumn
        
        Private columnPSL_EXPIRY_DATE As Global.System.Data.DataColumn
        
        Private columnPSL_SERIAL As Global.System.Data.DataColumn
        
        Private columnPSL_QST_CODE As Global.System.Data.DataColumn
        
        Private columnPSL_PRICETAX As Global.System.Data.DataColumn
        
        Private columnPSL_QTY_PR As Global.System.Data.DataColumn
        
        Private columnPSL_QTY_SC As Global.System.Data.DataColumn
        
        Private columnPSL_UOM_PR As Global.System.Data.DataColumn
        
        Private columnITT_DESCRIPTION As Global.System.Data.DataColumn
        
        Private columnITT_CODE As Global.System.Data.DataColumn
        
        Private columnOBO_STORE_TOWN As Global.System.Data.DataColumn
        
        Private columnOBO_STORE_NEIGHBORHOOD As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "VOB_OUT_PACKINGSLIP_FULL_VO1"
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
        Public ReadOnly Property TPS_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPS_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPS_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPS_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPS_ORDER_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPS_ORDER_TYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPS_ORDER_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPS_ORDER_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPS_OWNER_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPS_OWNER_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPS_DEPOT_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPS_DEPOT_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPS_PLATFORM_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPS_PLATFORM_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPS_TRAFICCONTROL_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPS_TRAFICCONTROL_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPS_NOTESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPS_NOTES
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPS_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPS_STATE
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
        Public ReadOnly Property TTC_PLATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTTC_PLATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TRK_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTRK_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PTF_DESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPTF_DESCRIPTION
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
        Public ReadOnly Property CST_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCST_UID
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
        Public ReadOnly Property CST_PHONE1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCST_PHONE1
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
        Public ReadOnly Property STR_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTR_ADDRESS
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
        Public ReadOnly Property OWN_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOWN_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OWN_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOWN_UID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OWN_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOWN_ADDRESS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OWN_PHONE1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOWN_PHONE1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OWN_PHONE2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOWN_PHONE2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property POL_OUTBOUNDORDER_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOL_OUTBOUNDORDER_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CASESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCASES
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PCL_WEIGHTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPCL_WEIGHT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PRO_IDSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPRO_IDS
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
        Public ReadOnly Property MAI_DESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMAI_DESCRIPTION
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
        Public ReadOnly Property MAI_SKU2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMAI_SKU2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PSL_LOTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPSL_LOT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PSL_CREATED_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPSL_CREATED_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PSL_EXPIRY_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPSL_EXPIRY_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PSL_SERIALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPSL_SERIAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PSL_QST_CODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPSL_QST_CODE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PSL_PRICETAXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPSL_PRICETAX
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PSL_QTY_PRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPSL_QTY_PR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PSL_QTY_SCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPSL_QTY_SC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PSL_UOM_PRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPSL_UOM_PR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ITT_DESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnITT_DESCRIPTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ITT_CODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnITT_CODE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_STORE_TOWNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_STORE_TOWN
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As VOB_OUT_PACKINGSLIP_FULL_VO1Row
            Get
                Return CType(Me.Rows(index),VOB_OUT_PACKINGSLIP_FULL_VO1Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VOB_OUT_PACKINGSLIP_FULL_VO1RowChanging As VOB_OUT_PACKINGSLIP_FULL_VO1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VOB_OUT_PACKINGSLIP_FULL_VO1RowChanged As VOB_OUT_PACKINGSLIP_FULL_VO1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VOB_OUT_PACKINGSLIP_FULL_VO1RowDeleting As VOB_OUT_PACKINGSLIP_FULL_VO1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VOB_OUT_PACKINGSLIP_FULL_VO1RowDeleted As VOB_OUT_PACKINGSLIP_FULL_VO1RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddVOB_OUT_PACKINGSLIP_FULL_VO1Row(ByVal row As VOB_OUT_PACKINGSLIP_FULL_VO1Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddVOB_OUT_PACKINGSLIP_FULL_VO1Row( _
                    ByVal TPS_ID As Long,  _
                    ByVal TPS_DATE As Date,  _
                    ByVal TPS_ORDER_TYPE As String,  _
                    ByVal TPS_ORDER_ID As Long,  _
                    ByVal TPS_OWNER_ID As Long,  _
                    ByVal TPS_DEPOT_ID As Long,  _
                    ByVal TPS_PLATFORM_ID As Long,  _
                    ByVal TPS_TRAFICCONTROL_ID As Long,  _
                    ByVal TPS_NOTES As String,  _
                    ByVal TPS_STATE As String,  _
                    ByVal OBO_ID As Long,  _
                    ByVal OBO_OUTBOUNDTYPE_ID As Long,  _
                    ByVal OBT_DESCRIPTION As String,  _
                    ByVal OBO_ORDER As String,  _
                    ByVal OBO_ORDER2 As String,  _
                    ByVal OBO_PURCHASE_ORDER As String,  _
                    ByVal TTC_PLATE As String,  _
                    ByVal TRK_NAME As String,  _
                    ByVal PTF_DESCRIPTION As String,  _
                    ByVal CST_NAME As String,  _
                    ByVal CST_UID As String,  _
                    ByVal STR_CODE As String,  _
                    ByVal CST_PHONE1 As String,  _
                    ByVal STR_NAME As String,  _
                    ByVal STR_ADDRESS As String,  _
                    ByVal CIT_NAME As String,  _
                    ByVal OWN_NAME As String,  _
                    ByVal OWN_UID As String,  _
                    ByVal OWN_ADDRESS As String,  _
                    ByVal OWN_PHONE1 As String,  _
                    ByVal OWN_PHONE2 As String,  _
                    ByVal POL_OUTBOUNDORDER_ID As Long,  _
                    ByVal CASES As Decimal,  _
                    ByVal PCL_WEIGHT As Decimal,  _
                    ByVal PRO_IDS As String,  _
                    ByVal MAI_ID As Long,  _
                    ByVal MAI_DESCRIPTION As String,  _
                    ByVal MAI_SKU As String,  _
                    ByVal MAI_SKU2 As String,  _
                    ByVal PSL_LOT As String,  _
                    ByVal PSL_CREATED_DATE As Date,  _
                    ByVal PSL_EXPIRY_DATE As Date,  _
                    ByVal PSL_SERIAL As String,  _
                    ByVal PSL_QST_CODE As String,  _
                    ByVal PSL_PRICETAX As Decimal,  _
                    ByVal PSL_QTY_PR As Decimal,  _
                    ByVal PSL_QTY_SC As Decimal,  _
                    ByVal PSL_UOM_PR As String,  _
                    ByVal ITT_DESCRIPTION As String,  _
                    ByVal ITT_CODE As String,  _
                    ByVal OBO_STORE_TOWN As String,  _
                    ByVal OBO_STORE_NEIGHBORHOOD As String) As VOB_OUT_PACKINGSLIP_FULL_VO1Row
            Dim rowVOB_OUT_PACKINGSLIP_FULL_VO1Row As VOB_OUT_PACKINGSLIP_FULL_VO1Row = CType(Me.NewRow,VOB_OUT_PACKINGSLIP_FULL_VO1Row)
            Dim columnValuesArray() As Object = New Object() {TPS_ID, TPS_DATE, TPS_ORDER_TYPE, TPS_ORDER_ID, TPS_OWNER_ID, TPS_DEPOT_ID, TPS_PLATFORM_ID, TPS_TRAFICCONTROL_ID, TPS_NOTES, TPS_STATE, OBO_ID, OBO_OUTBOUNDTYPE_ID, OBT_DESCRIPTION, OBO_ORDER, OBO_ORDER2, OBO_PURCHASE_ORDER, TTC_PLATE, TRK_NAME, PTF_DESCRIPTION, CST_NAME, CST_UID, STR_CODE, CST_PHONE1, STR_NAME, STR_ADDRESS, CIT_NAME, OWN_NAME, OWN_UID, OWN_ADDRESS, OWN_PHONE1, OWN_PHONE2, POL_OUTBOUNDORDER_ID, CASES, PCL_WEIGHT, PRO_IDS, MAI_ID, MAI_DESCRIPTION, MAI_SKU, MAI_SKU2, PSL_LOT, PSL_CREATED_DATE, PSL_EXPIRY_DATE, PSL_SERIAL, PSL_QST_CODE, PSL_PRICETAX, PSL_QTY_PR, PSL_QTY_SC, PSL_UOM_PR, ITT_DESCRIPTION, ITT_CODE, OBO_STORE_TOWN, OBO_STORE_NEIGHBORHOOD}
            rowVOB_OUT_PACKINGSLIP_FULL_VO1Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowVOB_OUT_PACKINGSLIP_FULL_VO1Row)
            Return rowVOB_OUT_PACKINGSLIP_FULL_VO1Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VOB_OUT_PACKINGSLIP_FULL_VO1DataTable = CType(MyBase.Clone,VOB_OUT_PACKINGSLIP_FULL_VO1DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VOB_OUT_PACKINGSLIP_FULL_VO1DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnTPS_ID = MyBase.Columns("TPS_ID")
            Me.columnTPS_DATE = MyBase.Columns("TPS_DATE")
            Me.columnTPS_ORDER_TYPE = MyBase.Columns("TPS_ORDER_TYPE")
            Me.columnTPS_ORDER_ID = MyBase.Columns("TPS_ORDER_ID")
            Me.columnTPS_OWNER_ID = MyBase.Columns("TPS_OWNER_ID")
            Me.columnTPS_DEPOT_ID = MyBase.Columns("TPS_DEPOT_ID")
            Me.columnTPS_PLATFORM_ID = MyBase.Columns("TPS_PLATFORM_ID")
            Me.columnTPS_TRAFICCONTROL_ID = MyBase.Columns("TPS_TRAFICCONTROL_ID")
            Me.columnTPS_NOTES = MyBase.Columns("TPS_NOTES")
            Me.columnTPS_STATE = MyBase.Columns("TPS_STATE")
            Me.columnOBO_ID = MyBase.Columns("OBO_ID")
            Me.columnOBO_OUTBOUNDTYPE_ID = MyBase.Columns("OBO_OUTBOUNDTYPE_ID")
            Me.columnOBT_DESCRIPTION = MyBase.Columns("OBT_DESCRIPTION")
            Me.columnOBO_ORDER = MyBase.Columns("OBO_ORDER")
            Me.columnOBO_ORDER2 = MyBase.Columns("OBO_ORDER2")
            Me.columnOBO_PURCHASE_ORDER = MyBase.Columns("OBO_PURCHASE_ORDER")
            Me.columnTTC_PLATE = MyBase.Columns("TTC_PLATE")
            Me.columnTRK_NAME = MyBase.Columns("TRK_NAME")
            Me.columnPTF_DESCRIPTION = MyBase.Columns("PTF_DESCRIPTION")
            Me.columnCST_NAME = MyBase.Columns("CST_NAME")
            Me.columnCST_UID = MyBase.Columns("CST_UID")
            Me.columnSTR_CODE = MyBase.Columns("STR_CODE")
            Me.columnCST_PHONE1 = MyBase.Columns("CST_PHONE1")
            Me.columnSTR_NAME = MyBase.Columns("STR_NAME")
            Me.columnSTR_ADDRESS = MyBase.Columns("STR_ADDRESS")
            Me.columnCIT_NAME = MyBase.Columns("CIT_NAME")
            Me.columnOWN_NAME = MyBase.Columns("OWN_NAME")
            Me.columnOWN_UID = MyBase.Columns("OWN_UID")
            Me.columnOWN_ADDRESS = MyBase.Columns("OWN_ADDRESS")
            Me.columnOWN_PHONE1 = MyBase.Columns("OWN_PHONE1")
            Me.columnOWN_PHONE2 = MyBase.Columns("OWN_PHONE2")
            Me.columnPOL_OUTBOUNDORDER_ID = MyBase.Columns("POL_OUTBOUNDORDER_ID")
            Me.columnCASES = MyBase.Columns("CASES")
            Me.columnPCL_WEIGHT = MyBase.Columns("PCL_WEIGHT")
            Me.columnPRO_IDS = MyBase.Columns("PRO_IDS")
            Me.columnMAI_ID = MyBase.Columns("MAI_ID")
            Me.columnMAI_DESCRIPTION = MyBase.Columns("MAI_DESCRIPTION")
            Me.columnMAI_SKU = MyBase.Columns("MAI_SKU")
            Me.columnMAI_SKU2 = MyBase.Columns("MAI_SKU2")
            Me.columnPSL_LOT = MyBase.Columns("PSL_LOT")
            Me.columnPSL_CREATED_DATE = MyBase.Columns("PSL_CREATED_DATE")
            Me.columnPSL_EXPIRY_DATE = MyBase.Columns("PSL_EXPIRY_DATE")
            Me.columnPSL_SERIAL = MyBase.Columns("PSL_SERIAL")
            Me.columnPSL_QST_CODE = MyBase.Columns("PSL_QST_CODE")
            Me.columnPSL_PRICETAX = MyBase.Columns("PSL_PRICETAX")
            Me.columnPSL_QTY_PR = MyBase.Columns("PSL_QTY_PR")
            Me.columnPSL_QTY_SC = MyBase.Columns("PSL_QTY_SC")
            Me.columnPSL_UOM_PR = MyBase.Columns("PSL_UOM_PR")
            Me.columnITT_DESCRIPTION = MyBase.Columns("ITT_DESCRIPTION")
            Me.columnITT_CODE = MyBase.Columns("ITT_CODE")
            Me.columnOBO_STORE_TOWN = MyBase.Columns("OBO_STORE_TOWN")
            Me.columnOBO_STORE_NEIGHBORHOOD = MyBase.Columns("OBO_STORE_NEIGHBORHOOD")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnTPS_ID = New Global.System.Data.DataColumn("TPS_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPS_ID)
            Me.columnTPS_DATE = New Global.System.Data.DataColumn("TPS_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPS_DATE)
            Me.columnTPS_ORDER_TYPE = New Global.System.Data.DataColumn("TPS_ORDER_TYPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPS_ORDER_TYPE)
            Me.columnTPS_ORDER_ID = New Global.System.Data.DataColumn("TPS_ORDER_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPS_ORDER_ID)
            Me.columnTPS_OWNER_ID = New Global.System.Data.DataColumn("TPS_OWNER_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPS_OWNER_ID)
            Me.columnTPS_DEPOT_ID = New Global.System.Data.DataColumn("TPS_DEPOT_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPS_DEPOT_ID)
            Me.columnTPS_PLATFORM_ID = New Global.System.Data.DataColumn("TPS_PLATFORM_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPS_PLATFORM_ID)
            Me.columnTPS_TRAFICCONTROL_ID = New Global.System.Data.DataColumn("TPS_TRAFICCONTROL_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPS_TRAFICCONTROL_ID)
            Me.columnTPS_NOTES = New Global.System.Data.DataColumn("TPS_NOTES", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPS_NOTES)
            Me.columnTPS_STATE = New Global.System.Data.DataColumn("TPS_STATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPS_STATE)
            Me.columnOBO_ID = New Global.System.Data.DataColumn("OBO_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_ID)
            Me.columnOBO_OUTBOUNDTYPE_ID = New Global.System.Data.DataColumn("OBO_OUTBOUNDTYPE_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_OUTBOUNDTYPE_ID)
            Me.columnOBT_DESCRIPTION = New Global.System.Data.DataColumn("OBT_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBT_DESCRIPTION)
            Me.columnOBO_ORDER = New Global.System.Data.DataColumn("OBO_ORDER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_ORDER)
            Me.columnOBO_ORDER2 = New Global.System.Data.DataColumn("OBO_ORDER2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_ORDER2)
            Me.columnOBO_PURCHASE_ORDER = New Global.System.Data.DataColumn("OBO_PURCHASE_ORDER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_PURCHASE_ORDER)
            Me.columnTTC_PLATE = New Global.System.Data.DataColumn("TTC_PLATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTTC_PLATE)
            Me.columnTRK_NAME = New Global.System.Data.DataColumn("TRK_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTRK_NAME)
            Me.columnPTF_DESCRIPTION = New Global.System.Data.DataColumn("PTF_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPTF_DESCRIPTION)
            Me.columnCST_NAME = New Global.System.Data.DataColumn("CST_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCST_NAME)
            Me.columnCST_UID = New Global.System.Data.DataColumn("CST_UID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCST_UID)
            Me.columnSTR_CODE = New Global.System.Data.DataColumn("STR_CODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTR_CODE)
            Me.columnCST_PHONE1 = New Global.System.Data.DataColumn("CST_PHONE1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCST_PHONE1)
            Me.columnSTR_NAME = New Global.System.Data.DataColumn("STR_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTR_NAME)
            Me.columnSTR_ADDRESS = New Global.System.Data.DataColumn("STR_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTR_ADDRESS)
            Me.columnCIT_NAME = New Global.System.Data.DataColumn("CIT_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCIT_NAME)
            Me.columnOWN_NAME = New Global.System.Data.DataColumn("OWN_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOWN_NAME)
            Me.columnOWN_UID = New Global.System.Data.DataColumn("OWN_UID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOWN_UID)
            Me.columnOWN_ADDRESS = New Global.System.Data.DataColumn("OWN_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOWN_ADDRESS)
            Me.columnOWN_PHONE1 = New Global.System.Data.DataColumn("OWN_PHONE1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOWN_PHONE1)
            Me.columnOWN_PHONE2 = New Global.System.Data.DataColumn("OWN_PHONE2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOWN_PHONE2)
            Me.columnPOL_OUTBOUNDORDER_ID = New Global.System.Data.DataColumn("POL_OUTBOUNDORDER_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPOL_OUTBOUNDORDER_ID)
            Me.columnCASES = New Global.System.Data.DataColumn("CASES", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCASES)
            Me.columnPCL_WEIGHT = New Global.System.Data.DataColumn("PCL_WEIGHT", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCL_WEIGHT)
            Me.columnPRO_IDS = New Global.System.Data.DataColumn("PRO_IDS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRO_IDS)
            Me.columnMAI_ID = New Global.System.Data.DataColumn("MAI_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAI_ID)
            Me.columnMAI_DESCRIPTION = New Global.System.Data.DataColumn("MAI_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAI_DESCRIPTION)
            Me.columnMAI_SKU = New Global.System.Data.DataColumn("MAI_SKU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAI_SKU)
            Me.columnMAI_SKU2 = New Global.System.Data.DataColumn("MAI_SKU2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAI_SKU2)
            Me.columnPSL_LOT = New Global.System.Data.DataColumn("PSL_LOT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPSL_LOT)
            Me.columnPSL_CREATED_DATE = New Global.System.Data.DataColumn("PSL_CREATED_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPSL_CREATED_DATE)
            Me.columnPSL_EXPIRY_DATE = New Global.System.Data.DataColumn("PSL_EXPIRY_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPSL_EXPIRY_DATE)
            Me.columnPSL_SERIAL = New Global.System.Data.DataColumn("PSL_SERIAL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPSL_SERIAL)
            Me.columnPSL_QST_CODE = New Global.System.Data.DataColumn("PSL_QST_CODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPSL_QST_CODE)
            Me.columnPSL_PRICETAX = New Global.System.Data.DataColumn("PSL_PRICETAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPSL_PRICETAX)
            Me.columnPSL_QTY_PR = New Global.System.Data.DataColumn("PSL_QTY_PR", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPSL_QTY_PR)
            Me.columnPSL_QTY_SC = New Global.System.Data.DataColumn("PSL_QTY_SC", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPSL_QTY_SC)
            Me.columnPSL_UOM_PR = New Global.System.Data.DataColumn("PSL_UOM_PR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPSL_UOM_PR)
            Me.columnITT_DESCRIPTION = New Global.System.Data.DataColumn("ITT_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnITT_DESCRIPTION)
            Me.columnITT_CODE = New Global.System.Data.DataColumn("ITT_CODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnITT_CODE)
            Me.columnOBO_STORE_TOWN = New Global.System.Data.DataColumn("OBO_STORE_TOWN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_STORE_TOWN)
            Me.columnOBO_STORE_NEIGHBORHOOD = New Global.System.Data.DataColumn("OBO_STORE_NEIGHBORHOOD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_STORE_NEIGHBORHOOD)
            Me.columnTPS_ID.AllowDBNull = false
            Me.columnTPS_DATE.AllowDBNull = false
            Me.columnTPS_ORDER_TYPE.AllowDBNull = false
            Me.columnTPS_ORDER_TYPE.MaxLength = 1
            Me.columnTPS_ORDER_ID.AllowDBNull = false
            Me.columnTPS_OWNER_ID.AllowDBNull = false
            Me.columnTPS_DEPOT_ID.AllowDBNull = false
            Me.columnTPS_PLATFORM_ID.AllowDBNull = false
            Me.columnTPS_NOTES.MaxLength = 1024
            Me.columnTPS_STATE.AllowDBNull = false
            Me.columnTPS_STATE.MaxLength = 2
            Me.columnOBO_ID.AllowDBNull = false
            Me.columnOBO_OUTBOUNDTYPE_ID.AllowDBNull = false
            Me.columnOBT_DESCRIPTION.AllowDBNull = false
            Me.columnOBT_DESCRIPTION.MaxLength = 128
            Me.columnOBO_ORDER.AllowDBNull = false
            Me.columnOBO_ORDER.MaxLength = 128
            Me.columnOBO_ORDER2.MaxLength = 128
            Me.columnOBO_PURCHASE_ORDER.MaxLength = 128
            Me.columnTTC_PLATE.MaxLength = 7
            Me.columnTRK_NAME.MaxLength = 128
            Me.columnPTF_DESCRIPTION.MaxLength = 128
            Me.columnCST_NAME.AllowDBNull = false
            Me.columnCST_NAME.MaxLength = 512
            Me.columnCST_UID.AllowDBNull = false
            Me.columnCST_UID.MaxLength = 32
            Me.columnSTR_CODE.AllowDBNull = false
            Me.columnSTR_CODE.MaxLength = 128
            Me.columnCST_PHONE1.MaxLength = 32
            Me.columnSTR_NAME.MaxLength = 512
            Me.columnSTR_ADDRESS.MaxLength = 512
            Me.columnCIT_NAME.MaxLength = 64
            Me.columnOWN_NAME.MaxLength = 128
            Me.columnOWN_UID.AllowDBNull = false
            Me.columnOWN_UID.MaxLength = 32
            Me.columnOWN_ADDRESS.AllowDBNull = false
            Me.columnOWN_ADDRESS.MaxLength = 128
            Me.columnOWN_PHONE1.MaxLength = 32
            Me.columnOWN_PHONE2.MaxLength = 32
            Me.columnPOL_OUTBOUNDORDER_ID.AllowDBNull = false
            Me.columnPRO_IDS.MaxLength = 40
            Me.columnMAI_ID.AllowDBNull = false
            Me.columnMAI_DESCRIPTION.AllowDBNull = false
            Me.columnMAI_DESCRIPTION.MaxLength = 512
            Me.columnMAI_SKU.AllowDBNull = false
            Me.columnMAI_SKU.MaxLength = 128
            Me.columnMAI_SKU2.MaxLength = 128
            Me.columnPSL_LOT.MaxLength = 128
            Me.columnPSL_SERIAL.MaxLength = 1024
            Me.columnPSL_QST_CODE.MaxLength = 32
            Me.columnPSL_PRICETAX.AllowDBNull = false
            Me.columnPSL_QTY_PR.AllowDBNull = false
            Me.columnPSL_UOM_PR.AllowDBNull = false
            Me.columnPSL_UOM_PR.MaxLength = 32
            Me.columnITT_DESCRIPTION.AllowDBNull = false
            Me.columnITT_DESCRIPTION.MaxLength = 128
            Me.columnITT_CODE.AllowDBNull = false
            Me.columnITT_CODE.MaxLength = 8
            Me.columnOBO_STORE_TOWN.MaxLength = 128
            Me.columnOBO_STORE_NEIGHBORHOOD.MaxLength = 128
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewVOB_OUT_PACKINGSLIP_FULL_VO1Row() As VOB_OUT_PACKINGSLIP_FULL_VO1Row
            Return CType(Me.NewRow,VOB_OUT_PACKINGSLIP_FULL_VO1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VOB_OUT_PACKINGSLIP_FULL_VO1Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VOB_OUT_PACKINGSLIP_FULL_VO1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent VOB_OUT_PACKINGSLIP_FULL_VO1RowChanged(Me, New VOB_OUT_PACKINGSLIP_FULL_VO1RowChangeEvent(CType(e.Row,VOB_OUT_PACKINGSLIP_FULL_VO1Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent VOB_OUT_PACKINGSLIP_FULL_VO1RowChanging(Me, New VOB_OUT_PACKINGSLIP_FULL_VO1RowChangeEvent(CType(e.Row,VOB_OUT_PACKINGSLIP_FULL_VO1Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent VOB_OUT_PACKINGSLIP_FULL_VO1RowDeleted(Me, New VOB_OUT_PACKINGSLIP_FULL_VO1RowChangeEvent(CType(e.Row,VOB_OUT_PACKINGSLIP_FULL_VO1Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent VOB_OUT_PACKINGSLIP_FULL_VO1RowDeleting(Me, New VOB_OUT_PACKINGSLIP_FULL_VO1RowChangeEvent(CType(e.Row,VOB_OUT_PACKINGSLIP_FULL_VO1Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveVOB_OUT_PACKINGSLIP_FULL_VO1Row(ByVal row As VOB_OUT_PACKINGSLIP_FULL_VO1Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet49 = New DataSet49()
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
            attribute2.FixedValue = "VOB_OUT_PACKINGSLIP_FULL_VO1DataTable"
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
    Partial Public Class VOB_OUT_PACKINGSLIP_FULL_VO1Row
        Inherits Global.System.Data.DataRow
        
        Private tableVOB_OUT_PACKINGSLIP_FULL_VO1 As VOB_OUT_PACKINGSLIP_FULL_VO1DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1 = CType(Me.Table,VOB_OUT_PACKINGSLIP_FULL_VO1DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPS_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.TPS_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.TPS_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPS_DATE() As Date
            Get
                Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.TPS_DATEColumn),Date)
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.TPS_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPS_ORDER_TYPE() As String
            Get
                Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.TPS_ORDER_TYPEColumn),String)
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.TPS_ORDER_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPS_ORDER_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.TPS_ORDER_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.TPS_ORDER_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPS_OWNER_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.TPS_OWNER_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.TPS_OWNER_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPS_DEPOT_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.TPS_DEPOT_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.TPS_DEPOT_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPS_PLATFORM_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.TPS_PLATFORM_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.TPS_PLATFORM_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPS_TRAFICCONTROL_ID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.TPS_TRAFICCONTROL_IDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TPS_TRAFICCONTROL_ID' in table 'VOB_OUT_PACKINGSLIP_FULL_VO1' is" & _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.TPS_TRAFICCONTROL_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPS_NOTES() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.TPS_NOTESColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TPS_NOTES' in table 'VOB_OUT_PACKINGSLIP_FULL_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.TPS_NOTESColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPS_STATE() As String
            Get
                Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.TPS_STATEColumn),String)
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.TPS_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OBO_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OBO_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_OUTBOUNDTYPE_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OBO_OUTBOUNDTYPE_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OBO_OUTBOUNDTYPE_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBT_DESCRIPTION() As String
            Get
                Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OBT_DESCRIPTIONColumn),String)
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OBT_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_ORDER() As String
            Get
                Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OBO_ORDERColumn),String)
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OBO_ORDERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_ORDER2() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OBO_ORDER2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBO_ORDER2' in table 'VOB_OUT_PACKINGSLIP_FULL_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OBO_ORDER2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_PURCHASE_ORDER() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OBO_PURCHASE_ORDERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBO_PURCHASE_ORDER' in table 'VOB_OUT_PACKINGSLIP_FULL_VO1' is " & _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OBO_PURCHASE_ORDERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TTC_PLATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.TTC_PLATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TTC_PLATE' in table 'VOB_OUT_PACKINGSLIP_FULL_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.TTC_PLATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TRK_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.TRK_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TRK_NAME' in table 'VOB_OUT_PACKINGSLIP_FULL_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.TRK_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PTF_DESCRIPTION() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PTF_DESCRIPTIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PTF_DESCRIPTION' in table 'VOB_OUT_PACKINGSLIP_FULL_VO1' is DBNull." & _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PTF_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CST_NAME() As String
            Get
                Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.CST_NAMEColumn),String)
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.CST_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CST_UID() As String
            Get
                Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.CST_UIDColumn),String)
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.CST_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property STR_CODE() As String
            Get
                Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.STR_CODEColumn),String)
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.STR_CODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CST_PHONE1() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.CST_PHONE1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CST_PHONE1' in table 'VOB_OUT_PACKINGSLIP_FULL_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.CST_PHONE1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property STR_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.STR_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STR_NAME' in table 'VOB_OUT_PACKINGSLIP_FULL_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.STR_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property STR_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.STR_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STR_ADDRESS' in table 'VOB_OUT_PACKINGSLIP_FULL_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.STR_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CIT_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.CIT_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CIT_NAME' in table 'VOB_OUT_PACKINGSLIP_FULL_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.CIT_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OWN_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OWN_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OWN_NAME' in table 'VOB_OUT_PACKINGSLIP_FULL_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OWN_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OWN_UID() As String
            Get
                Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OWN_UIDColumn),String)
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OWN_UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OWN_ADDRESS() As String
            Get
                Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OWN_ADDRESSColumn),String)
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OWN_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OWN_PHONE1() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OWN_PHONE1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OWN_PHONE1' in table 'VOB_OUT_PACKINGSLIP_FULL_VO1' is DBNull." & _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OWN_PHONE1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OWN_PHONE2() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OWN_PHONE2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OWN_PHONE2' in table 'VOB_OUT_PACKINGSLIP_FULL_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OWN_PHONE2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property POL_OUTBOUNDORDER_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.POL_OUTBOUNDORDER_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.POL_OUTBOUNDORDER_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CASES() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.CASESColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CASES' in table 'VOB_OUT_PACKINGSLIP_FULL_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.CASESColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PCL_WEIGHT() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PCL_WEIGHTColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PCL_WEIGHT' in table 'VOB_OUT_PACKINGSLIP_FULL_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PCL_WEIGHTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PRO_IDS() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PRO_IDSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRO_IDS' in table 'VOB_OUT_PACKINGSLIP_FULL_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PRO_IDSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MAI_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.MAI_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.MAI_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MAI_DESCRIPTION() As String
            Get
                Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.MAI_DESCRIPTIONColumn),String)
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.MAI_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MAI_SKU() As String
            Get
                Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.MAI_SKUColumn),String)
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.MAI_SKUColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MAI_SKU2() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.MAI_SKU2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MAI_SKU2' in table 'VOB_OUT_PACKINGSLIP_FULL_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.MAI_SKU2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PSL_LOT() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PSL_LOTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PSL_LOT' in table 'VOB_OUT_PACKINGSLIP_FULL_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PSL_LOTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PSL_CREATED_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PSL_CREATED_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PSL_CREATED_DATE' in table 'VOB_OUT_PACKINGSLIP_FULL_VO1' is DB" & _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PSL_CREATED_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PSL_EXPIRY_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PSL_EXPIRY_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PSL_EXPIRY_DATE' in table 'VOB_OUT_PACKINGSLIP_FULL_VO1' is DBNu" & _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PSL_EXPIRY_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PSL_SERIAL() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PSL_SERIALColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PSL_SERIAL' in table 'VOB_OUT_PACKINGSLIP_FULL_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PSL_SERIALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PSL_QST_CODE() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PSL_QST_CODEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PSL_QST_CODE' in table 'VOB_OUT_PACKINGSLIP_FULL_VO1' is DBNull." & _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PSL_QST_CODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PSL_PRICETAX() As Decimal
            Get
                Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PSL_PRICETAXColumn),Decimal)
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PSL_PRICETAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PSL_QTY_PR() As Decimal
            Get
                Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PSL_QTY_PRColumn),Decimal)
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PSL_QTY_PRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PSL_QTY_SC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PSL_QTY_SCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PSL_QTY_SC' in table 'VOB_OUT_PACKINGSLIP_FULL_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PSL_QTY_SCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PSL_UOM_PR() As String
            Get
                Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PSL_UOM_PRColumn),String)
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PSL_UOM_PRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ITT_DESCRIPTION() As String
            Get
                Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.ITT_DESCRIPTIONColumn),String)
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.ITT_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ITT_CODE() As String
            Get
                Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.ITT_CODEColumn),String)
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.ITT_CODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_STORE_TOWN() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OBO_STORE_TOWNColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBO_STORE_TOWN' in table 'VOB_OUT_PACKINGSLIP_FULL_VO1' is DBN" & _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OBO_STORE_TOWNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_STORE_NEIGHBORHOOD() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OBO_STORE_NEIGHBORHOODColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBO_STORE_NEIGHBORHOOD' in table 'VOB_OUT_PACKINGSLIP_FULL_VO1"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OBO_STORE_NEIGHBORHOODColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTPS_TRAFICCONTROL_IDNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.TPS_TRAFICCONTROL_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTPS_TRAFICCONTROL_IDNull()
            Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.TPS_TRAFICCONTROL_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTPS_NOTESNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.TPS_NOTESColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTPS_NOTESNull()
            Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.TPS_NOTESColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBO_ORDER2Null() As Boolean
            Return Me.IsNull(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OBO_ORDER2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBO_ORDER2Null()
            Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OBO_ORDER2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBO_PURCHASE_ORDERNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OBO_PURCHASE_ORDERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBO_PURCHASE_ORDERNull()
            Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OBO_PURCHASE_ORDERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTTC_PLATENull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.TTC_PLATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTTC_PLATENull()
            Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.TTC_PLATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTRK_NAMENull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.TRK_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTRK_NAMENull()
            Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.TRK_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPTF_DESCRIPTIONNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PTF_DESCRIPTIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPTF_DESCRIPTIONNull()
            Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PTF_DESCRIPTIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCST_PHONE1Null() As Boolean
            Return Me.IsNull(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.CST_PHONE1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCST_PHONE1Null()
            Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.CST_PHONE1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSTR_NAMENull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.STR_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSTR_NAMENull()
            Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.STR_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSTR_ADDRESSNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.STR_ADDRESSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSTR_ADDRESSNull()
            Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.STR_ADDRESSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCIT_NAMENull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.CIT_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCIT_NAMENull()
            Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.CIT_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOWN_NAMENull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OWN_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOWN_NAMENull()
            Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OWN_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOWN_PHONE1Null() As Boolean
            Return Me.IsNull(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OWN_PHONE1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOWN_PHONE1Null()
            Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OWN_PHONE1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOWN_PHONE2Null() As Boolean
            Return Me.IsNull(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OWN_PHONE2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOWN_PHONE2Null()
            Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OWN_PHONE2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCASESNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.CASESColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCASESNull()
            Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.CASESColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPCL_WEIGHTNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PCL_WEIGHTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPCL_WEIGHTNull()
            Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PCL_WEIGHTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPRO_IDSNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PRO_IDSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPRO_IDSNull()
            Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PRO_IDSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMAI_SKU2Null() As Boolean
            Return Me.IsNull(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.MAI_SKU2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMAI_SKU2Null()
            Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.MAI_SKU2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPSL_LOTNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PSL_LOTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPSL_LOTNull()
            Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PSL_LOTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPSL_CREATED_DATENull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PSL_CREATED_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPSL_CREATED_DATENull()
            Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PSL_CREATED_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPSL_EXPIRY_DATENull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PSL_EXPIRY_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPSL_EXPIRY_DATENull()
            Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PSL_EXPIRY_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPSL_SERIALNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PSL_SERIALColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPSL_SERIALNull()
            Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PSL_SERIALColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPSL_QST_CODENull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PSL_QST_CODEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPSL_QST_CODENull()
            Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PSL_QST_CODEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPSL_QTY_SCNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PSL_QTY_SCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPSL_QTY_SCNull()
            Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.PSL_QTY_SCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBO_STORE_TOWNNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OBO_STORE_TOWNColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBO_STORE_TOWNNull()
            Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OBO_STORE_TOWNColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBO_STORE_NEIGHBORHOODNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OBO_STORE_NEIGHBORHOODColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBO_STORE_NEIGHBORHOODNull()
            Me(Me.tableVOB_OUT_PACKINGSLIP_FULL_VO1.OBO_STORE_NEIGHBORHOODColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class VOB_OUT_PACKINGSLIP_FULL_VO1RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As VOB_OUT_PACKINGSLIP_FULL_VO1Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As VOB_OUT_PACKINGSLIP_FULL_VO1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As VOB_OUT_PACKINGSLIP_FULL_VO1Row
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
