'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class DatagridControlDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DatagridControlDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DatagridControlDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableColumnas = New ColumnasDataTable()
        MyBase.Tables.Add(Me.tableColumnas)
        Me.tableDatos = New DatosDataTable()
        MyBase.Tables.Add(Me.tableDatos)
        Me.tablecolumnasdisponibles = New columnasdisponiblesDataTable()
        MyBase.Tables.Add(Me.tablecolumnasdisponibles)
        Me.tablecolumnasordenamiento = New columnasordenamientoDataTable()
        MyBase.Tables.Add(Me.tablecolumnasordenamiento)
        Me.tableDetalleColumnas = New DetalleColumnasDataTable()
        MyBase.Tables.Add(Me.tableDetalleColumnas)
        Me.tablecolumnas_visibles_disponibles = New columnas_visibles_disponiblesDataTable()
        MyBase.Tables.Add(Me.tablecolumnas_visibles_disponibles)
        Me.tablecolumnas_visibles_seleccionadas = New columnas_visibles_seleccionadasDataTable()
        MyBase.Tables.Add(Me.tablecolumnas_visibles_seleccionadas)
        Me.tableDatosFiltro = New DatosFiltroDataTable()
        MyBase.Tables.Add(Me.tableDatosFiltro)
        Me.tablefiltro = New filtroDataTable()
        MyBase.Tables.Add(Me.tablefiltro)
        Me.tablepaginacion = New paginacionDataTable()
        MyBase.Tables.Add(Me.tablepaginacion)
        Me.tablecolumnasagrupamiento = New columnasagrupamientoDataTable()
        MyBase.Tables.Add(Me.tablecolumnasagrupamiento)
        Me.tablecolumnasdisponiblesagrupamiento = New columnasdisponiblesagrupamientoDataTable()
        MyBase.Tables.Add(Me.tablecolumnasdisponiblesagrupamiento)
        Me.tableDetalleColumnas_Detalle = New DetalleColumnas_DetalleDataTable()
        MyBase.Tables.Add(Me.tableDetalleColumnas_Detalle)
        Me.tablecolumnastotales = New columnastotalesDataTable()
        MyBase.Tables.Add(Me.tablecolumnastotales)
        Me.tablecolumnastotalesdisponibles = New columnastotalesdisponiblesDataTable()
        MyBase.Tables.Add(Me.tablecolumnastotalesdisponibles)
        Me.relationDetalleColumnas_DetalleColumnas_Detalle = New Global.System.Data.DataRelation("DetalleColumnas_DetalleColumnas_Detalle", New Global.System.Data.DataColumn() {Me.tableDetalleColumnas.columnaColumn, Me.tableDetalleColumnas.valorColumn}, New Global.System.Data.DataColumn() {Me.tableDetalleColumnas_Detalle.columnaColumn, Me.tableDetalleColumnas_Detalle.valorcolumnaColumn}, false)
        Me.Relations.Add(Me.relationDetalleColumnas_DetalleColumnas_Detalle)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeColumnas() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeDatos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializecolumnasdisponibles() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializecolumnasordenamiento() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeDetalleColumnas() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializecolumnas_visibles_disponibles() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializecolumnas_visibles_seleccionadas() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeDatosFiltro() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializefiltro() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializepaginacion() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializecolumnasagrupamiento() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializecolumnasdisponiblesagrupamiento() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeDetalleColumnas_Detalle() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializecolumnastotales() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializecolumnastotalesdisponibles() As Boolean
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
        Dim ds As DatagridControlDataSet = New DatagridControlDataSet()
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
    Partial Public Class ColumnasDataTable
        Inherits Global.System.Data.TypedTableBase(Of ColumnasRow)
        
        Private columnnombre As Global.System.Data.DataColumn
        
        Private columntitulo As Global.System.Data.DataColumn
        
        Private columntipodato As Global.System.Data.DataColumn
        
        Private columntipocontrol As Global.System.Data.DataColumn
        
        Private columnsololectura As Global.System.Data.DataColumn
        
        Private columnvisible As Global.System.Data.DataColumn
        
        Private columnpermitenulos As Global.System.Data.DataColumn
        
        Private columntipoletra As Global.System.Data.DataColumn
        
        Private columnmaxlength As Global.System.Data.DataColumn
        
        Private columnvalordesecuencia As Global.System.Data.DataColumn
        
        Private columncheckboxvalorhomologado As Global.System.Data.DataColumn
        
        Private columnCheckBoxValorHomologadoVerdadero As Global.System.Data.DataColumn
        
        Private columnCheckBoxValorHomologadoFalso As Global.System.Data.DataColumn
        
        Private columntipoorden As Global.System.Data.DataColumn
        
        Private columnPermiteModificarEnEdicion As Global.System.Data.DataColumn
        
        Private columnAnchoColumnaAutomatico As Global.System.Data.DataColumn
        
        Private columnAnchoColumnaManual As Global.System.Data.DataColumn
        
        Private columnEditarConDobleClic As Global.System.Data.DataColumn
        
        Private columnFormato As Global.System.Data.DataColumn
        
        Private columnFechaDelSistema As Global.System.Data.DataColumn
        
        Private columnVisibleVerColumnasLoad As Global.System.Data.DataColumn
        
        Private columnVisibleVerColumnasChecked As Global.System.Data.DataColumn
        
        Private columnAgrupacion As Global.System.Data.DataColumn
        
        Private columnReemplazarValores As Global.System.Data.DataColumn
        
        Private columnAutoIncrementValue As Global.System.Data.DataColumn
        
        Private columnTotalizar As Global.System.Data.DataColumn
        
        Private columnTag As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Columnas"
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
        Public ReadOnly Property nombreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombre
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tituloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntitulo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tipodatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipodato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tipocontrolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipocontrol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sololecturaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsololectura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property visibleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvisible
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property permitenulosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpermitenulos
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tipoletraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipoletra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property maxlengthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmaxlength
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property valordesecuenciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvalordesecuencia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property checkboxvalorhomologadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncheckboxvalorhomologado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CheckBoxValorHomologadoVerdaderoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCheckBoxValorHomologadoVerdadero
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CheckBoxValorHomologadoFalsoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCheckBoxValorHomologadoFalso
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tipoordenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipoorden
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PermiteModificarEnEdicionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPermiteModificarEnEdicion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AnchoColumnaAutomaticoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnchoColumnaAutomatico
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AnchoColumnaManualColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnchoColumnaManual
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EditarConDobleClicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEditarConDobleClic
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FormatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FechaDelSistemaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFechaDelSistema
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VisibleVerColumnasLoadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVisibleVerColumnasLoad
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VisibleVerColumnasCheckedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVisibleVerColumnasChecked
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AgrupacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAgrupacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ReemplazarValoresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReemplazarValores
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AutoIncrementValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAutoIncrementValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalizarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalizar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTag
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ColumnasRow
            Get
                Return CType(Me.Rows(index),ColumnasRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ColumnasRowChanging As ColumnasRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ColumnasRowChanged As ColumnasRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ColumnasRowDeleting As ColumnasRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ColumnasRowDeleted As ColumnasRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddColumnasRow(ByVal row As ColumnasRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddColumnasRow(ByVal nombre As String, ByVal titulo As String, ByVal tipodato As String, ByVal tipocontrol As Integer, ByVal sololectura As Boolean, ByVal visible As Boolean, ByVal permitenulos As Boolean, ByVal tipoletra As Integer, ByVal maxlength As String, ByVal valordesecuencia As String, ByVal checkboxvalorhomologado As Boolean, ByVal CheckBoxValorHomologadoVerdadero As String, ByVal CheckBoxValorHomologadoFalso As String, ByVal tipoorden As Integer, ByVal PermiteModificarEnEdicion As Boolean, ByVal AnchoColumnaAutomatico As Boolean, ByVal AnchoColumnaManual As Integer, ByVal EditarConDobleClic As Boolean, ByVal Formato As String, ByVal FechaDelSistema As Boolean, ByVal VisibleVerColumnasLoad As Short, ByVal VisibleVerColumnasChecked As Short, ByVal Agrupacion As Boolean, ByVal ReemplazarValores As String, ByVal AutoIncrementValue As Boolean, ByVal Totalizar As Boolean, ByVal Tag As Object) As ColumnasRow
            Dim rowColumnasRow As ColumnasRow = CType(Me.NewRow,ColumnasRow)
            Dim columnValuesArray() As Object = New Object() {nombre, titulo, tipodato, tipocontrol, sololectura, visible, permitenulos, tipoletra, maxlength, valordesecuencia, checkboxvalorhomologado, CheckBoxValorHomologadoVerdadero, CheckBoxValorHomologadoFalso, tipoorden, PermiteModificarEnEdicion, AnchoColumnaAutomatico, AnchoColumnaManual, EditarConDobleClic, Formato, FechaDelSistema, VisibleVerColumnasLoad, VisibleVerColumnasChecked, Agrupacion, ReemplazarValores, AutoIncrementValue, Totalizar, Tag}
            rowColumnasRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowColumnasRow)
            Return rowColumnasRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindBynombre(ByVal nombre As String) As ColumnasRow
            Return CType(Me.Rows.Find(New Object() {nombre}),ColumnasRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ColumnasDataTable = CType(MyBase.Clone,ColumnasDataTable)
            cln.InitVars
            Return cln
        End Function
        
    End Class
    
End Class
