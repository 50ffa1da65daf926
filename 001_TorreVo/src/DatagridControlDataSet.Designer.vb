Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DatagridControlDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DatagridControlDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableColumnas As ColumnasDataTable
    
    Private tableDatos As DatosDataTable
    
    Private tablecolumnasdisponibles As columnasdisponiblesDataTable
    
    Private tablecolumnasordenamiento As columnasordenamientoDataTable
    
    Private tableDetalleColumnas As DetalleColumnasDataTable
    
    Private tablecolumnas_visibles_disponibles As columnas_visibles_disponiblesDataTable
    
    Private tablecolumnas_visibles_seleccionadas As columnas_visibles_seleccionadasDataTable
    
    Private tableDatosFiltro As DatosFiltroDataTable
    
    Private tablefiltro As filtroDataTable
    
    Private tablepaginacion As paginacionDataTable
    
    Private tablecolumnasagrupamiento As columnasagrupamientoDataTable
    
    Private tablecolumnasdisponiblesagrupamiento As columnasdisponiblesagrupamientoDataTable
    
    Private tableDetalleColumnas_Detalle As DetalleColumnas_DetalleDataTable
    
    Private tablecolumnastotales As columnastotalesDataTable
    
    Private tablecolumnastotalesdisponibles As columnastotalesdisponiblesDataTable
    
    Private relationDetalleColumnas_DetalleColumnas_Detalle As Global.System.Data.DataRelation
    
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
            If (Not (ds.Tables("Columnas")) Is Nothing) Then
                MyBase.Tables.Add(New ColumnasDataTable(ds.Tables("Columnas")))
            End If
            If (Not (ds.Tables("Datos")) Is Nothing) Then
                MyBase.Tables.Add(New DatosDataTable(ds.Tables("Datos")))
            End If
            If (Not (ds.Tables("columnasdisponibles")) Is Nothing) Then
                MyBase.Tables.Add(New columnasdisponiblesDataTable(ds.Tables("columnasdisponibles")))
            End If
            If (Not (ds.Tables("columnasordenamiento")) Is Nothing) Then
                MyBase.Tables.Add(New columnasordenamientoDataTable(ds.Tables("columnasordenamiento")))
            End If
            If (Not (ds.Tables("DetalleColumnas")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleColumnasDataTable(ds.Tables("DetalleColumnas")))
            End If
            If (Not (ds.Tables("columnas_visibles_disponibles")) Is Nothing) Then
                MyBase.Tables.Add(New columnas_visibles_disponiblesDataTable(ds.Tables("columnas_visibles_disponibles")))
            End If
            If (Not (ds.Tables("columnas_visibles_seleccionadas")) Is Nothing) Then
                MyBase.Tables.Add(New columnas_visibles_seleccionadasDataTable(ds.Tables("columnas_visibles_seleccionadas")))
            End If
            If (Not (ds.Tables("DatosFiltro")) Is Nothing) Then
                MyBase.Tables.Add(New DatosFiltroDataTable(ds.Tables("DatosFiltro")))
            End If
            If (Not (ds.Tables("filtro")) Is Nothing) Then
                MyBase.Tables.Add(New filtroDataTable(ds.Tables("filtro")))
            End If
            If (Not (ds.Tables("paginacion")) Is Nothing) Then
                MyBase.Tables.Add(New paginacionDataTable(ds.Tables("paginacion")))
            End If
            If (Not (ds.Tables("columnasagrupamiento")) Is Nothing) Then
                MyBase.Tables.Add(New columnasagrupamientoDataTable(ds.Tables("columnasagrupamiento")))
            End If
            If (Not (ds.Tables("columnasdisponiblesagrupamiento")) Is Nothing) Then
                MyBase.Tables.Add(New columnasdisponiblesagrupamientoDataTable(ds.Tables("columnasdisponiblesagrupamiento")))
            End If
            If (Not (ds.Tables("DetalleColumnas_Detalle")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleColumnas_DetalleDataTable(ds.Tables("DetalleColumnas_Detalle")))
            End If
            If (Not (ds.Tables("columnastotales")) Is Nothing) Then
                MyBase.Tables.Add(New columnastotalesDataTable(ds.Tables("columnastotales")))
            End If
            If (Not (ds.Tables("columnastotalesdisponibles")) Is Nothing) Then
                MyBase.Tables.Add(New columnastotalesdisponiblesDataTable(ds.Tables("columnastotalesdisponibles")))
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
    Public ReadOnly Property Columnas() As ColumnasDataTable
        Get
            Return Me.tableColumnas
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Datos() As DatosDataTable
        Get
            Return Me.tableDatos
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property columnasdisponibles() As columnasdisponiblesDataTable
        Get
            Return Me.tablecolumnasdisponibles
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property columnasordenamiento() As columnasordenamientoDataTable
        Get
            Return Me.tablecolumnasordenamiento
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DetalleColumnas() As DetalleColumnasDataTable
        Get
            Return Me.tableDetalleColumnas
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property columnas_visibles_disponibles() As columnas_visibles_disponiblesDataTable
        Get
            Return Me.tablecolumnas_visibles_disponibles
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property columnas_visibles_seleccionadas() As columnas_visibles_seleccionadasDataTable
        Get
            Return Me.tablecolumnas_visibles_seleccionadas
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DatosFiltro() As DatosFiltroDataTable
        Get
            Return Me.tableDatosFiltro
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property filtro() As filtroDataTable
        Get
            Return Me.tablefiltro
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property paginacion() As paginacionDataTable
        Get
            Return Me.tablepaginacion
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property columnasagrupamiento() As columnasagrupamientoDataTable
        Get
            Return Me.tablecolumnasagrupamiento
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property columnasdisponiblesagrupamiento() As columnasdisponiblesagrupamientoDataTable
        Get
            Return Me.tablecolumnasdisponiblesagrupamiento
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DetalleColumnas_Detalle() As DetalleColumnas_DetalleDataTable
        Get
            Return Me.tableDetalleColumnas_Detalle
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property columnastotales() As columnastotalesDataTable
        Get
            Return Me.tablecolumnastotales
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property columnastotalesdisponibles() As columnastotalesdisponiblesDataTable
        Get
            Return Me.tablecolumnastotalesdisponibles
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
        Dim cln As DatagridControlDataSet = CType(MyBase.Clone, DatagridControlDataSet)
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
            If (Not (ds.Tables("Columnas")) Is Nothing) Then
                MyBase.Tables.Add(New ColumnasDataTable(ds.Tables("Columnas")))
            End If
            If (Not (ds.Tables("Datos")) Is Nothing) Then
                MyBase.Tables.Add(New DatosDataTable(ds.Tables("Datos")))
            End If
            If (Not (ds.Tables("columnasdisponibles")) Is Nothing) Then
                MyBase.Tables.Add(New columnasdisponiblesDataTable(ds.Tables("columnasdisponibles")))
            End If
            If (Not (ds.Tables("columnasordenamiento")) Is Nothing) Then
                MyBase.Tables.Add(New columnasordenamientoDataTable(ds.Tables("columnasordenamiento")))
            End If
            If (Not (ds.Tables("DetalleColumnas")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleColumnasDataTable(ds.Tables("DetalleColumnas")))
            End If
            If (Not (ds.Tables("columnas_visibles_disponibles")) Is Nothing) Then
                MyBase.Tables.Add(New columnas_visibles_disponiblesDataTable(ds.Tables("columnas_visibles_disponibles")))
            End If
            If (Not (ds.Tables("columnas_visibles_seleccionadas")) Is Nothing) Then
                MyBase.Tables.Add(New columnas_visibles_seleccionadasDataTable(ds.Tables("columnas_visibles_seleccionadas")))
            End If
            If (Not (ds.Tables("DatosFiltro")) Is Nothing) Then
                MyBase.Tables.Add(New DatosFiltroDataTable(ds.Tables("DatosFiltro")))
            End If
            If (Not (ds.Tables("filtro")) Is Nothing) Then
                MyBase.Tables.Add(New filtroDataTable(ds.Tables("filtro")))
            End If
            If (Not (ds.Tables("paginacion")) Is Nothing) Then
                MyBase.Tables.Add(New paginacionDataTable(ds.Tables("paginacion")))
            End If
            If (Not (ds.Tables("columnasagrupamiento")) Is Nothing) Then
                MyBase.Tables.Add(New columnasagrupamientoDataTable(ds.Tables("columnasagrupamiento")))
            End If
            If (Not (ds.Tables("columnasdisponiblesagrupamiento")) Is Nothing) Then
                MyBase.Tables.Add(New columnasdisponiblesagrupamientoDataTable(ds.Tables("columnasdisponiblesagrupamiento")))
            End If
            If (Not (ds.Tables("DetalleColumnas_Detalle")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleColumnas_DetalleDataTable(ds.Tables("DetalleColumnas_Detalle")))
            End If
            If (Not (ds.Tables("columnastotales")) Is Nothing) Then
                MyBase.Tables.Add(New columnastotalesDataTable(ds.Tables("columnastotales")))
            End If
            If (Not (ds.Tables("columnastotalesdisponibles")) Is Nothing) Then
                MyBase.Tables.Add(New columnastotalesdisponiblesDataTable(ds.Tables("columnastotalesdisponibles")))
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
        Me.tableColumnas = CType(MyBase.Tables("Columnas"),ColumnasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableColumnas) Is Nothing) Then
                Me.tableColumnas.InitVars
            End If
        End If
        Me.tableDatos = CType(MyBase.Tables("Datos"),DatosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDatos) Is Nothing) Then
                Me.tableDatos.InitVars
            End If
        End If
        Me.tablecolumnasdisponibles = CType(MyBase.Tables("columnasdisponibles"),columnasdisponiblesDataTable)
        If (initTable = true) Then
            If (Not (Me.tablecolumnasdisponibles) Is Nothing) Then
                Me.tablecolumnasdisponibles.InitVars
            End If
        End If
        Me.tablecolumnasordenamiento = CType(MyBase.Tables("columnasordenamiento"),columnasordenamientoDataTable)
        If (initTable = true) Then
            If (Not (Me.tablecolumnasordenamiento) Is Nothing) Then
                Me.tablecolumnasordenamiento.InitVars
            End If
        End If
        Me.tableDetalleColumnas = CType(MyBase.Tables("DetalleColumnas"),DetalleColumnasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleColumnas) Is Nothing) Then
                Me.tableDetalleColumnas.InitVars
            End If
        End If
        Me.tablecolumnas_visibles_disponibles = CType(MyBase.Tables("columnas_visibles_disponibles"),columnas_visibles_disponiblesDataTable)
        If (initTable = true) Then
            If (Not (Me.tablecolumnas_visibles_disponibles) Is Nothing) Then
                Me.tablecolumnas_visibles_disponibles.InitVars
            End If
        End If
        Me.tablecolumnas_visibles_seleccionadas = CType(MyBase.Tables("columnas_visibles_seleccionadas"),columnas_visibles_seleccionadasDataTable)
        If (initTable = true) Then
            If (Not (Me.tablecolumnas_visibles_seleccionadas) Is Nothing) Then
                Me.tablecolumnas_visibles_seleccionadas.InitVars
            End If
        End If
        Me.tableDatosFiltro = CType(MyBase.Tables("DatosFiltro"),DatosFiltroDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDatosFiltro) Is Nothing) Then
                Me.tableDatosFiltro.InitVars
            End If
        End If
        Me.tablefiltro = CType(MyBase.Tables("filtro"),filtroDataTable)
        If (initTable = true) Then
            If (Not (Me.tablefiltro) Is Nothing) Then
                Me.tablefiltro.InitVars
            End If
        End If
        Me.tablepaginacion = CType(MyBase.Tables("paginacion"),paginacionDataTable)
        If (initTable = true) Then
            If (Not (Me.tablepaginacion) Is Nothing) Then
                Me.tablepaginacion.InitVars
            End If
        End If
        Me.tablecolumnasagrupamiento = CType(MyBase.Tables("columnasagrupamiento"),columnasagrupamientoDataTable)
        If (initTable = true) Then
            If (Not (Me.tablecolumnasagrupamiento) Is Nothing) Then
                Me.tablecolumnasagrupamiento.InitVars
            End If
        End If
        Me.tablecolumnasdisponiblesagrupamiento = CType(MyBase.Tables("columnasdisponiblesagrupamiento"),columnasdisponiblesagrupamientoDataTable)
        If (initTable = true) Then
            If (Not (Me.tablecolumnasdisponiblesagrupamiento) Is Nothing) Then
                Me.tablecolumnasdisponiblesagrupamiento.InitVars
            End If
        End If
        Me.tableDetalleColumnas_Detalle = CType(MyBase.Tables("DetalleColumnas_Detalle"),DetalleColumnas_DetalleDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleColumnas_Detalle) Is Nothing) Then
                Me.tableDetalleColumnas_Detalle.InitVars
            End If
        End If
        Me.tablecolumnastotales = CType(MyBase.Tables("columnastotales"),columnastotalesDataTable)
        If (initTable = true) Then
            If (Not (Me.tablecolumnastotales) Is Nothing) Then
                Me.tablecolumnastotales.InitVars
            End If
        End If
        Me.tablecolumnastotalesdisponibles = CType(MyBase.Tables("columnastotalesdisponibles"),columnastotalesdisponiblesDataTable)
        If (initTable = true) Then
            If (Not (Me.tablecolumnastotalesdisponibles) Is Nothing) Then
                Me.tablecolumnastotalesdisponibles.InitVars
            End If
        End If
        Me.relationDetalleColumnas_DetalleColumnas_Detalle = Me.Relations("DetalleColumnas_DetalleColumnas_Detalle")
    End Sub
    
End Class
