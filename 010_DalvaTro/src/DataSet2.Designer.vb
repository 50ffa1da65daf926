Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet2"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class DataSet2
    Inherits Global.System.Data.DataSet
    
    Private tableVIN_LPN_MATERIAL_TRANSACT_VO2 As VIN_LPN_MATERIAL_TRANSACT_VO2DataTable

    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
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
            If (Not (ds.Tables("VIN_LPN_MATERIAL_TRANSACT_VO2")) Is Nothing) Then
                MyBase.Tables.Add(New VIN_LPN_MATERIAL_TRANSACT_VO2DataTable(ds.Tables("VIN_LPN_MATERIAL_TRANSACT_VO2")))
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

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
     Global.System.ComponentModel.Browsable(false),
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
    Public ReadOnly Property VIN_LPN_MATERIAL_TRANSACT_VO2() As VIN_LPN_MATERIAL_TRANSACT_VO2DataTable
        Get
            Return Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
    Global.System.ComponentModel.BrowsableAttribute(true),
    Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
    Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataSet2 = CType(MyBase.Clone,DataSet2)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("VIN_LPN_MATERIAL_TRANSACT_VO2")) Is Nothing) Then
                MyBase.Tables.Add(New VIN_LPN_MATERIAL_TRANSACT_VO2DataTable(ds.Tables("VIN_LPN_MATERIAL_TRANSACT_VO2")))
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

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2 = CType(MyBase.Tables("VIN_LPN_MATERIAL_TRANSACT_VO2"),VIN_LPN_MATERIAL_TRANSACT_VO2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2) Is Nothing) Then
                Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.InitVars
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Private Sub InitClass()
        Me.DataSetName = "DataSet2"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSet2.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2 = New VIN_LPN_MATERIAL_TRANSACT_VO2DataTable()
        MyBase.Tables.Add(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Private Function ShouldSerializeVIN_LPN_MATERIAL_TRANSACT_VO2() As Boolean
        Return false
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DataSet2 = New DataSet2()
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

                        Do While ((s1.Position <> s1.Length) _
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

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Public Delegate Sub VIN_LPN_MATERIAL_TRANSACT_VO2RowChangeEventHandler(ByVal sender As Object, ByVal e As VIN_LPN_MATERIAL_TRANSACT_VO2RowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>
    Public Class VIN_LPN_MATERIAL_TRANSACT_VO2DataTable
        Inherits Global.System.Data.TypedTableBase(Of VIN_LPN_MATERIAL_TRANSACT_VO2Row)

        Private columnTRL_ID As Global.System.Data.DataColumn

        Private columnTRL_OWNER_ID As Global.System.Data.DataColumn

        Private columnTRL_DEPOT_ID As Global.System.Data.DataColumn

        Private columnLPN_CODE As Global.System.Data.DataColumn

        Private columnTRL_DATE_TRACKING As Global.System.Data.DataColumn

        Private columnMAI_SKU As Global.System.Data.DataColumn

        Private columnMAI_DESCRIPTION As Global.System.Data.DataColumn

        Private columnLPI_LOT As Global.System.Data.DataColumn

        Private columnLPI_SERIAL As Global.System.Data.DataColumn

        Private columnTRL_QTY As Global.System.Data.DataColumn

        Private columnUOM_DESCRIPTION As Global.System.Data.DataColumn

        Private columnTRL_REASON As Global.System.Data.DataColumn

        Private columnTRL_DOCUMENT As Global.System.Data.DataColumn

        Private columnTRL_TASK As Global.System.Data.DataColumn

        Private columnSRC_LPN_CODE As Global.System.Data.DataColumn

        Private columnSRC_LOCATION As Global.System.Data.DataColumn

        Private columnDST_LPN_CODE As Global.System.Data.DataColumn

        Private columnDST_LOCATION As Global.System.Data.DataColumn

        Private columnRSN_NAME As Global.System.Data.DataColumn

        Private columnTRL_QUALITY_STATE_ID As Global.System.Data.DataColumn

        Private columnTRL_QUALITY_STATE_NAME As Global.System.Data.DataColumn

        Private columnTRL_NOTES As Global.System.Data.DataColumn

        Private columnTRL_CREATED_BY As Global.System.Data.DataColumn

        Private columnTRL_CREATED_ON As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Sub New()
            MyBase.New()
            Me.TableName = "VIN_LPN_MATERIAL_TRANSACT_VO2"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public ReadOnly Property TRL_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTRL_ID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public ReadOnly Property TRL_OWNER_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTRL_OWNER_ID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public ReadOnly Property TRL_DEPOT_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTRL_DEPOT_ID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public ReadOnly Property LPN_CODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLPN_CODE
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public ReadOnly Property TRL_DATE_TRACKINGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTRL_DATE_TRACKING
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public ReadOnly Property MAI_SKUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMAI_SKU
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public ReadOnly Property MAI_DESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMAI_DESCRIPTION
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public ReadOnly Property LPI_LOTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLPI_LOT
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public ReadOnly Property LPI_SERIALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLPI_SERIAL
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public ReadOnly Property TRL_QTYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTRL_QTY
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public ReadOnly Property UOM_DESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUOM_DESCRIPTION
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public ReadOnly Property TRL_REASONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTRL_REASON
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public ReadOnly Property TRL_DOCUMENTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTRL_DOCUMENT
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public ReadOnly Property TRL_TASKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTRL_TASK
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public ReadOnly Property SRC_LPN_CODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSRC_LPN_CODE
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public ReadOnly Property SRC_LOCATIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSRC_LOCATION
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public ReadOnly Property DST_LPN_CODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDST_LPN_CODE
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public ReadOnly Property DST_LOCATIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDST_LOCATION
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public ReadOnly Property RSN_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRSN_NAME
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public ReadOnly Property TRL_QUALITY_STATE_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTRL_QUALITY_STATE_ID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public ReadOnly Property TRL_QUALITY_STATE_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTRL_QUALITY_STATE_NAME
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public ReadOnly Property TRL_NOTESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTRL_NOTES
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public ReadOnly Property TRL_CREATED_BYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTRL_CREATED_BY
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public ReadOnly Property TRL_CREATED_ONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTRL_CREATED_ON
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
         Global.System.ComponentModel.Browsable(false)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Default ReadOnly Property Item(ByVal index As Integer) As VIN_LPN_MATERIAL_TRANSACT_VO2Row
            Get
                Return CType(Me.Rows(index),VIN_LPN_MATERIAL_TRANSACT_VO2Row)
            End Get
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Event VIN_LPN_MATERIAL_TRANSACT_VO2RowChanging As VIN_LPN_MATERIAL_TRANSACT_VO2RowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Event VIN_LPN_MATERIAL_TRANSACT_VO2RowChanged As VIN_LPN_MATERIAL_TRANSACT_VO2RowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Event VIN_LPN_MATERIAL_TRANSACT_VO2RowDeleting As VIN_LPN_MATERIAL_TRANSACT_VO2RowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Event VIN_LPN_MATERIAL_TRANSACT_VO2RowDeleted As VIN_LPN_MATERIAL_TRANSACT_VO2RowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Overloads Sub AddVIN_LPN_MATERIAL_TRANSACT_VO2Row(ByVal row As VIN_LPN_MATERIAL_TRANSACT_VO2Row)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Overloads Function AddVIN_LPN_MATERIAL_TRANSACT_VO2Row(
                    ByVal TRL_ID As Long,
                    ByVal TRL_OWNER_ID As Long,
                    ByVal TRL_DEPOT_ID As Long,
                    ByVal LPN_CODE As String,
                    ByVal TRL_DATE_TRACKING As Date,
                    ByVal MAI_SKU As String,
                    ByVal MAI_DESCRIPTION As String,
                    ByVal LPI_LOT As String,
                    ByVal LPI_SERIAL As String,
                    ByVal TRL_QTY As Decimal,
                    ByVal UOM_DESCRIPTION As String,
                    ByVal TRL_REASON As String,
                    ByVal TRL_DOCUMENT As String,
                    ByVal TRL_TASK As String,
                    ByVal SRC_LPN_CODE As String,
                    ByVal SRC_LOCATION As String,
                    ByVal DST_LPN_CODE As String,
                    ByVal DST_LOCATION As String,
                    ByVal RSN_NAME As String,
                    ByVal TRL_QUALITY_STATE_ID As Long,
                    ByVal TRL_QUALITY_STATE_NAME As String,
                    ByVal TRL_NOTES As String,
                    ByVal TRL_CREATED_BY As String,
                    ByVal TRL_CREATED_ON As Date
        ) As VIN_LPN_MATERIAL_TRANSACT_VO2Row

            Dim rowVIN_LPN_MATERIAL_TRANSACT_VO2Row As VIN_LPN_MATERIAL_TRANSACT_VO2Row = CType(Me.NewRow,VIN_LPN_MATERIAL_TRANSACT_VO2Row)
            Dim columnValuesArray() As Object = New Object() {TRL_ID, TRL_OWNER_ID, TRL_DEPOT_ID, LPN_CODE, TRL_DATE_TRACKING, MAI_SKU, MAI_DESCRIPTION, LPI_LOT, LPI_SERIAL, TRL_QTY, UOM_DESCRIPTION, TRL_REASON, TRL_DOCUMENT, TRL_TASK, SRC_LPN_CODE, SRC_LOCATION, DST_LPN_CODE, DST_LOCATION, RSN_NAME, TRL_QUALITY_STATE_ID, TRL_QUALITY_STATE_NAME, TRL_NOTES, TRL_CREATED_BY, TRL_CREATED_ON}
            rowVIN_LPN_MATERIAL_TRANSACT_VO2Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowVIN_LPN_MATERIAL_TRANSACT_VO2Row)
            Return rowVIN_LPN_MATERIAL_TRANSACT_VO2Row
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VIN_LPN_MATERIAL_TRANSACT_VO2DataTable = CType(MyBase.Clone,VIN_LPN_MATERIAL_TRANSACT_VO2DataTable)
            cln.InitVars
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VIN_LPN_MATERIAL_TRANSACT_VO2DataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Friend Sub InitVars()
            Me.columnTRL_ID = MyBase.Columns("TRL_ID")
            Me.columnTRL_OWNER_ID = MyBase.Columns("TRL_OWNER_ID")
            Me.columnTRL_DEPOT_ID = MyBase.Columns("TRL_DEPOT_ID")
            Me.columnLPN_CODE = MyBase.Columns("LPN_CODE")
            Me.columnTRL_DATE_TRACKING = MyBase.Columns("TRL_DATE_TRACKING")
            Me.columnMAI_SKU = MyBase.Columns("MAI_SKU")
            Me.columnMAI_DESCRIPTION = MyBase.Columns("MAI_DESCRIPTION")
            Me.columnLPI_LOT = MyBase.Columns("LPI_LOT")
            Me.columnLPI_SERIAL = MyBase.Columns("LPI_SERIAL")
            Me.columnTRL_QTY = MyBase.Columns("TRL_QTY")
            Me.columnUOM_DESCRIPTION = MyBase.Columns("UOM_DESCRIPTION")
            Me.columnTRL_REASON = MyBase.Columns("TRL_REASON")
            Me.columnTRL_DOCUMENT = MyBase.Columns("TRL_DOCUMENT")
            Me.columnTRL_TASK = MyBase.Columns("TRL_TASK")
            Me.columnSRC_LPN_CODE = MyBase.Columns("SRC_LPN_CODE")
            Me.columnSRC_LOCATION = MyBase.Columns("SRC_LOCATION")
            Me.columnDST_LPN_CODE = MyBase.Columns("DST_LPN_CODE")
            Me.columnDST_LOCATION = MyBase.Columns("DST_LOCATION")
            Me.columnRSN_NAME = MyBase.Columns("RSN_NAME")
            Me.columnTRL_QUALITY_STATE_ID = MyBase.Columns("TRL_QUALITY_STATE_ID")
            Me.columnTRL_QUALITY_STATE_NAME = MyBase.Columns("TRL_QUALITY_STATE_NAME")
            Me.columnTRL_NOTES = MyBase.Columns("TRL_NOTES")
            Me.columnTRL_CREATED_BY = MyBase.Columns("TRL_CREATED_BY")
            Me.columnTRL_CREATED_ON = MyBase.Columns("TRL_CREATED_ON")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Private Sub InitClass()
            Me.columnTRL_ID = New Global.System.Data.DataColumn("TRL_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTRL_ID)
            Me.columnTRL_OWNER_ID = New Global.System.Data.DataColumn("TRL_OWNER_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTRL_OWNER_ID)
            Me.columnTRL_DEPOT_ID = New Global.System.Data.DataColumn("TRL_DEPOT_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTRL_DEPOT_ID)
            Me.columnLPN_CODE = New Global.System.Data.DataColumn("LPN_CODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLPN_CODE)
            Me.columnTRL_DATE_TRACKING = New Global.System.Data.DataColumn("TRL_DATE_TRACKING", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTRL_DATE_TRACKING)
            Me.columnMAI_SKU = New Global.System.Data.DataColumn("MAI_SKU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAI_SKU)
            Me.columnMAI_DESCRIPTION = New Global.System.Data.DataColumn("MAI_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAI_DESCRIPTION)
            Me.columnLPI_LOT = New Global.System.Data.DataColumn("LPI_LOT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLPI_LOT)
            Me.columnLPI_SERIAL = New Global.System.Data.DataColumn("LPI_SERIAL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLPI_SERIAL)
            Me.columnTRL_QTY = New Global.System.Data.DataColumn("TRL_QTY", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTRL_QTY)
            Me.columnUOM_DESCRIPTION = New Global.System.Data.DataColumn("UOM_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUOM_DESCRIPTION)
            Me.columnTRL_REASON = New Global.System.Data.DataColumn("TRL_REASON", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTRL_REASON)
            Me.columnTRL_DOCUMENT = New Global.System.Data.DataColumn("TRL_DOCUMENT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTRL_DOCUMENT)
            Me.columnTRL_TASK = New Global.System.Data.DataColumn("TRL_TASK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTRL_TASK)
            Me.columnSRC_LPN_CODE = New Global.System.Data.DataColumn("SRC_LPN_CODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSRC_LPN_CODE)
            Me.columnSRC_LOCATION = New Global.System.Data.DataColumn("SRC_LOCATION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSRC_LOCATION)
            Me.columnDST_LPN_CODE = New Global.System.Data.DataColumn("DST_LPN_CODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDST_LPN_CODE)
            Me.columnDST_LOCATION = New Global.System.Data.DataColumn("DST_LOCATION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDST_LOCATION)
            Me.columnRSN_NAME = New Global.System.Data.DataColumn("RSN_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRSN_NAME)
            Me.columnTRL_QUALITY_STATE_ID = New Global.System.Data.DataColumn("TRL_QUALITY_STATE_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTRL_QUALITY_STATE_ID)
            Me.columnTRL_QUALITY_STATE_NAME = New Global.System.Data.DataColumn("TRL_QUALITY_STATE_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTRL_QUALITY_STATE_NAME)
            Me.columnTRL_NOTES = New Global.System.Data.DataColumn("TRL_NOTES", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTRL_NOTES)
            Me.columnTRL_CREATED_BY = New Global.System.Data.DataColumn("TRL_CREATED_BY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTRL_CREATED_BY)
            Me.columnTRL_CREATED_ON = New Global.System.Data.DataColumn("TRL_CREATED_ON", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTRL_CREATED_ON)
            Me.columnTRL_ID.AllowDBNull = false
            Me.columnTRL_OWNER_ID.AllowDBNull = false
            Me.columnTRL_DEPOT_ID.AllowDBNull = false
            Me.columnLPN_CODE.AllowDBNull = false
            Me.columnLPN_CODE.MaxLength = 32
            Me.columnTRL_DATE_TRACKING.AllowDBNull = false
            Me.columnMAI_SKU.MaxLength = 128
            Me.columnMAI_DESCRIPTION.MaxLength = 512
            Me.columnLPI_LOT.MaxLength = 32
            Me.columnLPI_SERIAL.MaxLength = 64
            Me.columnTRL_QTY.AllowDBNull = false
            Me.columnUOM_DESCRIPTION.MaxLength = 32
            Me.columnTRL_REASON.AllowDBNull = false
            Me.columnTRL_REASON.MaxLength = 3
            Me.columnTRL_DOCUMENT.MaxLength = 128
            Me.columnTRL_TASK.MaxLength = 128
            Me.columnSRC_LPN_CODE.MaxLength = 32
            Me.columnSRC_LOCATION.MaxLength = 32
            Me.columnDST_LPN_CODE.MaxLength = 32
            Me.columnDST_LOCATION.MaxLength = 32
            Me.columnRSN_NAME.AllowDBNull = false
            Me.columnRSN_NAME.MaxLength = 128
            Me.columnTRL_QUALITY_STATE_ID.AllowDBNull = false
            Me.columnTRL_QUALITY_STATE_NAME.AllowDBNull = false
            Me.columnTRL_QUALITY_STATE_NAME.MaxLength = 32
            Me.columnTRL_NOTES.MaxLength = 256
            Me.columnTRL_CREATED_BY.AllowDBNull = false
            Me.columnTRL_CREATED_BY.MaxLength = 32
            Me.columnTRL_CREATED_ON.AllowDBNull = false
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Function NewVIN_LPN_MATERIAL_TRANSACT_VO2Row() As VIN_LPN_MATERIAL_TRANSACT_VO2Row
            Return CType(Me.NewRow,VIN_LPN_MATERIAL_TRANSACT_VO2Row)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VIN_LPN_MATERIAL_TRANSACT_VO2Row(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VIN_LPN_MATERIAL_TRANSACT_VO2Row)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent VIN_LPN_MATERIAL_TRANSACT_VO2RowChanged(Me, New VIN_LPN_MATERIAL_TRANSACT_VO2RowChangeEvent(CType(e.Row,VIN_LPN_MATERIAL_TRANSACT_VO2Row), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent VIN_LPN_MATERIAL_TRANSACT_VO2RowChanging(Me, New VIN_LPN_MATERIAL_TRANSACT_VO2RowChangeEvent(CType(e.Row,VIN_LPN_MATERIAL_TRANSACT_VO2Row), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent VIN_LPN_MATERIAL_TRANSACT_VO2RowDeleted(Me, New VIN_LPN_MATERIAL_TRANSACT_VO2RowChangeEvent(CType(e.Row,VIN_LPN_MATERIAL_TRANSACT_VO2Row), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent VIN_LPN_MATERIAL_TRANSACT_VO2RowDeleting(Me, New VIN_LPN_MATERIAL_TRANSACT_VO2RowChangeEvent(CType(e.Row,VIN_LPN_MATERIAL_TRANSACT_VO2Row), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Sub RemoveVIN_LPN_MATERIAL_TRANSACT_VO2Row(ByVal row As VIN_LPN_MATERIAL_TRANSACT_VO2Row)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet2 = New DataSet2()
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
            attribute2.FixedValue = "VIN_LPN_MATERIAL_TRANSACT_VO2DataTable"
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

                            Do While ((s1.Position <> s1.Length) _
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
    Public Class VIN_LPN_MATERIAL_TRANSACT_VO2Row
        Inherits Global.System.Data.DataRow

        Private tableVIN_LPN_MATERIAL_TRANSACT_VO2 As VIN_LPN_MATERIAL_TRANSACT_VO2DataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2 = CType(Me.Table,VIN_LPN_MATERIAL_TRANSACT_VO2DataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Property TRL_ID() As Long
            Get
                Return CType(Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.TRL_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.TRL_IDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Property TRL_OWNER_ID() As Long
            Get
                Return CType(Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.TRL_OWNER_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.TRL_OWNER_IDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Property TRL_DEPOT_ID() As Long
            Get
                Return CType(Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.TRL_DEPOT_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.TRL_DEPOT_IDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Property LPN_CODE() As String
            Get
                Return CType(Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.LPN_CODEColumn),String)
            End Get
            Set
                Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.LPN_CODEColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Property TRL_DATE_TRACKING() As Date
            Get
                Return CType(Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.TRL_DATE_TRACKINGColumn),Date)
            End Get
            Set
                Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.TRL_DATE_TRACKINGColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Property MAI_SKU() As String
            Get
                Try
                    Return CType(Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.MAI_SKUColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MAI_SKU' in table 'VIN_LPN_MATERIAL_TRANSACT_VO2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.MAI_SKUColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Property MAI_DESCRIPTION() As String
            Get
                Try
                    Return CType(Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.MAI_DESCRIPTIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MAI_DESCRIPTION' in table 'VIN_LPN_MATERIAL_TRANSACT_VO2' is D" &
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.MAI_DESCRIPTIONColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Property LPI_LOT() As String
            Get
                Try
                    Return CType(Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.LPI_LOTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LPI_LOT' in table 'VIN_LPN_MATERIAL_TRANSACT_VO2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.LPI_LOTColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Property LPI_SERIAL() As String
            Get
                Try
                    Return CType(Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.LPI_SERIALColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LPI_SERIAL' in table 'VIN_LPN_MATERIAL_TRANSACT_VO2' is DBNull" &
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.LPI_SERIALColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Property TRL_QTY() As Decimal
            Get
                Return CType(Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.TRL_QTYColumn),Decimal)
            End Get
            Set
                Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.TRL_QTYColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Property UOM_DESCRIPTION() As String
            Get
                Try
                    Return CType(Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.UOM_DESCRIPTIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UOM_DESCRIPTION' in table 'VIN_LPN_MATERIAL_TRANSACT_VO2' is DBN" &
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.UOM_DESCRIPTIONColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Property TRL_REASON() As String
            Get
                Return CType(Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.TRL_REASONColumn),String)
            End Get
            Set
                Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.TRL_REASONColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Property TRL_DOCUMENT() As String
            Get
                Try
                    Return CType(Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.TRL_DOCUMENTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TRL_DOCUMENT' in table 'VIN_LPN_MATERIAL_TRANSACT_VO2' is DBNu" &
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.TRL_DOCUMENTColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Property TRL_TASK() As String
            Get
                Try
                    Return CType(Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.TRL_TASKColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TRL_TASK' in table 'VIN_LPN_MATERIAL_TRANSACT_VO2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.TRL_TASKColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Property SRC_LPN_CODE() As String
            Get
                Try
                    Return CType(Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.SRC_LPN_CODEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SRC_LPN_CODE' in table 'VIN_LPN_MATERIAL_TRANSACT_VO2' is DBNu" &
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.SRC_LPN_CODEColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Property SRC_LOCATION() As String
            Get
                Try
                    Return CType(Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.SRC_LOCATIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SRC_LOCATION' in table 'VIN_LPN_MATERIAL_TRANSACT_VO2' is DBNu" &
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.SRC_LOCATIONColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Property DST_LPN_CODE() As String
            Get
                Try
                    Return CType(Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.DST_LPN_CODEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DST_LPN_CODE' in table 'VIN_LPN_MATERIAL_TRANSACT_VO2' is DBNu" &
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.DST_LPN_CODEColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Property DST_LOCATION() As String
            Get
                Try
                    Return CType(Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.DST_LOCATIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DST_LOCATION' in table 'VIN_LPN_MATERIAL_TRANSACT_VO2' is DBNu" &
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.DST_LOCATIONColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Property RSN_NAME() As String
            Get
                Return CType(Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.RSN_NAMEColumn),String)
            End Get
            Set
                Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.RSN_NAMEColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Property TRL_QUALITY_STATE_ID() As Long
            Get
                Return CType(Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.TRL_QUALITY_STATE_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.TRL_QUALITY_STATE_IDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Property TRL_QUALITY_STATE_NAME() As String
            Get
                Return CType(Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.TRL_QUALITY_STATE_NAMEColumn),String)
            End Get
            Set
                Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.TRL_QUALITY_STATE_NAMEColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Property TRL_NOTES() As String
            Get
                Try
                    Return CType(Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.TRL_NOTESColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TRL_NOTES' in table 'VIN_LPN_MATERIAL_TRANSACT_VO2' is DBNull" &
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.TRL_NOTESColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Property TRL_CREATED_BY() As String
            Get
                Return CType(Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.TRL_CREATED_BYColumn),String)
            End Get
            Set
                Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.TRL_CREATED_BYColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Property TRL_CREATED_ON() As Date
            Get
                Return CType(Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.TRL_CREATED_ONColumn),Date)
            End Get
            Set
                Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.TRL_CREATED_ONColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Function IsMAI_SKUNull() As Boolean
            Return Me.IsNull(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.MAI_SKUColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Sub SetMAI_SKUNull()
            Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.MAI_SKUColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Function IsMAI_DESCRIPTIONNull() As Boolean
            Return Me.IsNull(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.MAI_DESCRIPTIONColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Sub SetMAI_DESCRIPTIONNull()
            Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.MAI_DESCRIPTIONColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Function IsLPI_LOTNull() As Boolean
            Return Me.IsNull(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.LPI_LOTColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Sub SetLPI_LOTNull()
            Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.LPI_LOTColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Function IsLPI_SERIALNull() As Boolean
            Return Me.IsNull(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.LPI_SERIALColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Sub SetLPI_SERIALNull()
            Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.LPI_SERIALColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Function IsUOM_DESCRIPTIONNull() As Boolean
            Return Me.IsNull(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.UOM_DESCRIPTIONColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Sub SetUOM_DESCRIPTIONNull()
            Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.UOM_DESCRIPTIONColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Function IsTRL_DOCUMENTNull() As Boolean
            Return Me.IsNull(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.TRL_DOCUMENTColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Sub SetTRL_DOCUMENTNull()
            Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.TRL_DOCUMENTColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Function IsTRL_TASKNull() As Boolean
            Return Me.IsNull(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.TRL_TASKColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Sub SetTRL_TASKNull()
            Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.TRL_TASKColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Function IsSRC_LPN_CODENull() As Boolean
            Return Me.IsNull(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.SRC_LPN_CODEColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Sub SetSRC_LPN_CODENull()
            Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.SRC_LPN_CODEColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Function IsSRC_LOCATIONNull() As Boolean
            Return Me.IsNull(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.SRC_LOCATIONColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Sub SetSRC_LOCATIONNull()
            Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.SRC_LOCATIONColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Function IsDST_LPN_CODENull() As Boolean
            Return Me.IsNull(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.DST_LPN_CODEColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Sub SetDST_LPN_CODENull()
            Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.DST_LPN_CODEColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Function IsDST_LOCATIONNull() As Boolean
            Return Me.IsNull(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.DST_LOCATIONColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Sub SetDST_LOCATIONNull()
            Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.DST_LOCATIONColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Function IsTRL_NOTESNull() As Boolean
            Return Me.IsNull(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.TRL_NOTESColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Sub SetTRL_NOTESNull()
            Me(Me.tableVIN_LPN_MATERIAL_TRANSACT_VO2.TRL_NOTESColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Public Class VIN_LPN_MATERIAL_TRANSACT_VO2RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As VIN_LPN_MATERIAL_TRANSACT_VO2Row

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Sub New(ByVal row As VIN_LPN_MATERIAL_TRANSACT_VO2Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public ReadOnly Property Row() As VIN_LPN_MATERIAL_TRANSACT_VO2Row
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
