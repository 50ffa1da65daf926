'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet5"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class DataSet5
    Inherits Global.System.Data.DataSet
    
    Private tableVIN_LPN_BOOKINGS_VO3 As VIN_LPN_BOOKINGS_VO3DataTable
    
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
            If (Not (ds.Tables("VIN_LPN_BOOKINGS_VO3")) Is Nothing) Then
                MyBase.Tables.Add(New VIN_LPN_BOOKINGS_VO3DataTable(ds.Tables("VIN_LPN_BOOKINGS_VO3")))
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
    Public ReadOnly Property VIN_LPN_BOOKINGS_VO3 As VIN_LPN_BOOKINGS_VO3DataTable
        Get
            Return Me.tableVIN_LPN_BOOKINGS_VO3
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode As Global.System.Data.SchemaSerializationMode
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
    Public Shadows ReadOnly Property Tables As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations As Global.System.Data.DataRelationCollection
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
        Dim cln As DataSet5 = CType(MyBase.Clone,DataSet5)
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
            If (Not (ds.Tables("VIN_LPN_BOOKINGS_VO3")) Is Nothing) Then
                MyBase.Tables.Add(New VIN_LPN_BOOKINGS_VO3DataTable(ds.Tables("VIN_LPN_BOOKINGS_VO3")))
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
        Me.tableVIN_LPN_BOOKINGS_VO3 = CType(MyBase.Tables("VIN_LPN_BOOKINGS_VO3"),VIN_LPN_BOOKINGS_VO3DataTable)
        If (initTable = true) Then
            If (Not (Me.tableVIN_LPN_BOOKINGS_VO3) Is Nothing) Then
                Me.tableVIN_LPN_BOOKINGS_VO3.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet5"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSet5.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableVIN_LPN_BOOKINGS_VO3 = New VIN_LPN_BOOKINGS_VO3DataTable()
        MyBase.Tables.Add(Me.tableVIN_LPN_BOOKINGS_VO3)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeVIN_LPN_BOOKINGS_VO3() As Boolean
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
        Dim ds As DataSet5 = New DataSet5()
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
    Public Delegate Sub VIN_LPN_BOOKINGS_VO3RowChangeEventHandler(ByVal sender As Object, ByVal e As VIN_LPN_BOOKINGS_VO3RowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class VIN_LPN_BOOKINGS_VO3DataTable
        Inherits Global.System.Data.TypedTableBase(Of VIN_LPN_BOOKINGS_VO3Row)
        
        Private columnLBK_ID As Global.System.Data.DataColumn
        
        Private columnLBK_CREATED_ON As Global.System.Data.DataColumn
        
        Private columnLPN_ID As Global.System.Data.DataColumn
        
        Private columnLPN_OWNER_ID As Global.System.Data.DataColumn
        
        Private columnLPN_DEPOT_ID As Global.System.Data.DataColumn
        
        Private columnLPN_CODE As Global.System.Data.DataColumn
        
        Private columnMAI_SKU As Global.System.Data.DataColumn
        
        Private columnMAI_SKU2 As Global.System.Data.DataColumn
        
        Private columnMAI_DESCRIPTION As Global.System.Data.DataColumn
        
        Private columnLBK_REASON As Global.System.Data.DataColumn
        
        Private columnLBK_TYPE As Global.System.Data.DataColumn
        
        Private columnLBK_REFERENCE As Global.System.Data.DataColumn
        
        Private columnLBK_QTY As Global.System.Data.DataColumn
        
        Private columnOBO_ID As Global.System.Data.DataColumn
        
        Private columnOBO_ORDER As Global.System.Data.DataColumn
        
        Private columnOBO_ORDER2 As Global.System.Data.DataColumn
        
        Private columnOBO_INVOICE As Global.System.Data.DataColumn
        
        Private columnOBO_TRACKING_NUMBER As Global.System.Data.DataColumn
        
        Private columnOBT_CODE As Global.System.Data.DataColumn
        
        Private columnOBT_DESCRIPTION As Global.System.Data.DataColumn
        
        Private columnCST_CODE As Global.System.Data.DataColumn
        
        Private columnCST_NAME As Global.System.Data.DataColumn
        
        Private columnSTR_CODE As Global.System.Data.DataColumn
        
        Private columnSTR_NAME As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "VIN_LPN_BOOKINGS_VO3"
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
        Public ReadOnly Property LBK_IDColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnLBK_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LBK_CREATED_ONColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnLBK_CREATED_ON
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LPN_IDColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnLPN_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LPN_OWNER_IDColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnLPN_OWNER_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LPN_DEPOT_IDColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnLPN_DEPOT_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LPN_CODEColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnLPN_CODE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MAI_SKUColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnMAI_SKU
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MAI_SKU2Column As Global.System.Data.DataColumn
            Get
                Return Me.columnMAI_SKU2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MAI_DESCRIPTIONColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnMAI_DESCRIPTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LBK_REASONColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnLBK_REASON
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LBK_TYPEColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnLBK_TYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LBK_REFERENCEColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnLBK_REFERENCE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LBK_QTYColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnLBK_QTY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_IDColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_ORDERColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_ORDER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_ORDER2Column As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_ORDER2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_INVOICEColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_INVOICE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_TRACKING_NUMBERColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_TRACKING_NUMBER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBT_CODEColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnOBT_CODE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBT_DESCRIPTIONColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnOBT_DESCRIPTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CST_CODEColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnCST_CODE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CST_NAMEColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnCST_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property STR_CODEColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnSTR_CODE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property STR_NAMEColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnSTR_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As VIN_LPN_BOOKINGS_VO3Row
            Get
                Return CType(Me.Rows(index),VIN_LPN_BOOKINGS_VO3Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VIN_LPN_BOOKINGS_VO3RowChanging As VIN_LPN_BOOKINGS_VO3RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VIN_LPN_BOOKINGS_VO3RowChanged As VIN_LPN_BOOKINGS_VO3RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VIN_LPN_BOOKINGS_VO3RowDeleting As VIN_LPN_BOOKINGS_VO3RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VIN_LPN_BOOKINGS_VO3RowDeleted As VIN_LPN_BOOKINGS_VO3RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddVIN_LPN_BOOKINGS_VO3Row(ByVal row As VIN_LPN_BOOKINGS_VO3Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddVIN_LPN_BOOKINGS_VO3Row( _
                    ByVal LBK_ID As Long,  _
                    ByVal LBK_CREATED_ON As Date,  _
                    ByVal LPN_ID As Long,  _
                    ByVal LPN_OWNER_ID As Long,  _
                    ByVal LPN_DEPOT_ID As Long,  _
                    ByVal LPN_CODE As String,  _
                    ByVal MAI_SKU As String,  _
                    ByVal MAI_SKU2 As String,  _
                    ByVal MAI_DESCRIPTION As String,  _
                    ByVal LBK_REASON As String,  _
                    ByVal LBK_TYPE As String,  _
                    ByVal LBK_REFERENCE As Decimal,  _
                    ByVal LBK_QTY As Decimal,  _
                    ByVal OBO_ID As Long,  _
                    ByVal OBO_ORDER As String,  _
                    ByVal OBO_ORDER2 As String,  _
                    ByVal OBO_INVOICE As String,  _
                    ByVal OBO_TRACKING_NUMBER As String,  _
                    ByVal OBT_CODE As String,  _
                    ByVal OBT_DESCRIPTION As String,  _
                    ByVal CST_CODE As String,  _
                    ByVal CST_NAME As String,  _
                    ByVal STR_CODE As String,  _
                    ByVal STR_NAME As String) As VIN_LPN_BOOKINGS_VO3Row
            Dim rowVIN_LPN_BOOKINGS_VO3Row As VIN_LPN_BOOKINGS_VO3Row = CType(Me.NewRow,VIN_LPN_BOOKINGS_VO3Row)
            Dim columnValuesArray() As Object = New Object() {LBK_ID, LBK_CREATED_ON, LPN_ID, LPN_OWNER_ID, LPN_DEPOT_ID, LPN_CODE, MAI_SKU, MAI_SKU2, MAI_DESCRIPTION, LBK_REASON, LBK_TYPE, LBK_REFERENCE, LBK_QTY, OBO_ID, OBO_ORDER, OBO_ORDER2, OBO_INVOICE, OBO_TRACKING_NUMBER, OBT_CODE, OBT_DESCRIPTION, CST_CODE, CST_NAME, STR_CODE, STR_NAME}
            rowVIN_LPN_BOOKINGS_VO3Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowVIN_LPN_BOOKINGS_VO3Row)
            Return rowVIN_LPN_BOOKINGS_VO3Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VIN_LPN_BOOKINGS_VO3DataTable = CType(MyBase.Clone,VIN_LPN_BOOKINGS_VO3DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VIN_LPN_BOOKINGS_VO3DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnLBK_ID = MyBase.Columns("LBK_ID")
            Me.columnLBK_CREATED_ON = MyBase.Columns("LBK_CREATED_ON")
            Me.columnLPN_ID = MyBase.Columns("LPN_ID")
            Me.columnLPN_OWNER_ID = MyBase.Columns("LPN_OWNER_ID")
            Me.columnLPN_DEPOT_ID = MyBase.Columns("LPN_DEPOT_ID")
            Me.columnLPN_CODE = MyBase.Columns("LPN_CODE")
            Me.columnMAI_SKU = MyBase.Columns("MAI_SKU")
            Me.columnMAI_SKU2 = MyBase.Columns("MAI_SKU2")
            Me.columnMAI_DESCRIPTION = MyBase.Columns("MAI_DESCRIPTION")
            Me.columnLBK_REASON = MyBase.Columns("LBK_REASON")
            Me.columnLBK_TYPE = MyBase.Columns("LBK_TYPE")
            Me.columnLBK_REFERENCE = MyBase.Columns("LBK_REFERENCE")
            Me.columnLBK_QTY = MyBase.Columns("LBK_QTY")
            Me.columnOBO_ID = MyBase.Columns("OBO_ID")
            Me.columnOBO_ORDER = MyBase.Columns("OBO_ORDER")
            Me.columnOBO_ORDER2 = MyBase.Columns("OBO_ORDER2")
            Me.columnOBO_INVOICE = MyBase.Columns("OBO_INVOICE")
            Me.columnOBO_TRACKING_NUMBER = MyBase.Columns("OBO_TRACKING_NUMBER")
            Me.columnOBT_CODE = MyBase.Columns("OBT_CODE")
            Me.columnOBT_DESCRIPTION = MyBase.Columns("OBT_DESCRIPTION")
            Me.columnCST_CODE = MyBase.Columns("CST_CODE")
            Me.columnCST_NAME = MyBase.Columns("CST_NAME")
            Me.columnSTR_CODE = MyBase.Columns("STR_CODE")
            Me.columnSTR_NAME = MyBase.Columns("STR_NAME")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnLBK_ID = New Global.System.Data.DataColumn("LBK_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLBK_ID)
            Me.columnLBK_CREATED_ON = New Global.System.Data.DataColumn("LBK_CREATED_ON", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLBK_CREATED_ON)
            Me.columnLPN_ID = New Global.System.Data.DataColumn("LPN_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLPN_ID)
            Me.columnLPN_OWNER_ID = New Global.System.Data.DataColumn("LPN_OWNER_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLPN_OWNER_ID)
            Me.columnLPN_DEPOT_ID = New Global.System.Data.DataColumn("LPN_DEPOT_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLPN_DEPOT_ID)
            Me.columnLPN_CODE = New Global.System.Data.DataColumn("LPN_CODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLPN_CODE)
            Me.columnMAI_SKU = New Global.System.Data.DataColumn("MAI_SKU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAI_SKU)
            Me.columnMAI_SKU2 = New Global.System.Data.DataColumn("MAI_SKU2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAI_SKU2)
            Me.columnMAI_DESCRIPTION = New Global.System.Data.DataColumn("MAI_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAI_DESCRIPTION)
            Me.columnLBK_REASON = New Global.System.Data.DataColumn("LBK_REASON", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLBK_REASON)
            Me.columnLBK_TYPE = New Global.System.Data.DataColumn("LBK_TYPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLBK_TYPE)
            Me.columnLBK_REFERENCE = New Global.System.Data.DataColumn("LBK_REFERENCE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLBK_REFERENCE)
            Me.columnLBK_QTY = New Global.System.Data.DataColumn("LBK_QTY", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLBK_QTY)
            Me.columnOBO_ID = New Global.System.Data.DataColumn("OBO_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_ID)
            Me.columnOBO_ORDER = New Global.System.Data.DataColumn("OBO_ORDER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_ORDER)
            Me.columnOBO_ORDER2 = New Global.System.Data.DataColumn("OBO_ORDER2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_ORDER2)
            Me.columnOBO_INVOICE = New Global.System.Data.DataColumn("OBO_INVOICE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_INVOICE)
            Me.columnOBO_TRACKING_NUMBER = New Global.System.Data.DataColumn("OBO_TRACKING_NUMBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_TRACKING_NUMBER)
            Me.columnOBT_CODE = New Global.System.Data.DataColumn("OBT_CODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBT_CODE)
            Me.columnOBT_DESCRIPTION = New Global.System.Data.DataColumn("OBT_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBT_DESCRIPTION)
            Me.columnCST_CODE = New Global.System.Data.DataColumn("CST_CODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCST_CODE)
            Me.columnCST_NAME = New Global.System.Data.DataColumn("CST_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCST_NAME)
            Me.columnSTR_CODE = New Global.System.Data.DataColumn("STR_CODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTR_CODE)
            Me.columnSTR_NAME = New Global.System.Data.DataColumn("STR_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTR_NAME)
            Me.columnLBK_ID.AllowDBNull = false
            Me.columnLBK_CREATED_ON.AllowDBNull = false
            Me.columnLPN_ID.AllowDBNull = false
            Me.columnLPN_OWNER_ID.AllowDBNull = false
            Me.columnLPN_DEPOT_ID.AllowDBNull = false
            Me.columnLPN_CODE.AllowDBNull = false
            Me.columnLPN_CODE.MaxLength = 32
            Me.columnMAI_SKU.AllowDBNull = false
            Me.columnMAI_SKU.MaxLength = 128
            Me.columnMAI_SKU2.MaxLength = 128
            Me.columnMAI_DESCRIPTION.AllowDBNull = false
            Me.columnMAI_DESCRIPTION.MaxLength = 512
            Me.columnLBK_REASON.AllowDBNull = false
            Me.columnLBK_REASON.MaxLength = 3
            Me.columnLBK_TYPE.MaxLength = 8
            Me.columnLBK_QTY.AllowDBNull = false
            Me.columnOBO_ID.AllowDBNull = false
            Me.columnOBO_ORDER.AllowDBNull = false
            Me.columnOBO_ORDER.MaxLength = 128
            Me.columnOBO_ORDER2.MaxLength = 128
            Me.columnOBO_INVOICE.MaxLength = 128
            Me.columnOBO_TRACKING_NUMBER.MaxLength = 32
            Me.columnOBT_CODE.AllowDBNull = false
            Me.columnOBT_CODE.MaxLength = 8
            Me.columnOBT_DESCRIPTION.AllowDBNull = false
            Me.columnOBT_DESCRIPTION.MaxLength = 128
            Me.columnCST_CODE.MaxLength = 128
            Me.columnCST_NAME.AllowDBNull = false
            Me.columnCST_NAME.MaxLength = 512
            Me.columnSTR_CODE.AllowDBNull = false
            Me.columnSTR_CODE.MaxLength = 128
            Me.columnSTR_NAME.AllowDBNull = false
            Me.columnSTR_NAME.MaxLength = 512
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewVIN_LPN_BOOKINGS_VO3Row() As VIN_LPN_BOOKINGS_VO3Row
            Return CType(Me.NewRow,VIN_LPN_BOOKINGS_VO3Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VIN_LPN_BOOKINGS_VO3Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VIN_LPN_BOOKINGS_VO3Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent VIN_LPN_BOOKINGS_VO3RowChanged(Me, New VIN_LPN_BOOKINGS_VO3RowChangeEvent(CType(e.Row,VIN_LPN_BOOKINGS_VO3Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent VIN_LPN_BOOKINGS_VO3RowChanging(Me, New VIN_LPN_BOOKINGS_VO3RowChangeEvent(CType(e.Row,VIN_LPN_BOOKINGS_VO3Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent VIN_LPN_BOOKINGS_VO3RowDeleted(Me, New VIN_LPN_BOOKINGS_VO3RowChangeEvent(CType(e.Row,VIN_LPN_BOOKINGS_VO3Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent VIN_LPN_BOOKINGS_VO3RowDeleting(Me, New VIN_LPN_BOOKINGS_VO3RowChangeEvent(CType(e.Row,VIN_LPN_BOOKINGS_VO3Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveVIN_LPN_BOOKINGS_VO3Row(ByVal row As VIN_LPN_BOOKINGS_VO3Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet5 = New DataSet5()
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
            attribute2.FixedValue = "VIN_LPN_BOOKINGS_VO3DataTable"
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
    Public Class VIN_LPN_BOOKINGS_VO3Row
        Inherits Global.System.Data.DataRow
        
        Private tableVIN_LPN_BOOKINGS_VO3 As VIN_LPN_BOOKINGS_VO3DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVIN_LPN_BOOKINGS_VO3 = CType(Me.Table,VIN_LPN_BOOKINGS_VO3DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LBK_ID As Long
            Get
                Return CType(Me(Me.tableVIN_LPN_BOOKINGS_VO3.LBK_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVIN_LPN_BOOKINGS_VO3.LBK_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LBK_CREATED_ON As Date
            Get
                Return CType(Me(Me.tableVIN_LPN_BOOKINGS_VO3.LBK_CREATED_ONColumn),Date)
            End Get
            Set
                Me(Me.tableVIN_LPN_BOOKINGS_VO3.LBK_CREATED_ONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LPN_ID As Long
            Get
                Return CType(Me(Me.tableVIN_LPN_BOOKINGS_VO3.LPN_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVIN_LPN_BOOKINGS_VO3.LPN_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LPN_OWNER_ID As Long
            Get
                Return CType(Me(Me.tableVIN_LPN_BOOKINGS_VO3.LPN_OWNER_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVIN_LPN_BOOKINGS_VO3.LPN_OWNER_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LPN_DEPOT_ID As Long
            Get
                Return CType(Me(Me.tableVIN_LPN_BOOKINGS_VO3.LPN_DEPOT_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVIN_LPN_BOOKINGS_VO3.LPN_DEPOT_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LPN_CODE As String
            Get
                Return CType(Me(Me.tableVIN_LPN_BOOKINGS_VO3.LPN_CODEColumn),String)
            End Get
            Set
                Me(Me.tableVIN_LPN_BOOKINGS_VO3.LPN_CODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MAI_SKU As String
            Get
                Return CType(Me(Me.tableVIN_LPN_BOOKINGS_VO3.MAI_SKUColumn),String)
            End Get
            Set
                Me(Me.tableVIN_LPN_BOOKINGS_VO3.MAI_SKUColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MAI_SKU2 As String
            Get
                Try 
                    Return CType(Me(Me.tableVIN_LPN_BOOKINGS_VO3.MAI_SKU2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MAI_SKU2' in table 'VIN_LPN_BOOKINGS_VO3' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIN_LPN_BOOKINGS_VO3.MAI_SKU2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MAI_DESCRIPTION As String
            Get
                Return CType(Me(Me.tableVIN_LPN_BOOKINGS_VO3.MAI_DESCRIPTIONColumn),String)
            End Get
            Set
                Me(Me.tableVIN_LPN_BOOKINGS_VO3.MAI_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LBK_REASON As String
            Get
                Return CType(Me(Me.tableVIN_LPN_BOOKINGS_VO3.LBK_REASONColumn),String)
            End Get
            Set
                Me(Me.tableVIN_LPN_BOOKINGS_VO3.LBK_REASONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LBK_TYPE As String
            Get
                Try 
                    Return CType(Me(Me.tableVIN_LPN_BOOKINGS_VO3.LBK_TYPEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LBK_TYPE' in table 'VIN_LPN_BOOKINGS_VO3' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIN_LPN_BOOKINGS_VO3.LBK_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LBK_REFERENCE As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVIN_LPN_BOOKINGS_VO3.LBK_REFERENCEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LBK_REFERENCE' in table 'VIN_LPN_BOOKINGS_VO3' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIN_LPN_BOOKINGS_VO3.LBK_REFERENCEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LBK_QTY As Decimal
            Get
                Return CType(Me(Me.tableVIN_LPN_BOOKINGS_VO3.LBK_QTYColumn),Decimal)
            End Get
            Set
                Me(Me.tableVIN_LPN_BOOKINGS_VO3.LBK_QTYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_ID As Long
            Get
                Return CType(Me(Me.tableVIN_LPN_BOOKINGS_VO3.OBO_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVIN_LPN_BOOKINGS_VO3.OBO_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_ORDER As String
            Get
                Return CType(Me(Me.tableVIN_LPN_BOOKINGS_VO3.OBO_ORDERColumn),String)
            End Get
            Set
                Me(Me.tableVIN_LPN_BOOKINGS_VO3.OBO_ORDERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_ORDER2 As String
            Get
                Try 
                    Return CType(Me(Me.tableVIN_LPN_BOOKINGS_VO3.OBO_ORDER2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBO_ORDER2' in table 'VIN_LPN_BOOKINGS_VO3' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIN_LPN_BOOKINGS_VO3.OBO_ORDER2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_INVOICE As String
            Get
                Try 
                    Return CType(Me(Me.tableVIN_LPN_BOOKINGS_VO3.OBO_INVOICEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBO_INVOICE' in table 'VIN_LPN_BOOKINGS_VO3' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIN_LPN_BOOKINGS_VO3.OBO_INVOICEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_TRACKING_NUMBER As String
            Get
                Try 
                    Return CType(Me(Me.tableVIN_LPN_BOOKINGS_VO3.OBO_TRACKING_NUMBERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBO_TRACKING_NUMBER' in table 'VIN_LPN_BOOKINGS_VO3' is DBNull" & _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableVIN_LPN_BOOKINGS_VO3.OBO_TRACKING_NUMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBT_CODE As String
            Get
                Return CType(Me(Me.tableVIN_LPN_BOOKINGS_VO3.OBT_CODEColumn),String)
            End Get
            Set
                Me(Me.tableVIN_LPN_BOOKINGS_VO3.OBT_CODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBT_DESCRIPTION As String
            Get
                Return CType(Me(Me.tableVIN_LPN_BOOKINGS_VO3.OBT_DESCRIPTIONColumn),String)
            End Get
            Set
                Me(Me.tableVIN_LPN_BOOKINGS_VO3.OBT_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CST_CODE As String
            Get
                Try 
                    Return CType(Me(Me.tableVIN_LPN_BOOKINGS_VO3.CST_CODEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CST_CODE' in table 'VIN_LPN_BOOKINGS_VO3' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIN_LPN_BOOKINGS_VO3.CST_CODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CST_NAME As String
            Get
                Return CType(Me(Me.tableVIN_LPN_BOOKINGS_VO3.CST_NAMEColumn),String)
            End Get
            Set
                Me(Me.tableVIN_LPN_BOOKINGS_VO3.CST_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property STR_CODE As String
            Get
                Return CType(Me(Me.tableVIN_LPN_BOOKINGS_VO3.STR_CODEColumn),String)
            End Get
            Set
                Me(Me.tableVIN_LPN_BOOKINGS_VO3.STR_CODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property STR_NAME As String
            Get
                Return CType(Me(Me.tableVIN_LPN_BOOKINGS_VO3.STR_NAMEColumn),String)
            End Get
            Set
                Me(Me.tableVIN_LPN_BOOKINGS_VO3.STR_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMAI_SKU2Null() As Boolean
            Return Me.IsNull(Me.tableVIN_LPN_BOOKINGS_VO3.MAI_SKU2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMAI_SKU2Null()
            Me(Me.tableVIN_LPN_BOOKINGS_VO3.MAI_SKU2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsLBK_TYPENull() As Boolean
            Return Me.IsNull(Me.tableVIN_LPN_BOOKINGS_VO3.LBK_TYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetLBK_TYPENull()
            Me(Me.tableVIN_LPN_BOOKINGS_VO3.LBK_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsLBK_REFERENCENull() As Boolean
            Return Me.IsNull(Me.tableVIN_LPN_BOOKINGS_VO3.LBK_REFERENCEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetLBK_REFERENCENull()
            Me(Me.tableVIN_LPN_BOOKINGS_VO3.LBK_REFERENCEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBO_ORDER2Null() As Boolean
            Return Me.IsNull(Me.tableVIN_LPN_BOOKINGS_VO3.OBO_ORDER2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBO_ORDER2Null()
            Me(Me.tableVIN_LPN_BOOKINGS_VO3.OBO_ORDER2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBO_INVOICENull() As Boolean
            Return Me.IsNull(Me.tableVIN_LPN_BOOKINGS_VO3.OBO_INVOICEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBO_INVOICENull()
            Me(Me.tableVIN_LPN_BOOKINGS_VO3.OBO_INVOICEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOBO_TRACKING_NUMBERNull() As Boolean
            Return Me.IsNull(Me.tableVIN_LPN_BOOKINGS_VO3.OBO_TRACKING_NUMBERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOBO_TRACKING_NUMBERNull()
            Me(Me.tableVIN_LPN_BOOKINGS_VO3.OBO_TRACKING_NUMBERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCST_CODENull() As Boolean
            Return Me.IsNull(Me.tableVIN_LPN_BOOKINGS_VO3.CST_CODEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCST_CODENull()
            Me(Me.tableVIN_LPN_BOOKINGS_VO3.CST_CODEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class VIN_LPN_BOOKINGS_VO3RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As VIN_LPN_BOOKINGS_VO3Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As VIN_LPN_BOOKINGS_VO3Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row As VIN_LPN_BOOKINGS_VO3Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
