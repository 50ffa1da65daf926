Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet48"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DataSet48
    Inherits Global.System.Data.DataSet
    
    Private tableVOB_OUTBOUND_ORDERLINES_VO1 As VOB_OUTBOUND_ORDERLINES_VO1DataTable
    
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
            If (Not (ds.Tables("VOB_OUTBOUND_ORDERLINES_VO1")) Is Nothing) Then
                MyBase.Tables.Add(New VOB_OUTBOUND_ORDERLINES_VO1DataTable(ds.Tables("VOB_OUTBOUND_ORDERLINES_VO1")))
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
    Public ReadOnly Property VOB_OUTBOUND_ORDERLINES_VO1() As VOB_OUTBOUND_ORDERLINES_VO1DataTable
        Get
            Return Me.tableVOB_OUTBOUND_ORDERLINES_VO1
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
        Dim cln As DataSet48 = CType(MyBase.Clone,DataSet48)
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
            If (Not (ds.Tables("VOB_OUTBOUND_ORDERLINES_VO1")) Is Nothing) Then
                MyBase.Tables.Add(New VOB_OUTBOUND_ORDERLINES_VO1DataTable(ds.Tables("VOB_OUTBOUND_ORDERLINES_VO1")))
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
        Me.tableVOB_OUTBOUND_ORDERLINES_VO1 = CType(MyBase.Tables("VOB_OUTBOUND_ORDERLINES_VO1"),VOB_OUTBOUND_ORDERLINES_VO1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableVOB_OUTBOUND_ORDERLINES_VO1) Is Nothing) Then
                Me.tableVOB_OUTBOUND_ORDERLINES_VO1.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet48"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSet48.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableVOB_OUTBOUND_ORDERLINES_VO1 = New VOB_OUTBOUND_ORDERLINES_VO1DataTable()
        MyBase.Tables.Add(Me.tableVOB_OUTBOUND_ORDERLINES_VO1)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeVOB_OUTBOUND_ORDERLINES_VO1() As Boolean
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
        Dim ds As DataSet48 = New DataSet48()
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
    Public Delegate Sub VOB_OUTBOUND_ORDERLINES_VO1RowChangeEventHandler(ByVal sender As Object, ByVal e As VOB_OUTBOUND_ORDERLINES_VO1RowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class VOB_OUTBOUND_ORDERLINES_VO1DataTable
        Inherits Global.System.Data.TypedTableBase(Of VOB_OUTBOUND_ORDERLINES_VO1Row)
        
        Private columnOOL_ID As Global.System.Data.DataColumn
        
        Private columnOOL_OUTORDER_ID As Global.System.Data.DataColumn
        
        Private columnOOL_ITEM_ID As Global.System.Data.DataColumn
        
        Private columnMAI_SKU As Global.System.Data.DataColumn
        
        Private columnMAI_DESCRIPTION As Global.System.Data.DataColumn
        
        Private columnUOM_DESCRIPTION As Global.System.Data.DataColumn
        
        Private columnOOL_UOM_ID As Global.System.Data.DataColumn
        
        Private columnOOL_PACKAGING As Global.System.Data.DataColumn
        
        Private columnOOL_QTY As Global.System.Data.DataColumn
        
        Private columnOOL_QTY_CS As Global.System.Data.DataColumn
        
        Private columnOOL_QTY_BOOKED As Global.System.Data.DataColumn
        
        Private columnOOL_QTY_ALLOCATED As Global.System.Data.DataColumn
        
        Private columnOOL_QTY_PICKED As Global.System.Data.DataColumn
        
        Private columnOOL_QTY_PACKED As Global.System.Data.DataColumn
        
        Private columnOOL_QTY_DELIVERY As Global.System.Data.DataColumn
        
        Private columnOOL_QTY_DELIVERY_CS As Global.System.Data.DataColumn
        
        Private columnOOL_PRICE As Global.System.Data.DataColumn
        
        Private columnOOL_TAXES As Global.System.Data.DataColumn
        
        Private columnOOL_PRICETAX As Global.System.Data.DataColumn
        
        Private columnOOL_LOT As Global.System.Data.DataColumn
        
        Private columnOOL_CREATED_DATE As Global.System.Data.DataColumn
        
        Private columnOOL_EXPIRY_DATE As Global.System.Data.DataColumn
        
        Private columnOOL_SERIAL As Global.System.Data.DataColumn
        
        Private columnOOL_QA_STATE_ID As Global.System.Data.DataColumn
        
        Private columnOOL_VALUE As Global.System.Data.DataColumn
        
        Private columnOOL_REFERENCE As Global.System.Data.DataColumn
        
        Private columnOOL_ENABLED As Global.System.Data.DataColumn
        
        Private columnOOL_ROOT_ID As Global.System.Data.DataColumn
        
        Private columnOOL_CREATED_BY As Global.System.Data.DataColumn
        
        Private columnOOL_CREATED_ON As Global.System.Data.DataColumn
        
        Private columnOOL_REFERENCE2 As Global.System.Data.DataColumn
        
        Private columnOOL_NOTES As Global.System.Data.DataColumn
        
        Private columnOOL_REFERENCE3 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "VOB_OUTBOUND_ORDERLINES_VO1"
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
        Public ReadOnly Property OOL_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_OUTORDER_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_OUTORDER_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_ITEM_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_ITEM_ID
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
        Public ReadOnly Property UOM_DESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUOM_DESCRIPTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_UOM_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_UOM_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_PACKAGINGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_PACKAGING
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
        Public ReadOnly Property OOL_QTY_CSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_QTY_CS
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
        Public ReadOnly Property OOL_QTY_ALLOCATEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_QTY_ALLOCATED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_QTY_PICKEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_QTY_PICKED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_QTY_PACKEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_QTY_PACKED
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
        Public ReadOnly Property OOL_QTY_DELIVERY_CSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_QTY_DELIVERY_CS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_PRICEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_PRICE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_TAXESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_TAXES
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_PRICETAXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_PRICETAX
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_LOTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_LOT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_CREATED_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_CREATED_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_EXPIRY_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_EXPIRY_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_SERIALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_SERIAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_QA_STATE_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_QA_STATE_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_VALUEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_VALUE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_REFERENCEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_REFERENCE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_ENABLEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_ENABLED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_ROOT_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_ROOT_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_CREATED_BYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_CREATED_BY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_CREATED_ONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_CREATED_ON
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_REFERENCE2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_REFERENCE2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_NOTESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_NOTES
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_REFERENCE3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_REFERENCE3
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As VOB_OUTBOUND_ORDERLINES_VO1Row
            Get
                Return CType(Me.Rows(index),VOB_OUTBOUND_ORDERLINES_VO1Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VOB_OUTBOUND_ORDERLINES_VO1RowChanging As VOB_OUTBOUND_ORDERLINES_VO1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VOB_OUTBOUND_ORDERLINES_VO1RowChanged As VOB_OUTBOUND_ORDERLINES_VO1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VOB_OUTBOUND_ORDERLINES_VO1RowDeleting As VOB_OUTBOUND_ORDERLINES_VO1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VOB_OUTBOUND_ORDERLINES_VO1RowDeleted As VOB_OUTBOUND_ORDERLINES_VO1RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddVOB_OUTBOUND_ORDERLINES_VO1Row(ByVal row As VOB_OUTBOUND_ORDERLINES_VO1Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddVOB_OUTBOUND_ORDERLINES_VO1Row( _
                    ByVal OOL_ID As Long,  _
                    ByVal OOL_OUTORDER_ID As Long,  _
                    ByVal OOL_ITEM_ID As Long,  _
                    ByVal MAI_SKU As String,  _
                    ByVal MAI_DESCRIPTION As String,  _
                    ByVal UOM_DESCRIPTION As String,  _
                    ByVal OOL_UOM_ID As Long,  _
                    ByVal OOL_PACKAGING As Decimal,  _
                    ByVal OOL_QTY As Decimal,  _
                    ByVal OOL_QTY_CS As Decimal,  _
                    ByVal OOL_QTY_BOOKED As Decimal,  _
                    ByVal OOL_QTY_ALLOCATED As Decimal,  _
                    ByVal OOL_QTY_PICKED As Decimal,  _
                    ByVal OOL_QTY_PACKED As Decimal,  _
                    ByVal OOL_QTY_DELIVERY As Decimal,  _
                    ByVal OOL_QTY_DELIVERY_CS As Decimal,  _
                    ByVal OOL_PRICE As Decimal,  _
                    ByVal OOL_TAXES As Decimal,  _
                    ByVal OOL_PRICETAX As Decimal,  _
                    ByVal OOL_LOT As String,  _
                    ByVal OOL_CREATED_DATE As Date,  _
                    ByVal OOL_EXPIRY_DATE As Date,  _
                    ByVal OOL_SERIAL As String,  _
                    ByVal OOL_QA_STATE_ID As Long,  _
                    ByVal OOL_VALUE As Decimal,  _
                    ByVal OOL_REFERENCE As String,  _
                    ByVal OOL_ENABLED As String,  _
                    ByVal OOL_ROOT_ID As Long,  _
                    ByVal OOL_CREATED_BY As String,  _
                    ByVal OOL_CREATED_ON As Date,  _
                    ByVal OOL_REFERENCE2 As String,  _
                    ByVal OOL_NOTES As String,  _
                    ByVal OOL_REFERENCE3 As String) As VOB_OUTBOUND_ORDERLINES_VO1Row
            Dim rowVOB_OUTBOUND_ORDERLINES_VO1Row As VOB_OUTBOUND_ORDERLINES_VO1Row = CType(Me.NewRow,VOB_OUTBOUND_ORDERLINES_VO1Row)
            Dim columnValuesArray() As Object = New Object() {OOL_ID, OOL_OUTORDER_ID, OOL_ITEM_ID, MAI_SKU, MAI_DESCRIPTION, UOM_DESCRIPTION, OOL_UOM_ID, OOL_PACKAGING, OOL_QTY, OOL_QTY_CS, OOL_QTY_BOOKED, OOL_QTY_ALLOCATED, OOL_QTY_PICKED, OOL_QTY_PACKED, OOL_QTY_DELIVERY, OOL_QTY_DELIVERY_CS, OOL_PRICE, OOL_TAXES, OOL_PRICETAX, OOL_LOT, OOL_CREATED_DATE, OOL_EXPIRY_DATE, OOL_SERIAL, OOL_QA_STATE_ID, OOL_VALUE, OOL_REFERENCE, OOL_ENABLED, OOL_ROOT_ID, OOL_CREATED_BY, OOL_CREATED_ON, OOL_REFERENCE2, OOL_NOTES, OOL_REFERENCE3}
            rowVOB_OUTBOUND_ORDERLINES_VO1Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowVOB_OUTBOUND_ORDERLINES_VO1Row)
            Return rowVOB_OUTBOUND_ORDERLINES_VO1Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VOB_OUTBOUND_ORDERLINES_VO1DataTable = CType(MyBase.Clone,VOB_OUTBOUND_ORDERLINES_VO1DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VOB_OUTBOUND_ORDERLINES_VO1DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnOOL_ID = MyBase.Columns("OOL_ID")
            Me.columnOOL_OUTORDER_ID = MyBase.Columns("OOL_OUTORDER_ID")
            Me.columnOOL_ITEM_ID = MyBase.Columns("OOL_ITEM_ID")
            Me.columnMAI_SKU = MyBase.Columns("MAI_SKU")
            Me.columnMAI_DESCRIPTION = MyBase.Columns("MAI_DESCRIPTION")
            Me.columnUOM_DESCRIPTION = MyBase.Columns("UOM_DESCRIPTION")
            Me.columnOOL_UOM_ID = MyBase.Columns("OOL_UOM_ID")
            Me.columnOOL_PACKAGING = MyBase.Columns("OOL_PACKAGING")
            Me.columnOOL_QTY = MyBase.Columns("OOL_QTY")
            Me.columnOOL_QTY_CS = MyBase.Columns("OOL_QTY_CS")
            Me.columnOOL_QTY_BOOKED = MyBase.Columns("OOL_QTY_BOOKED")
            Me.columnOOL_QTY_ALLOCATED = MyBase.Columns("OOL_QTY_ALLOCATED")
            Me.columnOOL_QTY_PICKED = MyBase.Columns("OOL_QTY_PICKED")
            Me.columnOOL_QTY_PACKED = MyBase.Columns("OOL_QTY_PACKED")
            Me.columnOOL_QTY_DELIVERY = MyBase.Columns("OOL_QTY_DELIVERY")
            Me.columnOOL_QTY_DELIVERY_CS = MyBase.Columns("OOL_QTY_DELIVERY_CS")
            Me.columnOOL_PRICE = MyBase.Columns("OOL_PRICE")
            Me.columnOOL_TAXES = MyBase.Columns("OOL_TAXES")
            Me.columnOOL_PRICETAX = MyBase.Columns("OOL_PRICETAX")
            Me.columnOOL_LOT = MyBase.Columns("OOL_LOT")
            Me.columnOOL_CREATED_DATE = MyBase.Columns("OOL_CREATED_DATE")
            Me.columnOOL_EXPIRY_DATE = MyBase.Columns("OOL_EXPIRY_DATE")
            Me.columnOOL_SERIAL = MyBase.Columns("OOL_SERIAL")
            Me.columnOOL_QA_STATE_ID = MyBase.Columns("OOL_QA_STATE_ID")
            Me.columnOOL_VALUE = MyBase.Columns("OOL_VALUE")
            Me.columnOOL_REFERENCE = MyBase.Columns("OOL_REFERENCE")
            Me.columnOOL_ENABLED = MyBase.Columns("OOL_ENABLED")
            Me.columnOOL_ROOT_ID = MyBase.Columns("OOL_ROOT_ID")
            Me.columnOOL_CREATED_BY = MyBase.Columns("OOL_CREATED_BY")
            Me.columnOOL_CREATED_ON = MyBase.Columns("OOL_CREATED_ON")
            Me.columnOOL_REFERENCE2 = MyBase.Columns("OOL_REFERENCE2")
            Me.columnOOL_NOTES = MyBase.Columns("OOL_NOTES")
            Me.columnOOL_REFERENCE3 = MyBase.Columns("OOL_REFERENCE3")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnOOL_ID = New Global.System.Data.DataColumn("OOL_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_ID)
            Me.columnOOL_OUTORDER_ID = New Global.System.Data.DataColumn("OOL_OUTORDER_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_OUTORDER_ID)
            Me.columnOOL_ITEM_ID = New Global.System.Data.DataColumn("OOL_ITEM_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_ITEM_ID)
            Me.columnMAI_SKU = New Global.System.Data.DataColumn("MAI_SKU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAI_SKU)
            Me.columnMAI_DESCRIPTION = New Global.System.Data.DataColumn("MAI_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAI_DESCRIPTION)
            Me.columnUOM_DESCRIPTION = New Global.System.Data.DataColumn("UOM_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUOM_DESCRIPTION)
            Me.columnOOL_UOM_ID = New Global.System.Data.DataColumn("OOL_UOM_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_UOM_ID)
            Me.columnOOL_PACKAGING = New Global.System.Data.DataColumn("OOL_PACKAGING", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_PACKAGING)
            Me.columnOOL_QTY = New Global.System.Data.DataColumn("OOL_QTY", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_QTY)
            Me.columnOOL_QTY_CS = New Global.System.Data.DataColumn("OOL_QTY_CS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_QTY_CS)
            Me.columnOOL_QTY_BOOKED = New Global.System.Data.DataColumn("OOL_QTY_BOOKED", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_QTY_BOOKED)
            Me.columnOOL_QTY_ALLOCATED = New Global.System.Data.DataColumn("OOL_QTY_ALLOCATED", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_QTY_ALLOCATED)
            Me.columnOOL_QTY_PICKED = New Global.System.Data.DataColumn("OOL_QTY_PICKED", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_QTY_PICKED)
            Me.columnOOL_QTY_PACKED = New Global.System.Data.DataColumn("OOL_QTY_PACKED", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_QTY_PACKED)
            Me.columnOOL_QTY_DELIVERY = New Global.System.Data.DataColumn("OOL_QTY_DELIVERY", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_QTY_DELIVERY)
            Me.columnOOL_QTY_DELIVERY_CS = New Global.System.Data.DataColumn("OOL_QTY_DELIVERY_CS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_QTY_DELIVERY_CS)
            Me.columnOOL_PRICE = New Global.System.Data.DataColumn("OOL_PRICE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_PRICE)
            Me.columnOOL_TAXES = New Global.System.Data.DataColumn("OOL_TAXES", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_TAXES)
            Me.columnOOL_PRICETAX = New Global.System.Data.DataColumn("OOL_PRICETAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_PRICETAX)
            Me.columnOOL_LOT = New Global.System.Data.DataColumn("OOL_LOT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_LOT)
            Me.columnOOL_CREATED_DATE = New Global.System.Data.DataColumn("OOL_CREATED_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_CREATED_DATE)
            Me.columnOOL_EXPIRY_DATE = New Global.System.Data.DataColumn("OOL_EXPIRY_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_EXPIRY_DATE)
            Me.columnOOL_SERIAL = New Global.System.Data.DataColumn("OOL_SERIAL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_SERIAL)
            Me.columnOOL_QA_STATE_ID = New Global.System.Data.DataColumn("OOL_QA_STATE_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_QA_STATE_ID)
            Me.columnOOL_VALUE = New Global.System.Data.DataColumn("OOL_VALUE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_VALUE)
            Me.columnOOL_REFERENCE = New Global.System.Data.DataColumn("OOL_REFERENCE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_REFERENCE)
            Me.columnOOL_ENABLED = New Global.System.Data.DataColumn("OOL_ENABLED", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_ENABLED)
            Me.columnOOL_ROOT_ID = New Global.System.Data.DataColumn("OOL_ROOT_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_ROOT_ID)
            Me.columnOOL_CREATED_BY = New Global.System.Data.DataColumn("OOL_CREATED_BY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_CREATED_BY)
            Me.columnOOL_CREATED_ON = New Global.System.Data.DataColumn("OOL_CREATED_ON", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_CREATED_ON)
            Me.columnOOL_REFERENCE2 = New Global.System.Data.DataColumn("OOL_REFERENCE2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_REFERENCE2)
            Me.columnOOL_NOTES = New Global.System.Data.DataColumn("OOL_NOTES", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_NOTES)
            Me.columnOOL_REFERENCE3 = New Global.System.Data.DataColumn("OOL_REFERENCE3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_REFERENCE3)
            Me.columnOOL_ID.AllowDBNull = false
            Me.columnOOL_OUTORDER_ID.AllowDBNull = false
            Me.columnOOL_ITEM_ID.AllowDBNull = false
            Me.columnMAI_SKU.AllowDBNull = false
            Me.columnMAI_SKU.MaxLength = 128
            Me.columnMAI_DESCRIPTION.AllowDBNull = false
            Me.columnMAI_DESCRIPTION.MaxLength = 512
            Me.columnUOM_DESCRIPTION.AllowDBNull = false
            Me.columnUOM_DESCRIPTION.MaxLength = 32
            Me.columnOOL_UOM_ID.AllowDBNull = false
            Me.columnOOL_PACKAGING.AllowDBNull = false
            Me.columnOOL_QTY.AllowDBNull = false
            Me.columnOOL_QTY_BOOKED.AllowDBNull = false
            Me.columnOOL_QTY_ALLOCATED.AllowDBNull = false
            Me.columnOOL_QTY_PICKED.AllowDBNull = false
            Me.columnOOL_QTY_PACKED.AllowDBNull = false
            Me.columnOOL_QTY_DELIVERY.AllowDBNull = false
            Me.columnOOL_LOT.MaxLength = 32
            Me.columnOOL_SERIAL.MaxLength = 32
            Me.columnOOL_REFERENCE.MaxLength = 32
            Me.columnOOL_ENABLED.AllowDBNull = false
            Me.columnOOL_ENABLED.MaxLength = 1
            Me.columnOOL_CREATED_BY.AllowDBNull = false
            Me.columnOOL_CREATED_BY.MaxLength = 32
            Me.columnOOL_CREATED_ON.AllowDBNull = false
            Me.columnOOL_REFERENCE2.MaxLength = 128
            Me.columnOOL_NOTES.MaxLength = 128
            Me.columnOOL_REFERENCE3.MaxLength = 128
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewVOB_OUTBOUND_ORDERLINES_VO1Row() As VOB_OUTBOUND_ORDERLINES_VO1Row
            Return CType(Me.NewRow,VOB_OUTBOUND_ORDERLINES_VO1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VOB_OUTBOUND_ORDERLINES_VO1Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VOB_OUTBOUND_ORDERLINES_VO1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.VOB_OUTBOUND_ORDERLINES_VO1RowChangedEvent) Is Nothing) Then
                RaiseEvent VOB_OUTBOUND_ORDERLINES_VO1RowChanged(Me, New VOB_OUTBOUND_ORDERLINES_VO1RowChangeEvent(CType(e.Row,VOB_OUTBOUND_ORDERLINES_VO1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.VOB_OUTBOUND_ORDERLINES_VO1RowChangingEvent) Is Nothing) Then
                RaiseEvent VOB_OUTBOUND_ORDERLINES_VO1RowChanging(Me, New VOB_OUTBOUND_ORDERLINES_VO1RowChangeEvent(CType(e.Row,VOB_OUTBOUND_ORDERLINES_VO1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.VOB_OUTBOUND_ORDERLINES_VO1RowDeletedEvent) Is Nothing) Then
                RaiseEvent VOB_OUTBOUND_ORDERLINES_VO1RowDeleted(Me, New VOB_OUTBOUND_ORDERLINES_VO1RowChangeEvent(CType(e.Row,VOB_OUTBOUND_ORDERLINES_VO1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.VOB_OUTBOUND_ORDERLINES_VO1RowDeletingEvent) Is Nothing) Then
                RaiseEvent VOB_OUTBOUND_ORDERLINES_VO1RowDeleting(Me, New VOB_OUTBOUND_ORDERLINES_VO1RowChangeEvent(CType(e.Row,VOB_OUTBOUND_ORDERLINES_VO1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveVOB_OUTBOUND_ORDERLINES_VO1Row(ByVal row As VOB_OUTBOUND_ORDERLINES_VO1Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet48 = New DataSet48()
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
            attribute2.FixedValue = "VOB_OUTBOUND_ORDERLINES_VO1DataTable"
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
    Partial Public Class VOB_OUTBOUND_ORDERLINES_VO1Row
        Inherits Global.System.Data.DataRow
        
        Private tableVOB_OUTBOUND_ORDERLINES_VO1 As VOB_OUTBOUND_ORDERLINES_VO1DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVOB_OUTBOUND_ORDERLINES_VO1 = CType(Me.Table,VOB_OUTBOUND_ORDERLINES_VO1DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_OUTORDER_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_OUTORDER_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_OUTORDER_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_ITEM_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_ITEM_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_ITEM_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MAI_SKU() As String
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.MAI_SKUColumn),String)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.MAI_SKUColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MAI_DESCRIPTION() As String
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.MAI_DESCRIPTIONColumn),String)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.MAI_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UOM_DESCRIPTION() As String
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.UOM_DESCRIPTIONColumn),String)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.UOM_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_UOM_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_UOM_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_UOM_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_PACKAGING() As Decimal
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_PACKAGINGColumn),Decimal)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_PACKAGINGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_QTY() As Decimal
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_QTYColumn),Decimal)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_QTYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_QTY_CS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_QTY_CSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_QTY_CS' in table 'VOB_OUTBOUND_ORDERLINES_VO1' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_QTY_CSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_QTY_BOOKED() As Decimal
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_QTY_BOOKEDColumn),Decimal)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_QTY_BOOKEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_QTY_ALLOCATED() As Decimal
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_QTY_ALLOCATEDColumn),Decimal)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_QTY_ALLOCATEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_QTY_PICKED() As Decimal
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_QTY_PICKEDColumn),Decimal)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_QTY_PICKEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_QTY_PACKED() As Decimal
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_QTY_PACKEDColumn),Decimal)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_QTY_PACKEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_QTY_DELIVERY() As Decimal
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_QTY_DELIVERYColumn),Decimal)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_QTY_DELIVERYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_QTY_DELIVERY_CS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_QTY_DELIVERY_CSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_QTY_DELIVERY_CS' in table 'VOB_OUTBOUND_ORDERLINES_V"& _ 
                            "O1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_QTY_DELIVERY_CSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_PRICE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_PRICEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_PRICE' in table 'VOB_OUTBOUND_ORDERLINES_VO1' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_PRICEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_TAXES() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_TAXESColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_TAXES' in table 'VOB_OUTBOUND_ORDERLINES_VO1' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_TAXESColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_PRICETAX() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_PRICETAXColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_PRICETAX' in table 'VOB_OUTBOUND_ORDERLINES_VO1' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_PRICETAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_LOT() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_LOTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_LOT' in table 'VOB_OUTBOUND_ORDERLINES_VO1' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_LOTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_CREATED_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_CREATED_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_CREATED_DATE' in table 'VOB_OUTBOUND_ORDERLINES_VO1"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_CREATED_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_EXPIRY_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_EXPIRY_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_EXPIRY_DATE' in table 'VOB_OUTBOUND_ORDERLINES_VO1' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_EXPIRY_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_SERIAL() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_SERIALColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_SERIAL' in table 'VOB_OUTBOUND_ORDERLINES_VO1' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_SERIALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_QA_STATE_ID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_QA_STATE_IDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_QA_STATE_ID' in table 'VOB_OUTBOUND_ORDERLINES_VO1' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_QA_STATE_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_VALUE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_VALUEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_VALUE' in table 'VOB_OUTBOUND_ORDERLINES_VO1' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_VALUEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_REFERENCE() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_REFERENCEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_REFERENCE' in table 'VOB_OUTBOUND_ORDERLINES_VO1' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_REFERENCEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_ENABLED() As String
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_ENABLEDColumn),String)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_ENABLEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_ROOT_ID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_ROOT_IDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_ROOT_ID' in table 'VOB_OUTBOUND_ORDERLINES_VO1' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_ROOT_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_CREATED_BY() As String
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_CREATED_BYColumn),String)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_CREATED_BYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_CREATED_ON() As Date
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_CREATED_ONColumn),Date)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_CREATED_ONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_REFERENCE2() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_REFERENCE2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_REFERENCE2' in table 'VOB_OUTBOUND_ORDERLINES_VO1' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_REFERENCE2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_NOTES() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_NOTESColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_NOTES' in table 'VOB_OUTBOUND_ORDERLINES_VO1' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_NOTESColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_REFERENCE3() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_REFERENCE3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_REFERENCE3' in table 'VOB_OUTBOUND_ORDERLINES_VO1' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_REFERENCE3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_QTY_CSNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_QTY_CSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_QTY_CSNull()
            Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_QTY_CSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_QTY_DELIVERY_CSNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_QTY_DELIVERY_CSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_QTY_DELIVERY_CSNull()
            Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_QTY_DELIVERY_CSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_PRICENull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_PRICEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_PRICENull()
            Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_PRICEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_TAXESNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_TAXESColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_TAXESNull()
            Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_TAXESColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_PRICETAXNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_PRICETAXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_PRICETAXNull()
            Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_PRICETAXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_LOTNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_LOTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_LOTNull()
            Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_LOTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_CREATED_DATENull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_CREATED_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_CREATED_DATENull()
            Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_CREATED_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_EXPIRY_DATENull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_EXPIRY_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_EXPIRY_DATENull()
            Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_EXPIRY_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_SERIALNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_SERIALColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_SERIALNull()
            Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_SERIALColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_QA_STATE_IDNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_QA_STATE_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_QA_STATE_IDNull()
            Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_QA_STATE_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_VALUENull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_VALUEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_VALUENull()
            Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_VALUEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_REFERENCENull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_REFERENCEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_REFERENCENull()
            Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_REFERENCEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_ROOT_IDNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_ROOT_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_ROOT_IDNull()
            Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_ROOT_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_REFERENCE2Null() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_REFERENCE2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_REFERENCE2Null()
            Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_REFERENCE2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_NOTESNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_NOTESColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_NOTESNull()
            Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_NOTESColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_REFERENCE3Null() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_REFERENCE3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_REFERENCE3Null()
            Me(Me.tableVOB_OUTBOUND_ORDERLINES_VO1.OOL_REFERENCE3Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class VOB_OUTBOUND_ORDERLINES_VO1RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As VOB_OUTBOUND_ORDERLINES_VO1Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As VOB_OUTBOUND_ORDERLINES_VO1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As VOB_OUTBOUND_ORDERLINES_VO1Row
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
