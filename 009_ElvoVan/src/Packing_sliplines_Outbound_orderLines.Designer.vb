Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("Packing_sliplines_Outbound_orderLines"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class Packing_sliplines_Outbound_orderLines
    Inherits Global.System.Data.DataSet
    
    Private tablePacking_sliplines_Outbound_orderLines As Packing_sliplines_Outbound_orderLinesDataTable
    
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
            If (Not (ds.Tables("Packing_sliplines_Outbound_orderLines")) Is Nothing) Then
                MyBase.Tables.Add(New Packing_sliplines_Outbound_orderLinesDataTable(ds.Tables("Packing_sliplines_Outbound_orderLines")))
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
    Public ReadOnly Property _Packing_sliplines_Outbound_orderLines() As Packing_sliplines_Outbound_orderLinesDataTable
        Get
            Return Me.tablePacking_sliplines_Outbound_orderLines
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
        Dim cln As Packing_sliplines_Outbound_orderLines = CType(MyBase.Clone,Packing_sliplines_Outbound_orderLines)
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
            If (Not (ds.Tables("Packing_sliplines_Outbound_orderLines")) Is Nothing) Then
                MyBase.Tables.Add(New Packing_sliplines_Outbound_orderLinesDataTable(ds.Tables("Packing_sliplines_Outbound_orderLines")))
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
        Me.tablePacking_sliplines_Outbound_orderLines = CType(MyBase.Tables("Packing_sliplines_Outbound_orderLines"),Packing_sliplines_Outbound_orderLinesDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePacking_sliplines_Outbound_orderLines) Is Nothing) Then
                Me.tablePacking_sliplines_Outbound_orderLines.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "Packing_sliplines_Outbound_orderLines"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/Packing_sliplines_Outbound_orderLines.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablePacking_sliplines_Outbound_orderLines = New Packing_sliplines_Outbound_orderLinesDataTable()
        MyBase.Tables.Add(Me.tablePacking_sliplines_Outbound_orderLines)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerialize_Packing_sliplines_Outbound_orderLines() As Boolean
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
        Dim ds As Packing_sliplines_Outbound_orderLines = New Packing_sliplines_Outbound_orderLines()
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
    Public Delegate Sub Packing_sliplines_Outbound_orderLinesRowChangeEventHandler(ByVal sender As Object, ByVal e As Packing_sliplines_Outbound_orderLinesRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Packing_sliplines_Outbound_orderLinesDataTable
        Inherits Global.System.Data.TypedTableBase(Of Packing_sliplines_Outbound_orderLinesRow)
        
        Private columnPSL_ID As Global.System.Data.DataColumn
        
        Private columnPSL_PACKINGSLIP_ID As Global.System.Data.DataColumn
        
        Private columnPSL_ITEM_ID As Global.System.Data.DataColumn
        
        Private columnPSL_ITEM_SKU As Global.System.Data.DataColumn
        
        Private columnPSL_ITEM_SKU2 As Global.System.Data.DataColumn
        
        Private columnPSL_ITEM_DESCRIPTION As Global.System.Data.DataColumn
        
        Private columnPSL_LOT As Global.System.Data.DataColumn
        
        Private columnPSL_EXPIRY_DATE As Global.System.Data.DataColumn
        
        Private columnPSL_SERIAL As Global.System.Data.DataColumn
        
        Private columnPSL_PRICETAX As Global.System.Data.DataColumn
        
        Private columnPSL_UOM_PR_NAME As Global.System.Data.DataColumn
        
        Private columnPSL_QTY_PR As Global.System.Data.DataColumn
        
        Private columnPSL_QTY_SC As Global.System.Data.DataColumn
        
        Private columnPSL_QST_ID As Global.System.Data.DataColumn
        
        Private columnPSL_QST_CODE As Global.System.Data.DataColumn
        
        Private columnPSL_QST_NAME As Global.System.Data.DataColumn
        
        Private columnITT_CODE As Global.System.Data.DataColumn
        
        Private columnITT_DESCRIPTION As Global.System.Data.DataColumn
        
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
        
        Private columnOOL_REFERENCE2 As Global.System.Data.DataColumn
        
        Private columnOOL_REFERENCE3 As Global.System.Data.DataColumn
        
        Private columnOOL_NOTES As Global.System.Data.DataColumn
        
        Private columnOOL_ENABLED As Global.System.Data.DataColumn
        
        Private columnOOL_ROOT_ID As Global.System.Data.DataColumn
        
        Private columnOOL_CREATED_BY As Global.System.Data.DataColumn
        
        Private columnOOL_CREATED_ON As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Packing_sliplines_Outbound_orderLines"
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
        Public ReadOnly Property PSL_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPSL_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PSL_PACKINGSLIP_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPSL_PACKINGSLIP_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PSL_ITEM_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPSL_ITEM_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PSL_ITEM_SKUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPSL_ITEM_SKU
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PSL_ITEM_SKU2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPSL_ITEM_SKU2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PSL_ITEM_DESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPSL_ITEM_DESCRIPTION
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
        Public ReadOnly Property PSL_PRICETAXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPSL_PRICETAX
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PSL_UOM_PR_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPSL_UOM_PR_NAME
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
        Public ReadOnly Property PSL_QST_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPSL_QST_ID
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
        Public ReadOnly Property PSL_QST_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPSL_QST_NAME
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
        Public ReadOnly Property ITT_DESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnITT_DESCRIPTION
            End Get
        End Property
        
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
        Public ReadOnly Property OOL_REFERENCE2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_REFERENCE2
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OOL_NOTESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOOL_NOTES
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Packing_sliplines_Outbound_orderLinesRow
            Get
                Return CType(Me.Rows(index),Packing_sliplines_Outbound_orderLinesRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Packing_sliplines_Outbound_orderLinesRowChanging As Packing_sliplines_Outbound_orderLinesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Packing_sliplines_Outbound_orderLinesRowChanged As Packing_sliplines_Outbound_orderLinesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Packing_sliplines_Outbound_orderLinesRowDeleting As Packing_sliplines_Outbound_orderLinesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Packing_sliplines_Outbound_orderLinesRowDeleted As Packing_sliplines_Outbound_orderLinesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddPacking_sliplines_Outbound_orderLinesRow(ByVal row As Packing_sliplines_Outbound_orderLinesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddPacking_sliplines_Outbound_orderLinesRow( _
                    ByVal PSL_ID As Long,  _
                    ByVal PSL_PACKINGSLIP_ID As Long,  _
                    ByVal PSL_ITEM_ID As Long,  _
                    ByVal PSL_ITEM_SKU As String,  _
                    ByVal PSL_ITEM_SKU2 As String,  _
                    ByVal PSL_ITEM_DESCRIPTION As String,  _
                    ByVal PSL_LOT As String,  _
                    ByVal PSL_EXPIRY_DATE As Date,  _
                    ByVal PSL_SERIAL As String,  _
                    ByVal PSL_PRICETAX As Decimal,  _
                    ByVal PSL_UOM_PR_NAME As String,  _
                    ByVal PSL_QTY_PR As Decimal,  _
                    ByVal PSL_QTY_SC As Decimal,  _
                    ByVal PSL_QST_ID As Long,  _
                    ByVal PSL_QST_CODE As String,  _
                    ByVal PSL_QST_NAME As String,  _
                    ByVal ITT_CODE As String,  _
                    ByVal ITT_DESCRIPTION As String,  _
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
                    ByVal OOL_REFERENCE2 As String,  _
                    ByVal OOL_REFERENCE3 As String,  _
                    ByVal OOL_NOTES As String,  _
                    ByVal OOL_ENABLED As String,  _
                    ByVal OOL_ROOT_ID As Long,  _
                    ByVal OOL_CREATED_BY As String,  _
                    ByVal OOL_CREATED_ON As Date) As Packing_sliplines_Outbound_orderLinesRow
            Dim rowPacking_sliplines_Outbound_orderLinesRow As Packing_sliplines_Outbound_orderLinesRow = CType(Me.NewRow,Packing_sliplines_Outbound_orderLinesRow)
            Dim columnValuesArray() As Object = New Object() {PSL_ID, PSL_PACKINGSLIP_ID, PSL_ITEM_ID, PSL_ITEM_SKU, PSL_ITEM_SKU2, PSL_ITEM_DESCRIPTION, PSL_LOT, PSL_EXPIRY_DATE, PSL_SERIAL, PSL_PRICETAX, PSL_UOM_PR_NAME, PSL_QTY_PR, PSL_QTY_SC, PSL_QST_ID, PSL_QST_CODE, PSL_QST_NAME, ITT_CODE, ITT_DESCRIPTION, OOL_ID, OOL_OUTORDER_ID, OOL_ITEM_ID, MAI_SKU, MAI_DESCRIPTION, UOM_DESCRIPTION, OOL_UOM_ID, OOL_PACKAGING, OOL_QTY, OOL_QTY_CS, OOL_QTY_BOOKED, OOL_QTY_ALLOCATED, OOL_QTY_PICKED, OOL_QTY_PACKED, OOL_QTY_DELIVERY, OOL_QTY_DELIVERY_CS, OOL_PRICE, OOL_TAXES, OOL_PRICETAX, OOL_LOT, OOL_CREATED_DATE, OOL_EXPIRY_DATE, OOL_SERIAL, OOL_QA_STATE_ID, OOL_VALUE, OOL_REFERENCE, OOL_REFERENCE2, OOL_REFERENCE3, OOL_NOTES, OOL_ENABLED, OOL_ROOT_ID, OOL_CREATED_BY, OOL_CREATED_ON}
            rowPacking_sliplines_Outbound_orderLinesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPacking_sliplines_Outbound_orderLinesRow)
            Return rowPacking_sliplines_Outbound_orderLinesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Packing_sliplines_Outbound_orderLinesDataTable = CType(MyBase.Clone,Packing_sliplines_Outbound_orderLinesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Packing_sliplines_Outbound_orderLinesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnPSL_ID = MyBase.Columns("PSL_ID")
            Me.columnPSL_PACKINGSLIP_ID = MyBase.Columns("PSL_PACKINGSLIP_ID")
            Me.columnPSL_ITEM_ID = MyBase.Columns("PSL_ITEM_ID")
            Me.columnPSL_ITEM_SKU = MyBase.Columns("PSL_ITEM_SKU")
            Me.columnPSL_ITEM_SKU2 = MyBase.Columns("PSL_ITEM_SKU2")
            Me.columnPSL_ITEM_DESCRIPTION = MyBase.Columns("PSL_ITEM_DESCRIPTION")
            Me.columnPSL_LOT = MyBase.Columns("PSL_LOT")
            Me.columnPSL_EXPIRY_DATE = MyBase.Columns("PSL_EXPIRY_DATE")
            Me.columnPSL_SERIAL = MyBase.Columns("PSL_SERIAL")
            Me.columnPSL_PRICETAX = MyBase.Columns("PSL_PRICETAX")
            Me.columnPSL_UOM_PR_NAME = MyBase.Columns("PSL_UOM_PR_NAME")
            Me.columnPSL_QTY_PR = MyBase.Columns("PSL_QTY_PR")
            Me.columnPSL_QTY_SC = MyBase.Columns("PSL_QTY_SC")
            Me.columnPSL_QST_ID = MyBase.Columns("PSL_QST_ID")
            Me.columnPSL_QST_CODE = MyBase.Columns("PSL_QST_CODE")
            Me.columnPSL_QST_NAME = MyBase.Columns("PSL_QST_NAME")
            Me.columnITT_CODE = MyBase.Columns("ITT_CODE")
            Me.columnITT_DESCRIPTION = MyBase.Columns("ITT_DESCRIPTION")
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
            Me.columnOOL_REFERENCE2 = MyBase.Columns("OOL_REFERENCE2")
            Me.columnOOL_REFERENCE3 = MyBase.Columns("OOL_REFERENCE3")
            Me.columnOOL_NOTES = MyBase.Columns("OOL_NOTES")
            Me.columnOOL_ENABLED = MyBase.Columns("OOL_ENABLED")
            Me.columnOOL_ROOT_ID = MyBase.Columns("OOL_ROOT_ID")
            Me.columnOOL_CREATED_BY = MyBase.Columns("OOL_CREATED_BY")
            Me.columnOOL_CREATED_ON = MyBase.Columns("OOL_CREATED_ON")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnPSL_ID = New Global.System.Data.DataColumn("PSL_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPSL_ID)
            Me.columnPSL_PACKINGSLIP_ID = New Global.System.Data.DataColumn("PSL_PACKINGSLIP_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPSL_PACKINGSLIP_ID)
            Me.columnPSL_ITEM_ID = New Global.System.Data.DataColumn("PSL_ITEM_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPSL_ITEM_ID)
            Me.columnPSL_ITEM_SKU = New Global.System.Data.DataColumn("PSL_ITEM_SKU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPSL_ITEM_SKU)
            Me.columnPSL_ITEM_SKU2 = New Global.System.Data.DataColumn("PSL_ITEM_SKU2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPSL_ITEM_SKU2)
            Me.columnPSL_ITEM_DESCRIPTION = New Global.System.Data.DataColumn("PSL_ITEM_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPSL_ITEM_DESCRIPTION)
            Me.columnPSL_LOT = New Global.System.Data.DataColumn("PSL_LOT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPSL_LOT)
            Me.columnPSL_EXPIRY_DATE = New Global.System.Data.DataColumn("PSL_EXPIRY_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPSL_EXPIRY_DATE)
            Me.columnPSL_SERIAL = New Global.System.Data.DataColumn("PSL_SERIAL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPSL_SERIAL)
            Me.columnPSL_PRICETAX = New Global.System.Data.DataColumn("PSL_PRICETAX", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPSL_PRICETAX)
            Me.columnPSL_UOM_PR_NAME = New Global.System.Data.DataColumn("PSL_UOM_PR_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPSL_UOM_PR_NAME)
            Me.columnPSL_QTY_PR = New Global.System.Data.DataColumn("PSL_QTY_PR", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPSL_QTY_PR)
            Me.columnPSL_QTY_SC = New Global.System.Data.DataColumn("PSL_QTY_SC", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPSL_QTY_SC)
            Me.columnPSL_QST_ID = New Global.System.Data.DataColumn("PSL_QST_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPSL_QST_ID)
            Me.columnPSL_QST_CODE = New Global.System.Data.DataColumn("PSL_QST_CODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPSL_QST_CODE)
            Me.columnPSL_QST_NAME = New Global.System.Data.DataColumn("PSL_QST_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPSL_QST_NAME)
            Me.columnITT_CODE = New Global.System.Data.DataColumn("ITT_CODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnITT_CODE)
            Me.columnITT_DESCRIPTION = New Global.System.Data.DataColumn("ITT_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnITT_DESCRIPTION)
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
            Me.columnOOL_REFERENCE2 = New Global.System.Data.DataColumn("OOL_REFERENCE2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_REFERENCE2)
            Me.columnOOL_REFERENCE3 = New Global.System.Data.DataColumn("OOL_REFERENCE3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_REFERENCE3)
            Me.columnOOL_NOTES = New Global.System.Data.DataColumn("OOL_NOTES", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_NOTES)
            Me.columnOOL_ENABLED = New Global.System.Data.DataColumn("OOL_ENABLED", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_ENABLED)
            Me.columnOOL_ROOT_ID = New Global.System.Data.DataColumn("OOL_ROOT_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_ROOT_ID)
            Me.columnOOL_CREATED_BY = New Global.System.Data.DataColumn("OOL_CREATED_BY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_CREATED_BY)
            Me.columnOOL_CREATED_ON = New Global.System.Data.DataColumn("OOL_CREATED_ON", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOOL_CREATED_ON)
            Me.columnPSL_ID.AllowDBNull = false
            Me.columnPSL_PACKINGSLIP_ID.AllowDBNull = false
            Me.columnPSL_ITEM_ID.AllowDBNull = false
            Me.columnPSL_ITEM_SKU.AllowDBNull = false
            Me.columnPSL_ITEM_SKU.MaxLength = 128
            Me.columnPSL_ITEM_SKU2.MaxLength = 128
            Me.columnPSL_ITEM_DESCRIPTION.AllowDBNull = false
            Me.columnPSL_ITEM_DESCRIPTION.MaxLength = 128
            Me.columnPSL_LOT.MaxLength = 128
            Me.columnPSL_SERIAL.MaxLength = 128
            Me.columnPSL_PRICETAX.AllowDBNull = false
            Me.columnPSL_UOM_PR_NAME.AllowDBNull = false
            Me.columnPSL_UOM_PR_NAME.MaxLength = 32
            Me.columnPSL_QTY_PR.AllowDBNull = false
            Me.columnPSL_QST_CODE.MaxLength = 32
            Me.columnPSL_QST_NAME.MaxLength = 32
            Me.columnITT_CODE.AllowDBNull = false
            Me.columnITT_CODE.MaxLength = 8
            Me.columnITT_DESCRIPTION.AllowDBNull = false
            Me.columnITT_DESCRIPTION.MaxLength = 128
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
            Me.columnOOL_REFERENCE2.MaxLength = 32
            Me.columnOOL_REFERENCE3.MaxLength = 32
            Me.columnOOL_NOTES.MaxLength = 32
            Me.columnOOL_ENABLED.AllowDBNull = false
            Me.columnOOL_ENABLED.MaxLength = 1
            Me.columnOOL_CREATED_BY.AllowDBNull = false
            Me.columnOOL_CREATED_BY.MaxLength = 32
            Me.columnOOL_CREATED_ON.AllowDBNull = false
            Me.ExtendedProperties.Add("Generator_TablePropName", "_Packing_sliplines_Outbound_orderLines")
            Me.ExtendedProperties.Add("Generator_UserTableName", "Packing_sliplines_Outbound_orderLines")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewPacking_sliplines_Outbound_orderLinesRow() As Packing_sliplines_Outbound_orderLinesRow
            Return CType(Me.NewRow,Packing_sliplines_Outbound_orderLinesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Packing_sliplines_Outbound_orderLinesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Packing_sliplines_Outbound_orderLinesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Packing_sliplines_Outbound_orderLinesRowChangedEvent) Is Nothing) Then
                RaiseEvent Packing_sliplines_Outbound_orderLinesRowChanged(Me, New Packing_sliplines_Outbound_orderLinesRowChangeEvent(CType(e.Row,Packing_sliplines_Outbound_orderLinesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Packing_sliplines_Outbound_orderLinesRowChangingEvent) Is Nothing) Then
                RaiseEvent Packing_sliplines_Outbound_orderLinesRowChanging(Me, New Packing_sliplines_Outbound_orderLinesRowChangeEvent(CType(e.Row,Packing_sliplines_Outbound_orderLinesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Packing_sliplines_Outbound_orderLinesRowDeletedEvent) Is Nothing) Then
                RaiseEvent Packing_sliplines_Outbound_orderLinesRowDeleted(Me, New Packing_sliplines_Outbound_orderLinesRowChangeEvent(CType(e.Row,Packing_sliplines_Outbound_orderLinesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Packing_sliplines_Outbound_orderLinesRowDeletingEvent) Is Nothing) Then
                RaiseEvent Packing_sliplines_Outbound_orderLinesRowDeleting(Me, New Packing_sliplines_Outbound_orderLinesRowChangeEvent(CType(e.Row,Packing_sliplines_Outbound_orderLinesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemovePacking_sliplines_Outbound_orderLinesRow(ByVal row As Packing_sliplines_Outbound_orderLinesRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As Packing_sliplines_Outbound_orderLines = New Packing_sliplines_Outbound_orderLines()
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
            attribute2.FixedValue = "Packing_sliplines_Outbound_orderLinesDataTable"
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
    Partial Public Class Packing_sliplines_Outbound_orderLinesRow
        Inherits Global.System.Data.DataRow
        
        Private tablePacking_sliplines_Outbound_orderLines As Packing_sliplines_Outbound_orderLinesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePacking_sliplines_Outbound_orderLines = CType(Me.Table,Packing_sliplines_Outbound_orderLinesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PSL_ID() As Long
            Get
                Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_IDColumn),Long)
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PSL_PACKINGSLIP_ID() As Long
            Get
                Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_PACKINGSLIP_IDColumn),Long)
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_PACKINGSLIP_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PSL_ITEM_ID() As Long
            Get
                Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_ITEM_IDColumn),Long)
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_ITEM_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PSL_ITEM_SKU() As String
            Get
                Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_ITEM_SKUColumn),String)
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_ITEM_SKUColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PSL_ITEM_SKU2() As String
            Get
                Try 
                    Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_ITEM_SKU2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PSL_ITEM_SKU2' in table 'Packing_sliplines_Outbound_orderLin"& _ 
                            "es' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_ITEM_SKU2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PSL_ITEM_DESCRIPTION() As String
            Get
                Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_ITEM_DESCRIPTIONColumn),String)
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_ITEM_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PSL_LOT() As String
            Get
                Try 
                    Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_LOTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PSL_LOT' in table 'Packing_sliplines_Outbound_orderLines' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_LOTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PSL_EXPIRY_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_EXPIRY_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PSL_EXPIRY_DATE' in table 'Packing_sliplines_Outbound_orderL"& _ 
                            "ines' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_EXPIRY_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PSL_SERIAL() As String
            Get
                Try 
                    Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_SERIALColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PSL_SERIAL' in table 'Packing_sliplines_Outbound_orderLines'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_SERIALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PSL_PRICETAX() As Decimal
            Get
                Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_PRICETAXColumn),Decimal)
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_PRICETAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PSL_UOM_PR_NAME() As String
            Get
                Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_UOM_PR_NAMEColumn),String)
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_UOM_PR_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PSL_QTY_PR() As Decimal
            Get
                Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_QTY_PRColumn),Decimal)
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_QTY_PRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PSL_QTY_SC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_QTY_SCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PSL_QTY_SC' in table 'Packing_sliplines_Outbound_orderLines'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_QTY_SCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PSL_QST_ID() As Long
            Get
                Try 
                    Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_QST_IDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PSL_QST_ID' in table 'Packing_sliplines_Outbound_orderLines'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_QST_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PSL_QST_CODE() As String
            Get
                Try 
                    Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_QST_CODEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PSL_QST_CODE' in table 'Packing_sliplines_Outbound_orderLine"& _ 
                            "s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_QST_CODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PSL_QST_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_QST_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PSL_QST_NAME' in table 'Packing_sliplines_Outbound_orderLine"& _ 
                            "s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_QST_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ITT_CODE() As String
            Get
                Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.ITT_CODEColumn),String)
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.ITT_CODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ITT_DESCRIPTION() As String
            Get
                Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.ITT_DESCRIPTIONColumn),String)
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.ITT_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_ID() As Long
            Get
                Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_IDColumn),Long)
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_OUTORDER_ID() As Long
            Get
                Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_OUTORDER_IDColumn),Long)
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_OUTORDER_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_ITEM_ID() As Long
            Get
                Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_ITEM_IDColumn),Long)
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_ITEM_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MAI_SKU() As String
            Get
                Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.MAI_SKUColumn),String)
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.MAI_SKUColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MAI_DESCRIPTION() As String
            Get
                Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.MAI_DESCRIPTIONColumn),String)
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.MAI_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UOM_DESCRIPTION() As String
            Get
                Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.UOM_DESCRIPTIONColumn),String)
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.UOM_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_UOM_ID() As Long
            Get
                Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_UOM_IDColumn),Long)
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_UOM_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_PACKAGING() As Decimal
            Get
                Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_PACKAGINGColumn),Decimal)
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_PACKAGINGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_QTY() As Decimal
            Get
                Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_QTYColumn),Decimal)
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_QTYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_QTY_CS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_QTY_CSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_QTY_CS' in table 'Packing_sliplines_Outbound_orderLines'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_QTY_CSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_QTY_BOOKED() As Decimal
            Get
                Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_QTY_BOOKEDColumn),Decimal)
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_QTY_BOOKEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_QTY_ALLOCATED() As Decimal
            Get
                Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_QTY_ALLOCATEDColumn),Decimal)
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_QTY_ALLOCATEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_QTY_PICKED() As Decimal
            Get
                Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_QTY_PICKEDColumn),Decimal)
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_QTY_PICKEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_QTY_PACKED() As Decimal
            Get
                Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_QTY_PACKEDColumn),Decimal)
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_QTY_PACKEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_QTY_DELIVERY() As Decimal
            Get
                Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_QTY_DELIVERYColumn),Decimal)
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_QTY_DELIVERYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_QTY_DELIVERY_CS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_QTY_DELIVERY_CSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_QTY_DELIVERY_CS' in table 'Packing_sliplines_Outbound_ord"& _ 
                            "erLines' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_QTY_DELIVERY_CSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_PRICE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_PRICEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_PRICE' in table 'Packing_sliplines_Outbound_orderLines' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_PRICEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_TAXES() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_TAXESColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_TAXES' in table 'Packing_sliplines_Outbound_orderLines' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_TAXESColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_PRICETAX() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_PRICETAXColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_PRICETAX' in table 'Packing_sliplines_Outbound_orderLines"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_PRICETAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_LOT() As String
            Get
                Try 
                    Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_LOTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_LOT' in table 'Packing_sliplines_Outbound_orderLines' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_LOTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_CREATED_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_CREATED_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_CREATED_DATE' in table 'Packing_sliplines_Outbound_orderL"& _ 
                            "ines' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_CREATED_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_EXPIRY_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_EXPIRY_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_EXPIRY_DATE' in table 'Packing_sliplines_Outbound_orderLi"& _ 
                            "nes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_EXPIRY_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_SERIAL() As String
            Get
                Try 
                    Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_SERIALColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_SERIAL' in table 'Packing_sliplines_Outbound_orderLines'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_SERIALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_QA_STATE_ID() As Long
            Get
                Try 
                    Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_QA_STATE_IDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_QA_STATE_ID' in table 'Packing_sliplines_Outbound_orderLi"& _ 
                            "nes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_QA_STATE_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_VALUE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_VALUEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_VALUE' in table 'Packing_sliplines_Outbound_orderLines' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_VALUEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_REFERENCE() As String
            Get
                Try 
                    Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_REFERENCEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_REFERENCE' in table 'Packing_sliplines_Outbound_orderLine"& _ 
                            "s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_REFERENCEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_REFERENCE2() As String
            Get
                Try 
                    Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_REFERENCE2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_REFERENCE2' in table 'Packing_sliplines_Outbound_orderLin"& _ 
                            "es' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_REFERENCE2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_REFERENCE3() As String
            Get
                Try 
                    Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_REFERENCE3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_REFERENCE3' in table 'Packing_sliplines_Outbound_orderLin"& _ 
                            "es' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_REFERENCE3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_NOTES() As String
            Get
                Try 
                    Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_NOTESColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_NOTES' in table 'Packing_sliplines_Outbound_orderLines' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_NOTESColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_ENABLED() As String
            Get
                Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_ENABLEDColumn),String)
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_ENABLEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_ROOT_ID() As Long
            Get
                Try 
                    Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_ROOT_IDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OOL_ROOT_ID' in table 'Packing_sliplines_Outbound_orderLines"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_ROOT_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_CREATED_BY() As String
            Get
                Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_CREATED_BYColumn),String)
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_CREATED_BYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OOL_CREATED_ON() As Date
            Get
                Return CType(Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_CREATED_ONColumn),Date)
            End Get
            Set
                Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_CREATED_ONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPSL_ITEM_SKU2Null() As Boolean
            Return Me.IsNull(Me.tablePacking_sliplines_Outbound_orderLines.PSL_ITEM_SKU2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPSL_ITEM_SKU2Null()
            Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_ITEM_SKU2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPSL_LOTNull() As Boolean
            Return Me.IsNull(Me.tablePacking_sliplines_Outbound_orderLines.PSL_LOTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPSL_LOTNull()
            Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_LOTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPSL_EXPIRY_DATENull() As Boolean
            Return Me.IsNull(Me.tablePacking_sliplines_Outbound_orderLines.PSL_EXPIRY_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPSL_EXPIRY_DATENull()
            Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_EXPIRY_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPSL_SERIALNull() As Boolean
            Return Me.IsNull(Me.tablePacking_sliplines_Outbound_orderLines.PSL_SERIALColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPSL_SERIALNull()
            Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_SERIALColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPSL_QTY_SCNull() As Boolean
            Return Me.IsNull(Me.tablePacking_sliplines_Outbound_orderLines.PSL_QTY_SCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPSL_QTY_SCNull()
            Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_QTY_SCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPSL_QST_IDNull() As Boolean
            Return Me.IsNull(Me.tablePacking_sliplines_Outbound_orderLines.PSL_QST_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPSL_QST_IDNull()
            Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_QST_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPSL_QST_CODENull() As Boolean
            Return Me.IsNull(Me.tablePacking_sliplines_Outbound_orderLines.PSL_QST_CODEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPSL_QST_CODENull()
            Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_QST_CODEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPSL_QST_NAMENull() As Boolean
            Return Me.IsNull(Me.tablePacking_sliplines_Outbound_orderLines.PSL_QST_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPSL_QST_NAMENull()
            Me(Me.tablePacking_sliplines_Outbound_orderLines.PSL_QST_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_QTY_CSNull() As Boolean
            Return Me.IsNull(Me.tablePacking_sliplines_Outbound_orderLines.OOL_QTY_CSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_QTY_CSNull()
            Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_QTY_CSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_QTY_DELIVERY_CSNull() As Boolean
            Return Me.IsNull(Me.tablePacking_sliplines_Outbound_orderLines.OOL_QTY_DELIVERY_CSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_QTY_DELIVERY_CSNull()
            Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_QTY_DELIVERY_CSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_PRICENull() As Boolean
            Return Me.IsNull(Me.tablePacking_sliplines_Outbound_orderLines.OOL_PRICEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_PRICENull()
            Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_PRICEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_TAXESNull() As Boolean
            Return Me.IsNull(Me.tablePacking_sliplines_Outbound_orderLines.OOL_TAXESColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_TAXESNull()
            Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_TAXESColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_PRICETAXNull() As Boolean
            Return Me.IsNull(Me.tablePacking_sliplines_Outbound_orderLines.OOL_PRICETAXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_PRICETAXNull()
            Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_PRICETAXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_LOTNull() As Boolean
            Return Me.IsNull(Me.tablePacking_sliplines_Outbound_orderLines.OOL_LOTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_LOTNull()
            Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_LOTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_CREATED_DATENull() As Boolean
            Return Me.IsNull(Me.tablePacking_sliplines_Outbound_orderLines.OOL_CREATED_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_CREATED_DATENull()
            Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_CREATED_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_EXPIRY_DATENull() As Boolean
            Return Me.IsNull(Me.tablePacking_sliplines_Outbound_orderLines.OOL_EXPIRY_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_EXPIRY_DATENull()
            Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_EXPIRY_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_SERIALNull() As Boolean
            Return Me.IsNull(Me.tablePacking_sliplines_Outbound_orderLines.OOL_SERIALColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_SERIALNull()
            Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_SERIALColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_QA_STATE_IDNull() As Boolean
            Return Me.IsNull(Me.tablePacking_sliplines_Outbound_orderLines.OOL_QA_STATE_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_QA_STATE_IDNull()
            Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_QA_STATE_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_VALUENull() As Boolean
            Return Me.IsNull(Me.tablePacking_sliplines_Outbound_orderLines.OOL_VALUEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_VALUENull()
            Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_VALUEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_REFERENCENull() As Boolean
            Return Me.IsNull(Me.tablePacking_sliplines_Outbound_orderLines.OOL_REFERENCEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_REFERENCENull()
            Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_REFERENCEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_REFERENCE2Null() As Boolean
            Return Me.IsNull(Me.tablePacking_sliplines_Outbound_orderLines.OOL_REFERENCE2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_REFERENCE2Null()
            Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_REFERENCE2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_REFERENCE3Null() As Boolean
            Return Me.IsNull(Me.tablePacking_sliplines_Outbound_orderLines.OOL_REFERENCE3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_REFERENCE3Null()
            Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_REFERENCE3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_NOTESNull() As Boolean
            Return Me.IsNull(Me.tablePacking_sliplines_Outbound_orderLines.OOL_NOTESColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_NOTESNull()
            Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_NOTESColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOOL_ROOT_IDNull() As Boolean
            Return Me.IsNull(Me.tablePacking_sliplines_Outbound_orderLines.OOL_ROOT_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOOL_ROOT_IDNull()
            Me(Me.tablePacking_sliplines_Outbound_orderLines.OOL_ROOT_IDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class Packing_sliplines_Outbound_orderLinesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Packing_sliplines_Outbound_orderLinesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As Packing_sliplines_Outbound_orderLinesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As Packing_sliplines_Outbound_orderLinesRow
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
