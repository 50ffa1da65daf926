' Rebuilt parts of the typed DataSet DatagridControlDataSet (no .xsd survives): the tables, rows and
' change events the grid and its dialogs use, with the columns read from their Add...Row calls and bindings.
Partial Public Class DatagridControlDataSet
    <Global.System.Serializable()> _
    Partial Public Class DatosDataTable
        Inherits Global.System.Data.TypedTableBase(Of DatosRow)
        Public Sub New()
            Me.TableName = "Datos"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.TableName = table.TableName
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        Public Default ReadOnly Property Item(ByVal index As Integer) As DatosRow
            Get
                Return CType(Me.Rows(index), DatosRow)
            End Get
        End Property
        Public Event DatosRowChanging As DatosRowChangeEventHandler
        Public Event DatosRowChanged As DatosRowChangeEventHandler
        Public Event DatosRowDeleting As DatosRowChangeEventHandler
        Public Event DatosRowDeleted As DatosRowChangeEventHandler
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DatosRowChanging(Me, New DatosRowChangeEvent(CType(e.Row, DatosRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DatosRowChanged(Me, New DatosRowChangeEvent(CType(e.Row, DatosRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DatosRowDeleting(Me, New DatosRowChangeEvent(CType(e.Row, DatosRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DatosRowDeleted(Me, New DatosRowChangeEvent(CType(e.Row, DatosRow), e.Action))
        End Sub
        Public Overloads Sub AddDatosRow(ByVal row As DatosRow)
            Me.Rows.Add(row)
        End Sub
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DatosDataTable = CType(MyBase.Clone, DatosDataTable)
            cln.InitVars()
            Return cln
        End Function
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DatosDataTable()
        End Function
        Friend Sub InitVars()
        End Sub
        Private Sub InitClass()
        End Sub
        Public Function NewDatosRow() As DatosRow
            Return CType(Me.NewRow, DatosRow)
        End Function
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DatosRow(builder)
        End Function
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DatosRow)
        End Function
        Public Sub RemoveDatosRow(ByVal row As DatosRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    Partial Public Class DatosRow
        Inherits Global.System.Data.DataRow
        Private tableDatos As DatosDataTable
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDatos = CType(Me.Table, DatosDataTable)
        End Sub
    End Class
    Public Delegate Sub DatosRowChangeEventHandler(ByVal sender As Object, ByVal e As DatosRowChangeEvent)
    Public Class DatosRowChangeEvent
        Inherits Global.System.EventArgs
        Private eventRow As DatosRow
        Private eventAction As Global.System.Data.DataRowAction
        Public Sub New(ByVal row As DatosRow, ByVal action As Global.System.Data.DataRowAction)
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        Public ReadOnly Property Row() As DatosRow
            Get
                Return Me.eventRow
            End Get
        End Property
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    <Global.System.Serializable()> _
    Partial Public Class columnasdisponiblesDataTable
        Inherits Global.System.Data.TypedTableBase(Of columnasdisponiblesRow)
        Private columnnombre As Global.System.Data.DataColumn
        Private columntitulo As Global.System.Data.DataColumn
        Public Sub New()
            Me.TableName = "columnasdisponibles"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.TableName = table.TableName
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub
        Public ReadOnly Property nombreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombre
            End Get
        End Property
        Public ReadOnly Property tituloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntitulo
            End Get
        End Property
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        Public Default ReadOnly Property Item(ByVal index As Integer) As columnasdisponiblesRow
            Get
                Return CType(Me.Rows(index), columnasdisponiblesRow)
            End Get
        End Property
        Public Event columnasdisponiblesRowChanging As columnasdisponiblesRowChangeEventHandler
        Public Event columnasdisponiblesRowChanged As columnasdisponiblesRowChangeEventHandler
        Public Event columnasdisponiblesRowDeleting As columnasdisponiblesRowChangeEventHandler
        Public Event columnasdisponiblesRowDeleted As columnasdisponiblesRowChangeEventHandler
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent columnasdisponiblesRowChanging(Me, New columnasdisponiblesRowChangeEvent(CType(e.Row, columnasdisponiblesRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent columnasdisponiblesRowChanged(Me, New columnasdisponiblesRowChangeEvent(CType(e.Row, columnasdisponiblesRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent columnasdisponiblesRowDeleting(Me, New columnasdisponiblesRowChangeEvent(CType(e.Row, columnasdisponiblesRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent columnasdisponiblesRowDeleted(Me, New columnasdisponiblesRowChangeEvent(CType(e.Row, columnasdisponiblesRow), e.Action))
        End Sub
        Public Overloads Sub AddcolumnasdisponiblesRow(ByVal row As columnasdisponiblesRow)
            Me.Rows.Add(row)
        End Sub
        Public Overloads Function AddcolumnasdisponiblesRow(ByVal nombre As String, ByVal titulo As String) As columnasdisponiblesRow
            Dim row As columnasdisponiblesRow = CType(Me.NewRow, columnasdisponiblesRow)
            row.ItemArray = New Object() {nombre, titulo}
            Me.Rows.Add(row)
            Return row
        End Function
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As columnasdisponiblesDataTable = CType(MyBase.Clone, columnasdisponiblesDataTable)
            cln.InitVars()
            Return cln
        End Function
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New columnasdisponiblesDataTable()
        End Function
        Friend Sub InitVars()
            Me.columnnombre = MyBase.Columns("nombre")
            Me.columntitulo = MyBase.Columns("titulo")
        End Sub
        Private Sub InitClass()
            Me.columnnombre = New Global.System.Data.DataColumn("nombre", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnombre)
            Me.columntitulo = New Global.System.Data.DataColumn("titulo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntitulo)
        End Sub
        Public Function NewcolumnasdisponiblesRow() As columnasdisponiblesRow
            Return CType(Me.NewRow, columnasdisponiblesRow)
        End Function
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New columnasdisponiblesRow(builder)
        End Function
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(columnasdisponiblesRow)
        End Function
        Public Sub RemovecolumnasdisponiblesRow(ByVal row As columnasdisponiblesRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    Partial Public Class columnasdisponiblesRow
        Inherits Global.System.Data.DataRow
        Private tablecolumnasdisponibles As columnasdisponiblesDataTable
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablecolumnasdisponibles = CType(Me.Table, columnasdisponiblesDataTable)
        End Sub
        Public Property nombre() As String
            Get
                Return CType(Me(Me.tablecolumnasdisponibles.nombreColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tablecolumnasdisponibles.nombreColumn) = value
            End Set
        End Property
        Public Property titulo() As String
            Get
                Return CType(Me(Me.tablecolumnasdisponibles.tituloColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tablecolumnasdisponibles.tituloColumn) = value
            End Set
        End Property
    End Class
    Public Delegate Sub columnasdisponiblesRowChangeEventHandler(ByVal sender As Object, ByVal e As columnasdisponiblesRowChangeEvent)
    Public Class columnasdisponiblesRowChangeEvent
        Inherits Global.System.EventArgs
        Private eventRow As columnasdisponiblesRow
        Private eventAction As Global.System.Data.DataRowAction
        Public Sub New(ByVal row As columnasdisponiblesRow, ByVal action As Global.System.Data.DataRowAction)
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        Public ReadOnly Property Row() As columnasdisponiblesRow
            Get
                Return Me.eventRow
            End Get
        End Property
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    <Global.System.Serializable()> _
    Partial Public Class columnasordenamientoDataTable
        Inherits Global.System.Data.TypedTableBase(Of columnasordenamientoRow)
        Private columnnombre As Global.System.Data.DataColumn
        Private columntitulo As Global.System.Data.DataColumn
        Private columnorden As Global.System.Data.DataColumn
        Private columndescripcion As Global.System.Data.DataColumn
        Private columnconsecutivo As Global.System.Data.DataColumn
        Private columnindice As Global.System.Data.DataColumn
        Public Sub New()
            Me.TableName = "columnasordenamiento"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.TableName = table.TableName
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub
        Public ReadOnly Property nombreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombre
            End Get
        End Property
        Public ReadOnly Property tituloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntitulo
            End Get
        End Property
        Public ReadOnly Property ordenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnorden
            End Get
        End Property
        Public ReadOnly Property descripcionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndescripcion
            End Get
        End Property
        Public ReadOnly Property consecutivoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnconsecutivo
            End Get
        End Property
        Public ReadOnly Property indiceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnindice
            End Get
        End Property
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        Public Default ReadOnly Property Item(ByVal index As Integer) As columnasordenamientoRow
            Get
                Return CType(Me.Rows(index), columnasordenamientoRow)
            End Get
        End Property
        Public Event columnasordenamientoRowChanging As columnasordenamientoRowChangeEventHandler
        Public Event columnasordenamientoRowChanged As columnasordenamientoRowChangeEventHandler
        Public Event columnasordenamientoRowDeleting As columnasordenamientoRowChangeEventHandler
        Public Event columnasordenamientoRowDeleted As columnasordenamientoRowChangeEventHandler
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent columnasordenamientoRowChanging(Me, New columnasordenamientoRowChangeEvent(CType(e.Row, columnasordenamientoRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent columnasordenamientoRowChanged(Me, New columnasordenamientoRowChangeEvent(CType(e.Row, columnasordenamientoRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent columnasordenamientoRowDeleting(Me, New columnasordenamientoRowChangeEvent(CType(e.Row, columnasordenamientoRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent columnasordenamientoRowDeleted(Me, New columnasordenamientoRowChangeEvent(CType(e.Row, columnasordenamientoRow), e.Action))
        End Sub
        Public Overloads Sub AddcolumnasordenamientoRow(ByVal row As columnasordenamientoRow)
            Me.Rows.Add(row)
        End Sub
        Public Overloads Function AddcolumnasordenamientoRow(ByVal nombre As String, ByVal titulo As String, ByVal orden As String, ByVal descripcion As String, ByVal consecutivo As Integer, ByVal indice As Integer) As columnasordenamientoRow
            Dim row As columnasordenamientoRow = CType(Me.NewRow, columnasordenamientoRow)
            row.ItemArray = New Object() {nombre, titulo, orden, descripcion, consecutivo, indice}
            Me.Rows.Add(row)
            Return row
        End Function
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As columnasordenamientoDataTable = CType(MyBase.Clone, columnasordenamientoDataTable)
            cln.InitVars()
            Return cln
        End Function
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New columnasordenamientoDataTable()
        End Function
        Friend Sub InitVars()
            Me.columnnombre = MyBase.Columns("nombre")
            Me.columntitulo = MyBase.Columns("titulo")
            Me.columnorden = MyBase.Columns("orden")
            Me.columndescripcion = MyBase.Columns("descripcion")
            Me.columnconsecutivo = MyBase.Columns("consecutivo")
            Me.columnindice = MyBase.Columns("indice")
        End Sub
        Private Sub InitClass()
            Me.columnnombre = New Global.System.Data.DataColumn("nombre", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnombre)
            Me.columntitulo = New Global.System.Data.DataColumn("titulo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntitulo)
            Me.columnorden = New Global.System.Data.DataColumn("orden", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnorden)
            Me.columndescripcion = New Global.System.Data.DataColumn("descripcion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcion)
            Me.columnconsecutivo = New Global.System.Data.DataColumn("consecutivo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnconsecutivo)
            Me.columnindice = New Global.System.Data.DataColumn("indice", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnindice)
        End Sub
        Public Function NewcolumnasordenamientoRow() As columnasordenamientoRow
            Return CType(Me.NewRow, columnasordenamientoRow)
        End Function
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New columnasordenamientoRow(builder)
        End Function
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(columnasordenamientoRow)
        End Function
        Public Sub RemovecolumnasordenamientoRow(ByVal row As columnasordenamientoRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    Partial Public Class columnasordenamientoRow
        Inherits Global.System.Data.DataRow
        Private tablecolumnasordenamiento As columnasordenamientoDataTable
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablecolumnasordenamiento = CType(Me.Table, columnasordenamientoDataTable)
        End Sub
        Public Property nombre() As String
            Get
                Return CType(Me(Me.tablecolumnasordenamiento.nombreColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tablecolumnasordenamiento.nombreColumn) = value
            End Set
        End Property
        Public Property titulo() As String
            Get
                Return CType(Me(Me.tablecolumnasordenamiento.tituloColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tablecolumnasordenamiento.tituloColumn) = value
            End Set
        End Property
        Public Property orden() As String
            Get
                Return CType(Me(Me.tablecolumnasordenamiento.ordenColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tablecolumnasordenamiento.ordenColumn) = value
            End Set
        End Property
        Public Property descripcion() As String
            Get
                Return CType(Me(Me.tablecolumnasordenamiento.descripcionColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tablecolumnasordenamiento.descripcionColumn) = value
            End Set
        End Property
        Public Property consecutivo() As Integer
            Get
                Return CType(Me(Me.tablecolumnasordenamiento.consecutivoColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablecolumnasordenamiento.consecutivoColumn) = value
            End Set
        End Property
        Public Property indice() As Integer
            Get
                Return CType(Me(Me.tablecolumnasordenamiento.indiceColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablecolumnasordenamiento.indiceColumn) = value
            End Set
        End Property
    End Class
    Public Delegate Sub columnasordenamientoRowChangeEventHandler(ByVal sender As Object, ByVal e As columnasordenamientoRowChangeEvent)
    Public Class columnasordenamientoRowChangeEvent
        Inherits Global.System.EventArgs
        Private eventRow As columnasordenamientoRow
        Private eventAction As Global.System.Data.DataRowAction
        Public Sub New(ByVal row As columnasordenamientoRow, ByVal action As Global.System.Data.DataRowAction)
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        Public ReadOnly Property Row() As columnasordenamientoRow
            Get
                Return Me.eventRow
            End Get
        End Property
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    <Global.System.Serializable()> _
    Partial Public Class DetalleColumnasDataTable
        Inherits Global.System.Data.TypedTableBase(Of DetalleColumnasRow)
        Private columncolumna As Global.System.Data.DataColumn
        Private columnvalor As Global.System.Data.DataColumn
        Private columnnombre As Global.System.Data.DataColumn
        Public Sub New()
            Me.TableName = "DetalleColumnas"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.TableName = table.TableName
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub
        Public ReadOnly Property columnaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncolumna
            End Get
        End Property
        Public ReadOnly Property valorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvalor
            End Get
        End Property
        Public ReadOnly Property nombreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombre
            End Get
        End Property
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        Public Default ReadOnly Property Item(ByVal index As Integer) As DetalleColumnasRow
            Get
                Return CType(Me.Rows(index), DetalleColumnasRow)
            End Get
        End Property
        Public Event DetalleColumnasRowChanging As DetalleColumnasRowChangeEventHandler
        Public Event DetalleColumnasRowChanged As DetalleColumnasRowChangeEventHandler
        Public Event DetalleColumnasRowDeleting As DetalleColumnasRowChangeEventHandler
        Public Event DetalleColumnasRowDeleted As DetalleColumnasRowChangeEventHandler
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DetalleColumnasRowChanging(Me, New DetalleColumnasRowChangeEvent(CType(e.Row, DetalleColumnasRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DetalleColumnasRowChanged(Me, New DetalleColumnasRowChangeEvent(CType(e.Row, DetalleColumnasRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DetalleColumnasRowDeleting(Me, New DetalleColumnasRowChangeEvent(CType(e.Row, DetalleColumnasRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DetalleColumnasRowDeleted(Me, New DetalleColumnasRowChangeEvent(CType(e.Row, DetalleColumnasRow), e.Action))
        End Sub
        Public Overloads Sub AddDetalleColumnasRow(ByVal row As DetalleColumnasRow)
            Me.Rows.Add(row)
        End Sub
        Public Overloads Function AddDetalleColumnasRow(ByVal columna As String, ByVal valor As Object, ByVal nombre As String) As DetalleColumnasRow
            Dim row As DetalleColumnasRow = CType(Me.NewRow, DetalleColumnasRow)
            row.ItemArray = New Object() {columna, valor, nombre}
            Me.Rows.Add(row)
            Return row
        End Function
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DetalleColumnasDataTable = CType(MyBase.Clone, DetalleColumnasDataTable)
            cln.InitVars()
            Return cln
        End Function
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DetalleColumnasDataTable()
        End Function
        Friend Sub InitVars()
            Me.columncolumna = MyBase.Columns("columna")
            Me.columnvalor = MyBase.Columns("valor")
            Me.columnnombre = MyBase.Columns("nombre")
        End Sub
        Private Sub InitClass()
            Me.columncolumna = New Global.System.Data.DataColumn("columna", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncolumna)
            Me.columnvalor = New Global.System.Data.DataColumn("valor", GetType(Object), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvalor)
            Me.columnnombre = New Global.System.Data.DataColumn("nombre", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnombre)
        End Sub
        Public Function NewDetalleColumnasRow() As DetalleColumnasRow
            Return CType(Me.NewRow, DetalleColumnasRow)
        End Function
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DetalleColumnasRow(builder)
        End Function
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DetalleColumnasRow)
        End Function
        Public Sub RemoveDetalleColumnasRow(ByVal row As DetalleColumnasRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    Partial Public Class DetalleColumnasRow
        Inherits Global.System.Data.DataRow
        Private tableDetalleColumnas As DetalleColumnasDataTable
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDetalleColumnas = CType(Me.Table, DetalleColumnasDataTable)
        End Sub
        Public Property columna() As String
            Get
                Return CType(Me(Me.tableDetalleColumnas.columnaColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableDetalleColumnas.columnaColumn) = value
            End Set
        End Property
        Public Property valor() As Object
            Get
                Return CType(Me(Me.tableDetalleColumnas.valorColumn), Object)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableDetalleColumnas.valorColumn) = value
            End Set
        End Property
        Public Property nombre() As String
            Get
                Return CType(Me(Me.tableDetalleColumnas.nombreColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableDetalleColumnas.nombreColumn) = value
            End Set
        End Property
    End Class
    Public Delegate Sub DetalleColumnasRowChangeEventHandler(ByVal sender As Object, ByVal e As DetalleColumnasRowChangeEvent)
    Public Class DetalleColumnasRowChangeEvent
        Inherits Global.System.EventArgs
        Private eventRow As DetalleColumnasRow
        Private eventAction As Global.System.Data.DataRowAction
        Public Sub New(ByVal row As DetalleColumnasRow, ByVal action As Global.System.Data.DataRowAction)
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        Public ReadOnly Property Row() As DetalleColumnasRow
            Get
                Return Me.eventRow
            End Get
        End Property
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    <Global.System.Serializable()> _
    Partial Public Class columnas_visibles_disponiblesDataTable
        Inherits Global.System.Data.TypedTableBase(Of columnas_visibles_disponiblesRow)
        Private columnnombre As Global.System.Data.DataColumn
        Private columntitulo As Global.System.Data.DataColumn
        Public Sub New()
            Me.TableName = "columnas_visibles_disponibles"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.TableName = table.TableName
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub
        Public ReadOnly Property nombreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombre
            End Get
        End Property
        Public ReadOnly Property tituloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntitulo
            End Get
        End Property
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        Public Default ReadOnly Property Item(ByVal index As Integer) As columnas_visibles_disponiblesRow
            Get
                Return CType(Me.Rows(index), columnas_visibles_disponiblesRow)
            End Get
        End Property
        Public Event columnas_visibles_disponiblesRowChanging As columnas_visibles_disponiblesRowChangeEventHandler
        Public Event columnas_visibles_disponiblesRowChanged As columnas_visibles_disponiblesRowChangeEventHandler
        Public Event columnas_visibles_disponiblesRowDeleting As columnas_visibles_disponiblesRowChangeEventHandler
        Public Event columnas_visibles_disponiblesRowDeleted As columnas_visibles_disponiblesRowChangeEventHandler
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent columnas_visibles_disponiblesRowChanging(Me, New columnas_visibles_disponiblesRowChangeEvent(CType(e.Row, columnas_visibles_disponiblesRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent columnas_visibles_disponiblesRowChanged(Me, New columnas_visibles_disponiblesRowChangeEvent(CType(e.Row, columnas_visibles_disponiblesRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent columnas_visibles_disponiblesRowDeleting(Me, New columnas_visibles_disponiblesRowChangeEvent(CType(e.Row, columnas_visibles_disponiblesRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent columnas_visibles_disponiblesRowDeleted(Me, New columnas_visibles_disponiblesRowChangeEvent(CType(e.Row, columnas_visibles_disponiblesRow), e.Action))
        End Sub
        Public Overloads Sub Addcolumnas_visibles_disponiblesRow(ByVal row As columnas_visibles_disponiblesRow)
            Me.Rows.Add(row)
        End Sub
        Public Overloads Function Addcolumnas_visibles_disponiblesRow(ByVal nombre As String, ByVal titulo As String) As columnas_visibles_disponiblesRow
            Dim row As columnas_visibles_disponiblesRow = CType(Me.NewRow, columnas_visibles_disponiblesRow)
            row.ItemArray = New Object() {nombre, titulo}
            Me.Rows.Add(row)
            Return row
        End Function
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As columnas_visibles_disponiblesDataTable = CType(MyBase.Clone, columnas_visibles_disponiblesDataTable)
            cln.InitVars()
            Return cln
        End Function
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New columnas_visibles_disponiblesDataTable()
        End Function
        Friend Sub InitVars()
            Me.columnnombre = MyBase.Columns("nombre")
            Me.columntitulo = MyBase.Columns("titulo")
        End Sub
        Private Sub InitClass()
            Me.columnnombre = New Global.System.Data.DataColumn("nombre", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnombre)
            Me.columntitulo = New Global.System.Data.DataColumn("titulo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntitulo)
        End Sub
        Public Function Newcolumnas_visibles_disponiblesRow() As columnas_visibles_disponiblesRow
            Return CType(Me.NewRow, columnas_visibles_disponiblesRow)
        End Function
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New columnas_visibles_disponiblesRow(builder)
        End Function
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(columnas_visibles_disponiblesRow)
        End Function
        Public Sub Removecolumnas_visibles_disponiblesRow(ByVal row As columnas_visibles_disponiblesRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    Partial Public Class columnas_visibles_disponiblesRow
        Inherits Global.System.Data.DataRow
        Private tablecolumnas_visibles_disponibles As columnas_visibles_disponiblesDataTable
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablecolumnas_visibles_disponibles = CType(Me.Table, columnas_visibles_disponiblesDataTable)
        End Sub
        Public Property nombre() As String
            Get
                Return CType(Me(Me.tablecolumnas_visibles_disponibles.nombreColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tablecolumnas_visibles_disponibles.nombreColumn) = value
            End Set
        End Property
        Public Property titulo() As String
            Get
                Return CType(Me(Me.tablecolumnas_visibles_disponibles.tituloColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tablecolumnas_visibles_disponibles.tituloColumn) = value
            End Set
        End Property
    End Class
    Public Delegate Sub columnas_visibles_disponiblesRowChangeEventHandler(ByVal sender As Object, ByVal e As columnas_visibles_disponiblesRowChangeEvent)
    Public Class columnas_visibles_disponiblesRowChangeEvent
        Inherits Global.System.EventArgs
        Private eventRow As columnas_visibles_disponiblesRow
        Private eventAction As Global.System.Data.DataRowAction
        Public Sub New(ByVal row As columnas_visibles_disponiblesRow, ByVal action As Global.System.Data.DataRowAction)
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        Public ReadOnly Property Row() As columnas_visibles_disponiblesRow
            Get
                Return Me.eventRow
            End Get
        End Property
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    <Global.System.Serializable()> _
    Partial Public Class columnas_visibles_seleccionadasDataTable
        Inherits Global.System.Data.TypedTableBase(Of columnas_visibles_seleccionadasRow)
        Private columnnombre As Global.System.Data.DataColumn
        Private columntitulo As Global.System.Data.DataColumn
        Private columnconsecutivo As Global.System.Data.DataColumn
        Public Sub New()
            Me.TableName = "columnas_visibles_seleccionadas"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.TableName = table.TableName
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub
        Public ReadOnly Property nombreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombre
            End Get
        End Property
        Public ReadOnly Property tituloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntitulo
            End Get
        End Property
        Public ReadOnly Property consecutivoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnconsecutivo
            End Get
        End Property
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        Public Default ReadOnly Property Item(ByVal index As Integer) As columnas_visibles_seleccionadasRow
            Get
                Return CType(Me.Rows(index), columnas_visibles_seleccionadasRow)
            End Get
        End Property
        Public Event columnas_visibles_seleccionadasRowChanging As columnas_visibles_seleccionadasRowChangeEventHandler
        Public Event columnas_visibles_seleccionadasRowChanged As columnas_visibles_seleccionadasRowChangeEventHandler
        Public Event columnas_visibles_seleccionadasRowDeleting As columnas_visibles_seleccionadasRowChangeEventHandler
        Public Event columnas_visibles_seleccionadasRowDeleted As columnas_visibles_seleccionadasRowChangeEventHandler
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent columnas_visibles_seleccionadasRowChanging(Me, New columnas_visibles_seleccionadasRowChangeEvent(CType(e.Row, columnas_visibles_seleccionadasRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent columnas_visibles_seleccionadasRowChanged(Me, New columnas_visibles_seleccionadasRowChangeEvent(CType(e.Row, columnas_visibles_seleccionadasRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent columnas_visibles_seleccionadasRowDeleting(Me, New columnas_visibles_seleccionadasRowChangeEvent(CType(e.Row, columnas_visibles_seleccionadasRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent columnas_visibles_seleccionadasRowDeleted(Me, New columnas_visibles_seleccionadasRowChangeEvent(CType(e.Row, columnas_visibles_seleccionadasRow), e.Action))
        End Sub
        Public Overloads Sub Addcolumnas_visibles_seleccionadasRow(ByVal row As columnas_visibles_seleccionadasRow)
            Me.Rows.Add(row)
        End Sub
        Public Overloads Function Addcolumnas_visibles_seleccionadasRow(ByVal nombre As String, ByVal titulo As String, ByVal consecutivo As Integer) As columnas_visibles_seleccionadasRow
            Dim row As columnas_visibles_seleccionadasRow = CType(Me.NewRow, columnas_visibles_seleccionadasRow)
            row.ItemArray = New Object() {nombre, titulo, consecutivo}
            Me.Rows.Add(row)
            Return row
        End Function
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As columnas_visibles_seleccionadasDataTable = CType(MyBase.Clone, columnas_visibles_seleccionadasDataTable)
            cln.InitVars()
            Return cln
        End Function
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New columnas_visibles_seleccionadasDataTable()
        End Function
        Friend Sub InitVars()
            Me.columnnombre = MyBase.Columns("nombre")
            Me.columntitulo = MyBase.Columns("titulo")
            Me.columnconsecutivo = MyBase.Columns("consecutivo")
        End Sub
        Private Sub InitClass()
            Me.columnnombre = New Global.System.Data.DataColumn("nombre", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnombre)
            Me.columntitulo = New Global.System.Data.DataColumn("titulo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntitulo)
            Me.columnconsecutivo = New Global.System.Data.DataColumn("consecutivo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnconsecutivo)
        End Sub
        Public Function Newcolumnas_visibles_seleccionadasRow() As columnas_visibles_seleccionadasRow
            Return CType(Me.NewRow, columnas_visibles_seleccionadasRow)
        End Function
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New columnas_visibles_seleccionadasRow(builder)
        End Function
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(columnas_visibles_seleccionadasRow)
        End Function
        Public Sub Removecolumnas_visibles_seleccionadasRow(ByVal row As columnas_visibles_seleccionadasRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    Partial Public Class columnas_visibles_seleccionadasRow
        Inherits Global.System.Data.DataRow
        Private tablecolumnas_visibles_seleccionadas As columnas_visibles_seleccionadasDataTable
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablecolumnas_visibles_seleccionadas = CType(Me.Table, columnas_visibles_seleccionadasDataTable)
        End Sub
        Public Property nombre() As String
            Get
                Return CType(Me(Me.tablecolumnas_visibles_seleccionadas.nombreColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tablecolumnas_visibles_seleccionadas.nombreColumn) = value
            End Set
        End Property
        Public Property titulo() As String
            Get
                Return CType(Me(Me.tablecolumnas_visibles_seleccionadas.tituloColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tablecolumnas_visibles_seleccionadas.tituloColumn) = value
            End Set
        End Property
        Public Property consecutivo() As Integer
            Get
                Return CType(Me(Me.tablecolumnas_visibles_seleccionadas.consecutivoColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablecolumnas_visibles_seleccionadas.consecutivoColumn) = value
            End Set
        End Property
    End Class
    Public Delegate Sub columnas_visibles_seleccionadasRowChangeEventHandler(ByVal sender As Object, ByVal e As columnas_visibles_seleccionadasRowChangeEvent)
    Public Class columnas_visibles_seleccionadasRowChangeEvent
        Inherits Global.System.EventArgs
        Private eventRow As columnas_visibles_seleccionadasRow
        Private eventAction As Global.System.Data.DataRowAction
        Public Sub New(ByVal row As columnas_visibles_seleccionadasRow, ByVal action As Global.System.Data.DataRowAction)
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        Public ReadOnly Property Row() As columnas_visibles_seleccionadasRow
            Get
                Return Me.eventRow
            End Get
        End Property
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    <Global.System.Serializable()> _
    Partial Public Class DatosFiltroDataTable
        Inherits Global.System.Data.TypedTableBase(Of DatosFiltroRow)
        Private columncolumna As Global.System.Data.DataColumn
        Private columnfiltro As Global.System.Data.DataColumn
        Public Sub New()
            Me.TableName = "DatosFiltro"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.TableName = table.TableName
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub
        Public ReadOnly Property columnaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncolumna
            End Get
        End Property
        Public ReadOnly Property filtroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfiltro
            End Get
        End Property
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        Public Default ReadOnly Property Item(ByVal index As Integer) As DatosFiltroRow
            Get
                Return CType(Me.Rows(index), DatosFiltroRow)
            End Get
        End Property
        Public Event DatosFiltroRowChanging As DatosFiltroRowChangeEventHandler
        Public Event DatosFiltroRowChanged As DatosFiltroRowChangeEventHandler
        Public Event DatosFiltroRowDeleting As DatosFiltroRowChangeEventHandler
        Public Event DatosFiltroRowDeleted As DatosFiltroRowChangeEventHandler
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DatosFiltroRowChanging(Me, New DatosFiltroRowChangeEvent(CType(e.Row, DatosFiltroRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DatosFiltroRowChanged(Me, New DatosFiltroRowChangeEvent(CType(e.Row, DatosFiltroRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DatosFiltroRowDeleting(Me, New DatosFiltroRowChangeEvent(CType(e.Row, DatosFiltroRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DatosFiltroRowDeleted(Me, New DatosFiltroRowChangeEvent(CType(e.Row, DatosFiltroRow), e.Action))
        End Sub
        Public Overloads Sub AddDatosFiltroRow(ByVal row As DatosFiltroRow)
            Me.Rows.Add(row)
        End Sub
        Public Overloads Function AddDatosFiltroRow(ByVal columna As String, ByVal filtro As String) As DatosFiltroRow
            Dim row As DatosFiltroRow = CType(Me.NewRow, DatosFiltroRow)
            row.ItemArray = New Object() {columna, filtro}
            Me.Rows.Add(row)
            Return row
        End Function
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DatosFiltroDataTable = CType(MyBase.Clone, DatosFiltroDataTable)
            cln.InitVars()
            Return cln
        End Function
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DatosFiltroDataTable()
        End Function
        Friend Sub InitVars()
            Me.columncolumna = MyBase.Columns("columna")
            Me.columnfiltro = MyBase.Columns("filtro")
        End Sub
        Private Sub InitClass()
            Me.columncolumna = New Global.System.Data.DataColumn("columna", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncolumna)
            Me.columnfiltro = New Global.System.Data.DataColumn("filtro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfiltro)
        End Sub
        Public Function NewDatosFiltroRow() As DatosFiltroRow
            Return CType(Me.NewRow, DatosFiltroRow)
        End Function
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DatosFiltroRow(builder)
        End Function
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DatosFiltroRow)
        End Function
        Public Sub RemoveDatosFiltroRow(ByVal row As DatosFiltroRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    Partial Public Class DatosFiltroRow
        Inherits Global.System.Data.DataRow
        Private tableDatosFiltro As DatosFiltroDataTable
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDatosFiltro = CType(Me.Table, DatosFiltroDataTable)
        End Sub
        Public Property columna() As String
            Get
                Return CType(Me(Me.tableDatosFiltro.columnaColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableDatosFiltro.columnaColumn) = value
            End Set
        End Property
        Public Property filtro() As String
            Get
                Return CType(Me(Me.tableDatosFiltro.filtroColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableDatosFiltro.filtroColumn) = value
            End Set
        End Property
    End Class
    Public Delegate Sub DatosFiltroRowChangeEventHandler(ByVal sender As Object, ByVal e As DatosFiltroRowChangeEvent)
    Public Class DatosFiltroRowChangeEvent
        Inherits Global.System.EventArgs
        Private eventRow As DatosFiltroRow
        Private eventAction As Global.System.Data.DataRowAction
        Public Sub New(ByVal row As DatosFiltroRow, ByVal action As Global.System.Data.DataRowAction)
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        Public ReadOnly Property Row() As DatosFiltroRow
            Get
                Return Me.eventRow
            End Get
        End Property
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    <Global.System.Serializable()> _
    Partial Public Class filtroDataTable
        Inherits Global.System.Data.TypedTableBase(Of filtroRow)
        Private columncolumna As Global.System.Data.DataColumn
        Private columnvalor As Global.System.Data.DataColumn
        Public Sub New()
            Me.TableName = "filtro"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.TableName = table.TableName
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub
        Public ReadOnly Property columnaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncolumna
            End Get
        End Property
        Public ReadOnly Property valorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvalor
            End Get
        End Property
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        Public Default ReadOnly Property Item(ByVal index As Integer) As filtroRow
            Get
                Return CType(Me.Rows(index), filtroRow)
            End Get
        End Property
        Public Event filtroRowChanging As filtroRowChangeEventHandler
        Public Event filtroRowChanged As filtroRowChangeEventHandler
        Public Event filtroRowDeleting As filtroRowChangeEventHandler
        Public Event filtroRowDeleted As filtroRowChangeEventHandler
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent filtroRowChanging(Me, New filtroRowChangeEvent(CType(e.Row, filtroRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent filtroRowChanged(Me, New filtroRowChangeEvent(CType(e.Row, filtroRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent filtroRowDeleting(Me, New filtroRowChangeEvent(CType(e.Row, filtroRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent filtroRowDeleted(Me, New filtroRowChangeEvent(CType(e.Row, filtroRow), e.Action))
        End Sub
        Public Overloads Sub AddfiltroRow(ByVal row As filtroRow)
            Me.Rows.Add(row)
        End Sub
        Public Overloads Function AddfiltroRow(ByVal columna As String, ByVal valor As String) As filtroRow
            Dim row As filtroRow = CType(Me.NewRow, filtroRow)
            row.ItemArray = New Object() {columna, valor}
            Me.Rows.Add(row)
            Return row
        End Function
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As filtroDataTable = CType(MyBase.Clone, filtroDataTable)
            cln.InitVars()
            Return cln
        End Function
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New filtroDataTable()
        End Function
        Friend Sub InitVars()
            Me.columncolumna = MyBase.Columns("columna")
            Me.columnvalor = MyBase.Columns("valor")
        End Sub
        Private Sub InitClass()
            Me.columncolumna = New Global.System.Data.DataColumn("columna", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncolumna)
            Me.columnvalor = New Global.System.Data.DataColumn("valor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvalor)
        End Sub
        Public Function NewfiltroRow() As filtroRow
            Return CType(Me.NewRow, filtroRow)
        End Function
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New filtroRow(builder)
        End Function
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(filtroRow)
        End Function
        Public Sub RemovefiltroRow(ByVal row As filtroRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    Partial Public Class filtroRow
        Inherits Global.System.Data.DataRow
        Private tablefiltro As filtroDataTable
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablefiltro = CType(Me.Table, filtroDataTable)
        End Sub
        Public Property columna() As String
            Get
                Return CType(Me(Me.tablefiltro.columnaColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tablefiltro.columnaColumn) = value
            End Set
        End Property
        Public Property valor() As String
            Get
                Return CType(Me(Me.tablefiltro.valorColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tablefiltro.valorColumn) = value
            End Set
        End Property
    End Class
    Public Delegate Sub filtroRowChangeEventHandler(ByVal sender As Object, ByVal e As filtroRowChangeEvent)
    Public Class filtroRowChangeEvent
        Inherits Global.System.EventArgs
        Private eventRow As filtroRow
        Private eventAction As Global.System.Data.DataRowAction
        Public Sub New(ByVal row As filtroRow, ByVal action As Global.System.Data.DataRowAction)
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        Public ReadOnly Property Row() As filtroRow
            Get
                Return Me.eventRow
            End Get
        End Property
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    <Global.System.Serializable()> _
    Partial Public Class paginacionDataTable
        Inherits Global.System.Data.TypedTableBase(Of paginacionRow)
        Private columnvalor As Global.System.Data.DataColumn
        Private columnnombre As Global.System.Data.DataColumn
        Public Sub New()
            Me.TableName = "paginacion"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.TableName = table.TableName
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub
        Public ReadOnly Property valorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvalor
            End Get
        End Property
        Public ReadOnly Property nombreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombre
            End Get
        End Property
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        Public Default ReadOnly Property Item(ByVal index As Integer) As paginacionRow
            Get
                Return CType(Me.Rows(index), paginacionRow)
            End Get
        End Property
        Public Event paginacionRowChanging As paginacionRowChangeEventHandler
        Public Event paginacionRowChanged As paginacionRowChangeEventHandler
        Public Event paginacionRowDeleting As paginacionRowChangeEventHandler
        Public Event paginacionRowDeleted As paginacionRowChangeEventHandler
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent paginacionRowChanging(Me, New paginacionRowChangeEvent(CType(e.Row, paginacionRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent paginacionRowChanged(Me, New paginacionRowChangeEvent(CType(e.Row, paginacionRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent paginacionRowDeleting(Me, New paginacionRowChangeEvent(CType(e.Row, paginacionRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent paginacionRowDeleted(Me, New paginacionRowChangeEvent(CType(e.Row, paginacionRow), e.Action))
        End Sub
        Public Overloads Sub AddpaginacionRow(ByVal row As paginacionRow)
            Me.Rows.Add(row)
        End Sub
        Public Overloads Function AddpaginacionRow(ByVal valor As String, ByVal nombre As String) As paginacionRow
            Dim row As paginacionRow = CType(Me.NewRow, paginacionRow)
            row.ItemArray = New Object() {valor, nombre}
            Me.Rows.Add(row)
            Return row
        End Function
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As paginacionDataTable = CType(MyBase.Clone, paginacionDataTable)
            cln.InitVars()
            Return cln
        End Function
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New paginacionDataTable()
        End Function
        Friend Sub InitVars()
            Me.columnvalor = MyBase.Columns("valor")
            Me.columnnombre = MyBase.Columns("nombre")
        End Sub
        Private Sub InitClass()
            Me.columnvalor = New Global.System.Data.DataColumn("valor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvalor)
            Me.columnnombre = New Global.System.Data.DataColumn("nombre", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnombre)
        End Sub
        Public Function NewpaginacionRow() As paginacionRow
            Return CType(Me.NewRow, paginacionRow)
        End Function
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New paginacionRow(builder)
        End Function
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(paginacionRow)
        End Function
        Public Sub RemovepaginacionRow(ByVal row As paginacionRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    Partial Public Class paginacionRow
        Inherits Global.System.Data.DataRow
        Private tablepaginacion As paginacionDataTable
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablepaginacion = CType(Me.Table, paginacionDataTable)
        End Sub
        Public Property valor() As String
            Get
                Return CType(Me(Me.tablepaginacion.valorColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tablepaginacion.valorColumn) = value
            End Set
        End Property
        Public Property nombre() As String
            Get
                Return CType(Me(Me.tablepaginacion.nombreColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tablepaginacion.nombreColumn) = value
            End Set
        End Property
    End Class
    Public Delegate Sub paginacionRowChangeEventHandler(ByVal sender As Object, ByVal e As paginacionRowChangeEvent)
    Public Class paginacionRowChangeEvent
        Inherits Global.System.EventArgs
        Private eventRow As paginacionRow
        Private eventAction As Global.System.Data.DataRowAction
        Public Sub New(ByVal row As paginacionRow, ByVal action As Global.System.Data.DataRowAction)
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        Public ReadOnly Property Row() As paginacionRow
            Get
                Return Me.eventRow
            End Get
        End Property
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    <Global.System.Serializable()> _
    Partial Public Class columnasagrupamientoDataTable
        Inherits Global.System.Data.TypedTableBase(Of columnasagrupamientoRow)
        Private columnnombre As Global.System.Data.DataColumn
        Private columntitulo As Global.System.Data.DataColumn
        Private columnconsecutivo As Global.System.Data.DataColumn
        Public Sub New()
            Me.TableName = "columnasagrupamiento"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.TableName = table.TableName
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub
        Public ReadOnly Property nombreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombre
            End Get
        End Property
        Public ReadOnly Property tituloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntitulo
            End Get
        End Property
        Public ReadOnly Property consecutivoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnconsecutivo
            End Get
        End Property
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        Public Default ReadOnly Property Item(ByVal index As Integer) As columnasagrupamientoRow
            Get
                Return CType(Me.Rows(index), columnasagrupamientoRow)
            End Get
        End Property
        Public Event columnasagrupamientoRowChanging As columnasagrupamientoRowChangeEventHandler
        Public Event columnasagrupamientoRowChanged As columnasagrupamientoRowChangeEventHandler
        Public Event columnasagrupamientoRowDeleting As columnasagrupamientoRowChangeEventHandler
        Public Event columnasagrupamientoRowDeleted As columnasagrupamientoRowChangeEventHandler
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent columnasagrupamientoRowChanging(Me, New columnasagrupamientoRowChangeEvent(CType(e.Row, columnasagrupamientoRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent columnasagrupamientoRowChanged(Me, New columnasagrupamientoRowChangeEvent(CType(e.Row, columnasagrupamientoRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent columnasagrupamientoRowDeleting(Me, New columnasagrupamientoRowChangeEvent(CType(e.Row, columnasagrupamientoRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent columnasagrupamientoRowDeleted(Me, New columnasagrupamientoRowChangeEvent(CType(e.Row, columnasagrupamientoRow), e.Action))
        End Sub
        Public Overloads Sub AddcolumnasagrupamientoRow(ByVal row As columnasagrupamientoRow)
            Me.Rows.Add(row)
        End Sub
        Public Overloads Function AddcolumnasagrupamientoRow(ByVal nombre As String, ByVal titulo As String, ByVal consecutivo As Integer) As columnasagrupamientoRow
            Dim row As columnasagrupamientoRow = CType(Me.NewRow, columnasagrupamientoRow)
            row.ItemArray = New Object() {nombre, titulo, consecutivo}
            Me.Rows.Add(row)
            Return row
        End Function
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As columnasagrupamientoDataTable = CType(MyBase.Clone, columnasagrupamientoDataTable)
            cln.InitVars()
            Return cln
        End Function
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New columnasagrupamientoDataTable()
        End Function
        Friend Sub InitVars()
            Me.columnnombre = MyBase.Columns("nombre")
            Me.columntitulo = MyBase.Columns("titulo")
            Me.columnconsecutivo = MyBase.Columns("consecutivo")
        End Sub
        Private Sub InitClass()
            Me.columnnombre = New Global.System.Data.DataColumn("nombre", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnombre)
            Me.columntitulo = New Global.System.Data.DataColumn("titulo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntitulo)
            Me.columnconsecutivo = New Global.System.Data.DataColumn("consecutivo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnconsecutivo)
        End Sub
        Public Function NewcolumnasagrupamientoRow() As columnasagrupamientoRow
            Return CType(Me.NewRow, columnasagrupamientoRow)
        End Function
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New columnasagrupamientoRow(builder)
        End Function
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(columnasagrupamientoRow)
        End Function
        Public Sub RemovecolumnasagrupamientoRow(ByVal row As columnasagrupamientoRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    Partial Public Class columnasagrupamientoRow
        Inherits Global.System.Data.DataRow
        Private tablecolumnasagrupamiento As columnasagrupamientoDataTable
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablecolumnasagrupamiento = CType(Me.Table, columnasagrupamientoDataTable)
        End Sub
        Public Property nombre() As String
            Get
                Return CType(Me(Me.tablecolumnasagrupamiento.nombreColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tablecolumnasagrupamiento.nombreColumn) = value
            End Set
        End Property
        Public Property titulo() As String
            Get
                Return CType(Me(Me.tablecolumnasagrupamiento.tituloColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tablecolumnasagrupamiento.tituloColumn) = value
            End Set
        End Property
        Public Property consecutivo() As Integer
            Get
                Return CType(Me(Me.tablecolumnasagrupamiento.consecutivoColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablecolumnasagrupamiento.consecutivoColumn) = value
            End Set
        End Property
    End Class
    Public Delegate Sub columnasagrupamientoRowChangeEventHandler(ByVal sender As Object, ByVal e As columnasagrupamientoRowChangeEvent)
    Public Class columnasagrupamientoRowChangeEvent
        Inherits Global.System.EventArgs
        Private eventRow As columnasagrupamientoRow
        Private eventAction As Global.System.Data.DataRowAction
        Public Sub New(ByVal row As columnasagrupamientoRow, ByVal action As Global.System.Data.DataRowAction)
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        Public ReadOnly Property Row() As columnasagrupamientoRow
            Get
                Return Me.eventRow
            End Get
        End Property
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    <Global.System.Serializable()> _
    Partial Public Class columnasdisponiblesagrupamientoDataTable
        Inherits Global.System.Data.TypedTableBase(Of columnasdisponiblesagrupamientoRow)
        Private columnnombre As Global.System.Data.DataColumn
        Private columntitulo As Global.System.Data.DataColumn
        Public Sub New()
            Me.TableName = "columnasdisponiblesagrupamiento"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.TableName = table.TableName
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub
        Public ReadOnly Property nombreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombre
            End Get
        End Property
        Public ReadOnly Property tituloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntitulo
            End Get
        End Property
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        Public Default ReadOnly Property Item(ByVal index As Integer) As columnasdisponiblesagrupamientoRow
            Get
                Return CType(Me.Rows(index), columnasdisponiblesagrupamientoRow)
            End Get
        End Property
        Public Event columnasdisponiblesagrupamientoRowChanging As columnasdisponiblesagrupamientoRowChangeEventHandler
        Public Event columnasdisponiblesagrupamientoRowChanged As columnasdisponiblesagrupamientoRowChangeEventHandler
        Public Event columnasdisponiblesagrupamientoRowDeleting As columnasdisponiblesagrupamientoRowChangeEventHandler
        Public Event columnasdisponiblesagrupamientoRowDeleted As columnasdisponiblesagrupamientoRowChangeEventHandler
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent columnasdisponiblesagrupamientoRowChanging(Me, New columnasdisponiblesagrupamientoRowChangeEvent(CType(e.Row, columnasdisponiblesagrupamientoRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent columnasdisponiblesagrupamientoRowChanged(Me, New columnasdisponiblesagrupamientoRowChangeEvent(CType(e.Row, columnasdisponiblesagrupamientoRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent columnasdisponiblesagrupamientoRowDeleting(Me, New columnasdisponiblesagrupamientoRowChangeEvent(CType(e.Row, columnasdisponiblesagrupamientoRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent columnasdisponiblesagrupamientoRowDeleted(Me, New columnasdisponiblesagrupamientoRowChangeEvent(CType(e.Row, columnasdisponiblesagrupamientoRow), e.Action))
        End Sub
        Public Overloads Sub AddcolumnasdisponiblesagrupamientoRow(ByVal row As columnasdisponiblesagrupamientoRow)
            Me.Rows.Add(row)
        End Sub
        Public Overloads Function AddcolumnasdisponiblesagrupamientoRow(ByVal nombre As String, ByVal titulo As String) As columnasdisponiblesagrupamientoRow
            Dim row As columnasdisponiblesagrupamientoRow = CType(Me.NewRow, columnasdisponiblesagrupamientoRow)
            row.ItemArray = New Object() {nombre, titulo}
            Me.Rows.Add(row)
            Return row
        End Function
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As columnasdisponiblesagrupamientoDataTable = CType(MyBase.Clone, columnasdisponiblesagrupamientoDataTable)
            cln.InitVars()
            Return cln
        End Function
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New columnasdisponiblesagrupamientoDataTable()
        End Function
        Friend Sub InitVars()
            Me.columnnombre = MyBase.Columns("nombre")
            Me.columntitulo = MyBase.Columns("titulo")
        End Sub
        Private Sub InitClass()
            Me.columnnombre = New Global.System.Data.DataColumn("nombre", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnombre)
            Me.columntitulo = New Global.System.Data.DataColumn("titulo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntitulo)
        End Sub
        Public Function NewcolumnasdisponiblesagrupamientoRow() As columnasdisponiblesagrupamientoRow
            Return CType(Me.NewRow, columnasdisponiblesagrupamientoRow)
        End Function
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New columnasdisponiblesagrupamientoRow(builder)
        End Function
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(columnasdisponiblesagrupamientoRow)
        End Function
        Public Sub RemovecolumnasdisponiblesagrupamientoRow(ByVal row As columnasdisponiblesagrupamientoRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    Partial Public Class columnasdisponiblesagrupamientoRow
        Inherits Global.System.Data.DataRow
        Private tablecolumnasdisponiblesagrupamiento As columnasdisponiblesagrupamientoDataTable
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablecolumnasdisponiblesagrupamiento = CType(Me.Table, columnasdisponiblesagrupamientoDataTable)
        End Sub
        Public Property nombre() As String
            Get
                Return CType(Me(Me.tablecolumnasdisponiblesagrupamiento.nombreColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tablecolumnasdisponiblesagrupamiento.nombreColumn) = value
            End Set
        End Property
        Public Property titulo() As String
            Get
                Return CType(Me(Me.tablecolumnasdisponiblesagrupamiento.tituloColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tablecolumnasdisponiblesagrupamiento.tituloColumn) = value
            End Set
        End Property
    End Class
    Public Delegate Sub columnasdisponiblesagrupamientoRowChangeEventHandler(ByVal sender As Object, ByVal e As columnasdisponiblesagrupamientoRowChangeEvent)
    Public Class columnasdisponiblesagrupamientoRowChangeEvent
        Inherits Global.System.EventArgs
        Private eventRow As columnasdisponiblesagrupamientoRow
        Private eventAction As Global.System.Data.DataRowAction
        Public Sub New(ByVal row As columnasdisponiblesagrupamientoRow, ByVal action As Global.System.Data.DataRowAction)
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        Public ReadOnly Property Row() As columnasdisponiblesagrupamientoRow
            Get
                Return Me.eventRow
            End Get
        End Property
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    <Global.System.Serializable()> _
    Partial Public Class DetalleColumnas_DetalleDataTable
        Inherits Global.System.Data.TypedTableBase(Of DetalleColumnas_DetalleRow)
        Private columncolumna As Global.System.Data.DataColumn
        Private columnvalorcolumna As Global.System.Data.DataColumn
        Private columnvalor As Global.System.Data.DataColumn
        Private columnnombre As Global.System.Data.DataColumn
        Public Sub New()
            Me.TableName = "DetalleColumnas_Detalle"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.TableName = table.TableName
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub
        Public ReadOnly Property columnaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncolumna
            End Get
        End Property
        Public ReadOnly Property valorcolumnaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvalorcolumna
            End Get
        End Property
        Public ReadOnly Property valorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvalor
            End Get
        End Property
        Public ReadOnly Property nombreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombre
            End Get
        End Property
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        Public Default ReadOnly Property Item(ByVal index As Integer) As DetalleColumnas_DetalleRow
            Get
                Return CType(Me.Rows(index), DetalleColumnas_DetalleRow)
            End Get
        End Property
        Public Event DetalleColumnas_DetalleRowChanging As DetalleColumnas_DetalleRowChangeEventHandler
        Public Event DetalleColumnas_DetalleRowChanged As DetalleColumnas_DetalleRowChangeEventHandler
        Public Event DetalleColumnas_DetalleRowDeleting As DetalleColumnas_DetalleRowChangeEventHandler
        Public Event DetalleColumnas_DetalleRowDeleted As DetalleColumnas_DetalleRowChangeEventHandler
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DetalleColumnas_DetalleRowChanging(Me, New DetalleColumnas_DetalleRowChangeEvent(CType(e.Row, DetalleColumnas_DetalleRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DetalleColumnas_DetalleRowChanged(Me, New DetalleColumnas_DetalleRowChangeEvent(CType(e.Row, DetalleColumnas_DetalleRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DetalleColumnas_DetalleRowDeleting(Me, New DetalleColumnas_DetalleRowChangeEvent(CType(e.Row, DetalleColumnas_DetalleRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DetalleColumnas_DetalleRowDeleted(Me, New DetalleColumnas_DetalleRowChangeEvent(CType(e.Row, DetalleColumnas_DetalleRow), e.Action))
        End Sub
        Public Overloads Sub AddDetalleColumnas_DetalleRow(ByVal row As DetalleColumnas_DetalleRow)
            Me.Rows.Add(row)
        End Sub
        Public Overloads Function AddDetalleColumnas_DetalleRow(ByVal columna As String, ByVal valorcolumna As Object, ByVal valor As Object, ByVal nombre As String) As DetalleColumnas_DetalleRow
            Dim row As DetalleColumnas_DetalleRow = CType(Me.NewRow, DetalleColumnas_DetalleRow)
            row.ItemArray = New Object() {columna, valorcolumna, valor, nombre}
            Me.Rows.Add(row)
            Return row
        End Function
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DetalleColumnas_DetalleDataTable = CType(MyBase.Clone, DetalleColumnas_DetalleDataTable)
            cln.InitVars()
            Return cln
        End Function
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DetalleColumnas_DetalleDataTable()
        End Function
        Friend Sub InitVars()
            Me.columncolumna = MyBase.Columns("columna")
            Me.columnvalorcolumna = MyBase.Columns("valorcolumna")
            Me.columnvalor = MyBase.Columns("valor")
            Me.columnnombre = MyBase.Columns("nombre")
        End Sub
        Private Sub InitClass()
            Me.columncolumna = New Global.System.Data.DataColumn("columna", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncolumna)
            Me.columnvalorcolumna = New Global.System.Data.DataColumn("valorcolumna", GetType(Object), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvalorcolumna)
            Me.columnvalor = New Global.System.Data.DataColumn("valor", GetType(Object), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvalor)
            Me.columnnombre = New Global.System.Data.DataColumn("nombre", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnombre)
        End Sub
        Public Function NewDetalleColumnas_DetalleRow() As DetalleColumnas_DetalleRow
            Return CType(Me.NewRow, DetalleColumnas_DetalleRow)
        End Function
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DetalleColumnas_DetalleRow(builder)
        End Function
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DetalleColumnas_DetalleRow)
        End Function
        Public Sub RemoveDetalleColumnas_DetalleRow(ByVal row As DetalleColumnas_DetalleRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    Partial Public Class DetalleColumnas_DetalleRow
        Inherits Global.System.Data.DataRow
        Private tableDetalleColumnas_Detalle As DetalleColumnas_DetalleDataTable
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDetalleColumnas_Detalle = CType(Me.Table, DetalleColumnas_DetalleDataTable)
        End Sub
        Public Property columna() As String
            Get
                Return CType(Me(Me.tableDetalleColumnas_Detalle.columnaColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableDetalleColumnas_Detalle.columnaColumn) = value
            End Set
        End Property
        Public Property valorcolumna() As Object
            Get
                Return CType(Me(Me.tableDetalleColumnas_Detalle.valorcolumnaColumn), Object)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableDetalleColumnas_Detalle.valorcolumnaColumn) = value
            End Set
        End Property
        Public Property valor() As Object
            Get
                Return CType(Me(Me.tableDetalleColumnas_Detalle.valorColumn), Object)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableDetalleColumnas_Detalle.valorColumn) = value
            End Set
        End Property
        Public Property nombre() As String
            Get
                Return CType(Me(Me.tableDetalleColumnas_Detalle.nombreColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableDetalleColumnas_Detalle.nombreColumn) = value
            End Set
        End Property
    End Class
    Public Delegate Sub DetalleColumnas_DetalleRowChangeEventHandler(ByVal sender As Object, ByVal e As DetalleColumnas_DetalleRowChangeEvent)
    Public Class DetalleColumnas_DetalleRowChangeEvent
        Inherits Global.System.EventArgs
        Private eventRow As DetalleColumnas_DetalleRow
        Private eventAction As Global.System.Data.DataRowAction
        Public Sub New(ByVal row As DetalleColumnas_DetalleRow, ByVal action As Global.System.Data.DataRowAction)
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        Public ReadOnly Property Row() As DetalleColumnas_DetalleRow
            Get
                Return Me.eventRow
            End Get
        End Property
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    <Global.System.Serializable()> _
    Partial Public Class columnastotalesDataTable
        Inherits Global.System.Data.TypedTableBase(Of columnastotalesRow)
        Private columnnombre As Global.System.Data.DataColumn
        Private columntitulo As Global.System.Data.DataColumn
        Private columnconsecutivo As Global.System.Data.DataColumn
        Public Sub New()
            Me.TableName = "columnastotales"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.TableName = table.TableName
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub
        Public ReadOnly Property nombreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombre
            End Get
        End Property
        Public ReadOnly Property tituloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntitulo
            End Get
        End Property
        Public ReadOnly Property consecutivoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnconsecutivo
            End Get
        End Property
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        Public Default ReadOnly Property Item(ByVal index As Integer) As columnastotalesRow
            Get
                Return CType(Me.Rows(index), columnastotalesRow)
            End Get
        End Property
        Public Event columnastotalesRowChanging As columnastotalesRowChangeEventHandler
        Public Event columnastotalesRowChanged As columnastotalesRowChangeEventHandler
        Public Event columnastotalesRowDeleting As columnastotalesRowChangeEventHandler
        Public Event columnastotalesRowDeleted As columnastotalesRowChangeEventHandler
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent columnastotalesRowChanging(Me, New columnastotalesRowChangeEvent(CType(e.Row, columnastotalesRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent columnastotalesRowChanged(Me, New columnastotalesRowChangeEvent(CType(e.Row, columnastotalesRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent columnastotalesRowDeleting(Me, New columnastotalesRowChangeEvent(CType(e.Row, columnastotalesRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent columnastotalesRowDeleted(Me, New columnastotalesRowChangeEvent(CType(e.Row, columnastotalesRow), e.Action))
        End Sub
        Public Overloads Sub AddcolumnastotalesRow(ByVal row As columnastotalesRow)
            Me.Rows.Add(row)
        End Sub
        Public Overloads Function AddcolumnastotalesRow(ByVal nombre As String, ByVal titulo As String, ByVal consecutivo As Integer) As columnastotalesRow
            Dim row As columnastotalesRow = CType(Me.NewRow, columnastotalesRow)
            row.ItemArray = New Object() {nombre, titulo, consecutivo}
            Me.Rows.Add(row)
            Return row
        End Function
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As columnastotalesDataTable = CType(MyBase.Clone, columnastotalesDataTable)
            cln.InitVars()
            Return cln
        End Function
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New columnastotalesDataTable()
        End Function
        Friend Sub InitVars()
            Me.columnnombre = MyBase.Columns("nombre")
            Me.columntitulo = MyBase.Columns("titulo")
            Me.columnconsecutivo = MyBase.Columns("consecutivo")
        End Sub
        Private Sub InitClass()
            Me.columnnombre = New Global.System.Data.DataColumn("nombre", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnombre)
            Me.columntitulo = New Global.System.Data.DataColumn("titulo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntitulo)
            Me.columnconsecutivo = New Global.System.Data.DataColumn("consecutivo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnconsecutivo)
        End Sub
        Public Function NewcolumnastotalesRow() As columnastotalesRow
            Return CType(Me.NewRow, columnastotalesRow)
        End Function
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New columnastotalesRow(builder)
        End Function
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(columnastotalesRow)
        End Function
        Public Sub RemovecolumnastotalesRow(ByVal row As columnastotalesRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    Partial Public Class columnastotalesRow
        Inherits Global.System.Data.DataRow
        Private tablecolumnastotales As columnastotalesDataTable
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablecolumnastotales = CType(Me.Table, columnastotalesDataTable)
        End Sub
        Public Property nombre() As String
            Get
                Return CType(Me(Me.tablecolumnastotales.nombreColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tablecolumnastotales.nombreColumn) = value
            End Set
        End Property
        Public Property titulo() As String
            Get
                Return CType(Me(Me.tablecolumnastotales.tituloColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tablecolumnastotales.tituloColumn) = value
            End Set
        End Property
        Public Property consecutivo() As Integer
            Get
                Return CType(Me(Me.tablecolumnastotales.consecutivoColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablecolumnastotales.consecutivoColumn) = value
            End Set
        End Property
    End Class
    Public Delegate Sub columnastotalesRowChangeEventHandler(ByVal sender As Object, ByVal e As columnastotalesRowChangeEvent)
    Public Class columnastotalesRowChangeEvent
        Inherits Global.System.EventArgs
        Private eventRow As columnastotalesRow
        Private eventAction As Global.System.Data.DataRowAction
        Public Sub New(ByVal row As columnastotalesRow, ByVal action As Global.System.Data.DataRowAction)
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        Public ReadOnly Property Row() As columnastotalesRow
            Get
                Return Me.eventRow
            End Get
        End Property
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    Partial Public Class columnastotalesdisponiblesRow
        Inherits Global.System.Data.DataRow
        Private tablecolumnastotalesdisponibles As columnastotalesdisponiblesDataTable
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablecolumnastotalesdisponibles = CType(Me.Table, columnastotalesdisponiblesDataTable)
        End Sub
        Public Property nombre() As String
            Get
                Return CType(Me(Me.tablecolumnastotalesdisponibles.nombreColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tablecolumnastotalesdisponibles.nombreColumn) = value
            End Set
        End Property
        Public Property titulo() As String
            Get
                Return CType(Me(Me.tablecolumnastotalesdisponibles.tituloColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tablecolumnastotalesdisponibles.tituloColumn) = value
            End Set
        End Property
    End Class
    Public Delegate Sub columnastotalesdisponiblesRowChangeEventHandler(ByVal sender As Object, ByVal e As columnastotalesdisponiblesRowChangeEvent)
    Public Class columnastotalesdisponiblesRowChangeEvent
        Inherits Global.System.EventArgs
        Private eventRow As columnastotalesdisponiblesRow
        Private eventAction As Global.System.Data.DataRowAction
        Public Sub New(ByVal row As columnastotalesdisponiblesRow, ByVal action As Global.System.Data.DataRowAction)
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        Public ReadOnly Property Row() As columnastotalesdisponiblesRow
            Get
                Return Me.eventRow
            End Get
        End Property
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    Public Delegate Sub ColumnasRowChangeEventHandler(ByVal sender As Object, ByVal e As ColumnasRowChangeEvent)
    Public Class ColumnasRowChangeEvent
        Inherits Global.System.EventArgs
        Private eventRow As ColumnasRow
        Private eventAction As Global.System.Data.DataRowAction
        Public Sub New(ByVal row As ColumnasRow, ByVal action As Global.System.Data.DataRowAction)
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        Public ReadOnly Property Row() As ColumnasRow
            Get
                Return Me.eventRow
            End Get
        End Property
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    Partial Public Class ColumnasDataTable
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ColumnasDataTable()
        End Function
        Friend Sub InitVars()
            Me.columnnombre = MyBase.Columns("nombre")
            Me.columntitulo = MyBase.Columns("titulo")
            Me.columntipodato = MyBase.Columns("tipodato")
            Me.columntipocontrol = MyBase.Columns("tipocontrol")
            Me.columnsololectura = MyBase.Columns("sololectura")
            Me.columnvisible = MyBase.Columns("visible")
            Me.columnpermitenulos = MyBase.Columns("permitenulos")
            Me.columntipoletra = MyBase.Columns("tipoletra")
            Me.columnmaxlength = MyBase.Columns("maxlength")
            Me.columnvalordesecuencia = MyBase.Columns("valordesecuencia")
            Me.columncheckboxvalorhomologado = MyBase.Columns("checkboxvalorhomologado")
            Me.columnCheckBoxValorHomologadoVerdadero = MyBase.Columns("CheckBoxValorHomologadoVerdadero")
            Me.columnCheckBoxValorHomologadoFalso = MyBase.Columns("CheckBoxValorHomologadoFalso")
            Me.columntipoorden = MyBase.Columns("tipoorden")
            Me.columnPermiteModificarEnEdicion = MyBase.Columns("PermiteModificarEnEdicion")
            Me.columnAnchoColumnaAutomatico = MyBase.Columns("AnchoColumnaAutomatico")
            Me.columnAnchoColumnaManual = MyBase.Columns("AnchoColumnaManual")
            Me.columnEditarConDobleClic = MyBase.Columns("EditarConDobleClic")
            Me.columnFormato = MyBase.Columns("Formato")
            Me.columnFechaDelSistema = MyBase.Columns("FechaDelSistema")
            Me.columnVisibleVerColumnasLoad = MyBase.Columns("VisibleVerColumnasLoad")
            Me.columnVisibleVerColumnasChecked = MyBase.Columns("VisibleVerColumnasChecked")
            Me.columnAgrupacion = MyBase.Columns("Agrupacion")
            Me.columnReemplazarValores = MyBase.Columns("ReemplazarValores")
            Me.columnAutoIncrementValue = MyBase.Columns("AutoIncrementValue")
            Me.columnTotalizar = MyBase.Columns("Totalizar")
            Me.columnTag = MyBase.Columns("Tag")
        End Sub
        Private Sub InitClass()
            Me.columnnombre = New Global.System.Data.DataColumn("nombre", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnombre)
            Me.columntitulo = New Global.System.Data.DataColumn("titulo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntitulo)
            Me.columntipodato = New Global.System.Data.DataColumn("tipodato", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipodato)
            Me.columntipocontrol = New Global.System.Data.DataColumn("tipocontrol", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipocontrol)
            Me.columnsololectura = New Global.System.Data.DataColumn("sololectura", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsololectura)
            Me.columnvisible = New Global.System.Data.DataColumn("visible", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvisible)
            Me.columnpermitenulos = New Global.System.Data.DataColumn("permitenulos", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpermitenulos)
            Me.columntipoletra = New Global.System.Data.DataColumn("tipoletra", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipoletra)
            Me.columnmaxlength = New Global.System.Data.DataColumn("maxlength", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmaxlength)
            Me.columnvalordesecuencia = New Global.System.Data.DataColumn("valordesecuencia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvalordesecuencia)
            Me.columncheckboxvalorhomologado = New Global.System.Data.DataColumn("checkboxvalorhomologado", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncheckboxvalorhomologado)
            Me.columnCheckBoxValorHomologadoVerdadero = New Global.System.Data.DataColumn("CheckBoxValorHomologadoVerdadero", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCheckBoxValorHomologadoVerdadero)
            Me.columnCheckBoxValorHomologadoFalso = New Global.System.Data.DataColumn("CheckBoxValorHomologadoFalso", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCheckBoxValorHomologadoFalso)
            Me.columntipoorden = New Global.System.Data.DataColumn("tipoorden", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipoorden)
            Me.columnPermiteModificarEnEdicion = New Global.System.Data.DataColumn("PermiteModificarEnEdicion", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPermiteModificarEnEdicion)
            Me.columnAnchoColumnaAutomatico = New Global.System.Data.DataColumn("AnchoColumnaAutomatico", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnchoColumnaAutomatico)
            Me.columnAnchoColumnaManual = New Global.System.Data.DataColumn("AnchoColumnaManual", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnchoColumnaManual)
            Me.columnEditarConDobleClic = New Global.System.Data.DataColumn("EditarConDobleClic", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEditarConDobleClic)
            Me.columnFormato = New Global.System.Data.DataColumn("Formato", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormato)
            Me.columnFechaDelSistema = New Global.System.Data.DataColumn("FechaDelSistema", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFechaDelSistema)
            Me.columnVisibleVerColumnasLoad = New Global.System.Data.DataColumn("VisibleVerColumnasLoad", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVisibleVerColumnasLoad)
            Me.columnVisibleVerColumnasChecked = New Global.System.Data.DataColumn("VisibleVerColumnasChecked", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVisibleVerColumnasChecked)
            Me.columnAgrupacion = New Global.System.Data.DataColumn("Agrupacion", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgrupacion)
            Me.columnReemplazarValores = New Global.System.Data.DataColumn("ReemplazarValores", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReemplazarValores)
            Me.columnAutoIncrementValue = New Global.System.Data.DataColumn("AutoIncrementValue", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAutoIncrementValue)
            Me.columnTotalizar = New Global.System.Data.DataColumn("Totalizar", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalizar)
            Me.columnTag = New Global.System.Data.DataColumn("Tag", GetType(Object), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTag)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnnombre}, True))
            Me.columnnombre.AllowDBNull = False
            Me.columnnombre.Unique = True
        End Sub
        Public Function NewColumnasRow() As ColumnasRow
            Return CType(Me.NewRow, ColumnasRow)
        End Function
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ColumnasRow(builder)
        End Function
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ColumnasRow)
        End Function
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ColumnasRowChanging(Me, New ColumnasRowChangeEvent(CType(e.Row, ColumnasRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ColumnasRowChanged(Me, New ColumnasRowChangeEvent(CType(e.Row, ColumnasRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ColumnasRowDeleting(Me, New ColumnasRowChangeEvent(CType(e.Row, ColumnasRow), e.Action))
        End Sub
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ColumnasRowDeleted(Me, New ColumnasRowChangeEvent(CType(e.Row, ColumnasRow), e.Action))
        End Sub
        Public Sub RemoveColumnasRow(ByVal row As ColumnasRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    Partial Public Class ColumnasRow
        Public Property AnchoColumnaAutomatico() As Boolean
            Get
                Return CType(Me(Me.tableColumnas.AnchoColumnaAutomaticoColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableColumnas.AnchoColumnaAutomaticoColumn) = value
            End Set
        End Property
        Public Property AnchoColumnaManual() As Integer
            Get
                Return CType(Me(Me.tableColumnas.AnchoColumnaManualColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableColumnas.AnchoColumnaManualColumn) = value
            End Set
        End Property
        Public Property EditarConDobleClic() As Boolean
            Get
                Return CType(Me(Me.tableColumnas.EditarConDobleClicColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableColumnas.EditarConDobleClicColumn) = value
            End Set
        End Property
        Public Property Formato() As String
            Get
                Return CType(Me(Me.tableColumnas.FormatoColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableColumnas.FormatoColumn) = value
            End Set
        End Property
        Public Property FechaDelSistema() As Boolean
            Get
                Return CType(Me(Me.tableColumnas.FechaDelSistemaColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableColumnas.FechaDelSistemaColumn) = value
            End Set
        End Property
        Public Property VisibleVerColumnasLoad() As Short
            Get
                Return CType(Me(Me.tableColumnas.VisibleVerColumnasLoadColumn), Short)
            End Get
            Set(ByVal value As Short)
                Me(Me.tableColumnas.VisibleVerColumnasLoadColumn) = value
            End Set
        End Property
        Public Property VisibleVerColumnasChecked() As Short
            Get
                Return CType(Me(Me.tableColumnas.VisibleVerColumnasCheckedColumn), Short)
            End Get
            Set(ByVal value As Short)
                Me(Me.tableColumnas.VisibleVerColumnasCheckedColumn) = value
            End Set
        End Property
        Public Property Agrupacion() As Boolean
            Get
                Return CType(Me(Me.tableColumnas.AgrupacionColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableColumnas.AgrupacionColumn) = value
            End Set
        End Property
        Public Property ReemplazarValores() As String
            Get
                Return CType(Me(Me.tableColumnas.ReemplazarValoresColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableColumnas.ReemplazarValoresColumn) = value
            End Set
        End Property
        Public Property AutoIncrementValue() As Boolean
            Get
                Return CType(Me(Me.tableColumnas.AutoIncrementValueColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableColumnas.AutoIncrementValueColumn) = value
            End Set
        End Property
        Public Property Totalizar() As Boolean
            Get
                Return CType(Me(Me.tableColumnas.TotalizarColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableColumnas.TotalizarColumn) = value
            End Set
        End Property
        Public Property Tag() As Object
            Get
                Return CType(Me(Me.tableColumnas.TagColumn), Object)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableColumnas.TagColumn) = value
            End Set
        End Property
    End Class
End Class
