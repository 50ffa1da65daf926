' Renders a set of name/value rows as either a pie chart or a 3D column chart, with a title and a
' formula caption. The caller builds the control with a title, chart type and formula, fills Datos
' (for example through IndicatorDataControl.Add), and then calls LoadIndicator. LoadIndicator sums
' the value column per distinct legend-column entry and adds one chart point per entry. The legend
' and value column names must match columns in Datos.Data, or the row lookups fail.
Imports SigwareControlsC
Imports System.Windows.Forms.DataVisualization.Charting

Public Class BRIVIVIAIndicatorControl
    Enum TipoGrafico
        Torta = 1
        Barras = 2
    End Enum
    ''' <summary>
    ''' Prepares only the pie chart with an empty series and the title, so the pie shows its title
    ''' even before any data is loaded.
    ''' </summary>
    Sub New(ByVal Titulo As String, ByVal TipoGrafico As TipoGrafico, Formula As String)
        InitializeComponent()
        Me.Titulo = Titulo
        _TipoGrafico = TipoGrafico
        _Formula = Formula

        Me.NombreColumnaLeyenda = NombreColumnaLeyenda
        Me.NombreColumnaValor = NombreColumnaValor

        lblFormula.Text = _Formula

        GraficoTorta.Series.Clear()
        GraficoTorta.Titles(0).Text = _Titulo
        GraficoTorta.Series.Add("serie").ChartType = DataVisualization.Charting.SeriesChartType.Pie


    End Sub

    ''' <summary>
    ''' Fixed by the constructor. LoadIndicator draws nothing if this matches neither enum member.
    ''' </summary>
    Private _TipoGrafico As TipoGrafico = TipoGrafico.Torta
    Private _Formula As String = String.Empty
    Private _Leyenda As String = "Nombre"
    Public Property NombreColumnaLeyenda As String
        Get
            Return _Leyenda
        End Get
        Set(value As String)
            _Leyenda = value
        End Set
    End Property
    Private _Valor As String = "Valor"
    Public Property NombreColumnaValor As String
        Get
            Return _Valor
        End Get
        Set(value As String)
            _Valor = value
        End Set
    End Property
    Private _Titulo As String = String.Empty
    Public Property Titulo As String
        Get
            Return _Titulo
        End Get
        Set(value As String)
            _Titulo = value
        End Set
    End Property

    ''' <summary>
    ''' Starts as an empty table. Assigning a new instance changes the rows the next LoadIndicator
    ''' call reads.
    ''' </summary>
    Private _Datos As IndicatorDataControl = New IndicatorDataControl
    Public Property Datos As IndicatorDataControl
        Get
            Return _Datos
        End Get
        Set(value As IndicatorDataControl)
            _Datos = value
        End Set
    End Property

    ''' <summary>
    ''' Rebuilds the chosen chart from scratch on each call by clearing its series first, so
    ''' repeated calls do not stack points.
    ''' </summary>
    Public Sub LoadIndicator()


        If _TipoGrafico = TipoGrafico.Torta Then
            Dim x As Integer = 0

            'Torta
            GraficoTorta.Series.Clear()
            GraficoTorta.Titles(0).Text = _Titulo
            GraficoTorta.Series.Add("serie").ChartType = DataVisualization.Charting.SeriesChartType.Pie

            ' Groups rows by legend value and adds up their values with late-bound addition. For
            ' example, rows ("A",10), ("B",5), ("A",3) give A=13 and B=5, which become two slices.
            Dim hLeyenda As Hashtable
            hLeyenda = New Hashtable
            For Each Producto As DataRow In _Datos.Data.Rows
                If Not hLeyenda.ContainsKey(Producto.Item(_Leyenda)) Then
                    hLeyenda.Add(Producto.Item(_Leyenda), Producto.Item(_Valor))
                Else
                    hLeyenda.Item(Producto.Item(_Leyenda)) += Producto.Item(_Valor)
                End If
            Next

            ' Hashtable enumeration order is not insertion order, so slice order may differ from
            ' row order.
            For Each kv As DictionaryEntry In hLeyenda
                ' The point is added with a placeholder Y equal to its index. Because the series
                ' was just cleared, index x addresses this new point, whose Y is then overwritten
                ' with the summed value.
                GraficoTorta.Series("serie").Points.Add(New Double() {x})
                GraficoTorta.Series("serie").Points.Item(x).YValues(0) = kv.Value
                ' The "#VAL" keyword makes the chart draw the point's Y value as its label.
                GraficoTorta.Series("serie").Points.Item(x).Label = "#VAL"
                GraficoTorta.Series("serie").Points.Item(x).LegendText = kv.Key
                GraficoTorta.Series("serie").Points.Item(x).LegendToolTip = kv.Key
                GraficoTorta.Series("serie").Points.Item(x).LabelToolTip = kv.Key

                x += 1
            Next
        End If

        If _TipoGrafico = TipoGrafico.Barras Then
            Dim x As Integer = 0

            'Barras
            GraficoBarras.Series.Clear()
            ' Legends are removed for the column chart, so categories are identified by their axis
            ' labels instead.
            GraficoBarras.Legends.Clear()
            GraficoBarras.Titles(0).Text = _Titulo

            'seteamos que el grafico sea 3d
            GraficoBarras.ChartAreas(0).Area3DStyle.Enable3D = True

            'seteamos la inclinación del grafico
            GraficoBarras.ChartAreas(0).Area3DStyle.Inclination = 45

            'seteamos la profundidad del grafico
            GraficoBarras.ChartAreas(0).Area3DStyle.PointDepth = 75

            'seteamos la profundidad de las barras
            GraficoBarras.ChartAreas(0).Area3DStyle.PointGapDepth = 35

            GraficoBarras.Series.Add("serie").ChartType = DataVisualization.Charting.SeriesChartType.Column
            GraficoBarras.Series("serie").Palette = DataVisualization.Charting.ChartColorPalette.BrightPastel

            GraficoBarras.ChartAreas(0).AxisX.TitleAlignment = StringAlignment.Center
            GraficoBarras.ChartAreas(0).AxisX.IsMarginVisible = True

            Dim hLeyenda As Hashtable
            hLeyenda = New Hashtable
            For Each Producto As DataRow In _Datos.Data.Rows
                If Not hLeyenda.ContainsKey(Producto.Item(_Leyenda)) Then
                    hLeyenda.Add(Producto.Item(_Leyenda), Producto.Item(_Valor))
                Else
                    hLeyenda.Item(Producto.Item(_Leyenda)) += Producto.Item(_Valor)
                End If
            Next

            ' Same grouping as the pie branch. Each group becomes one column placed at X = 0, 1,
            ' 2, and so on, with the group's key as the axis label text.
            For Each kv As DictionaryEntry In hLeyenda
                GraficoBarras.Series("serie").Points.Add(New Double() {x})
                GraficoBarras.Series("serie").Points.Item(x).XValue = CType(x, Double)
                GraficoBarras.Series("serie").Points.Item(x).YValues(0) = kv.Value
                GraficoBarras.Series("serie").Points.Item(x).Label = "#VAL"
                GraficoBarras.Series("serie").Points.Item(x).AxisLabel = kv.Key
                GraficoBarras.Series("serie").Points.Item(x).LegendText = kv.Key
                GraficoBarras.Series("serie").Points.Item(x).LegendToolTip = kv.Key
                GraficoBarras.Series("serie").Points.Item(x).LabelToolTip = kv.Key
                x += 1
            Next

            GraficoBarras.Series("serie").SmartLabelStyle.Enabled = True

            ' Turning off auto-fit keeps axis labels at their set size instead of letting the
            ' chart shrink or wrap them.
            GraficoBarras.ChartAreas(0).AxisX.IsLabelAutoFit = False
            GraficoBarras.Series("serie").IsValueShownAsLabel = True

            ' Moves the column chart in front of the pie chart and shows it, so it covers the pie
            ' chart.
            GraficoTorta.SendToBack()
            GraficoBarras.BringToFront()
            GraficoBarras.Visible = True

        End If
    End Sub

End Class
Public Class IndicatorDataControl
    ''' <summary>
    ''' The typed table that LoadIndicator reads. Add appends a row through the table's generated
    ''' row method, passing the name and the value.
    ''' </summary>
    Public Data As New IndicatorDataSet.DatosDataTable
    Public Property Columns
    Public Sub Add(Nombre As String, Valor As Decimal)
        Data.AddDatosRow(Nombre, Valor)
    End Sub
End Class
