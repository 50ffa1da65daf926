' Charts the rows of a DatagridControlDataSet in a dialog, as a pie or as a 3D column chart.
' LoadControls fills the legend and value combos from the Columnas table, offering only numeric
' columns as values. btnGraficar_Click sums the value column per legend category and draws the
' chosen chart type, and btnExportar_Click saves that chart to an image file. Both charts share
' one drag state (mouseDownPoint, origRotation, origInclination). Each MouseMove handler acts only
' while mouseDownPoint is non-empty, turning drag distance into 3D rotation and inclination, and
' each MouseUp handler ends the drag by emptying it.
Imports System.Drawing.Imaging
Imports System.Windows.Forms.DataVisualization.Charting

Public Class BRIVIVIADatagridControlGraficarDialog
    ''' <summary>
    ''' _Datos supplies the column metadata (titulo, nombre, tipodato) used to fill the combos and
    ''' map a shown title to a data column name; _DatosGraficar holds the rows whose values are
    ''' plotted.
    ''' </summary>
    Private _Datos As DatagridControlDataSet = Nothing
    Private _DatosGraficar As DatagridControlDataSet.DatosDataTable = Nothing
    Private _Titulo As String = String.Empty
    ''' <summary>
    ''' Point.Empty is (0,0), so IsEmpty doubles as the not-dragging flag for both charts' MouseMove
    ''' handlers.
    ''' </summary>
    Private mouseDownPoint As Point = Point.Empty
    Private origRotation As Integer = 0
    Private origInclination As Integer = 0

    Public Sub New(Titulo As String, DatosControl As DatagridControlDataSet, DatosGraficar As DatagridControlDataSet.DatosDataTable)
        Try
            ' Llamada necesaria para el diseñador.
            InitializeComponent()

            ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
            _Datos = DatosControl
            _DatosGraficar = DatosGraficar
            _Titulo = Titulo

        Catch ex As Exception
            Throw ex
        End Try
        ' The MouseDown handlers are attached only after InitializeComponent has created the chart
        ' controls.
        AddHandler GraficoTorta.MouseDown, AddressOf GraficoTorta_MouseDown
        AddHandler GraficoBarras.MouseDown, AddressOf GraficoBarras_MouseDown
    End Sub

    ''' <summary>
    ''' Errors from LoadControls are shown in a message rather than propagated, so the dialog still
    ''' opens with whatever controls were filled.
    ''' </summary>
    Private Sub DatagridControlGraficarDialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LoadControls()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub LoadControls()
        Try
            GraficoBarras.ChartAreas(0).Area3DStyle.Inclination = 10

            For Each rowColumnas As DatagridControlDataSet.ColumnasRow In _Datos.Columnas
                cmbLeyenda.Items.Add(rowColumnas.Item("titulo"))

                ' Only columns whose tipodato resolves to a numeric type are offered as values,
                ' since their cells are summed when drawing.
                If CCLUtilidades.TipoDeDato(Type.GetType(rowColumnas.tipodato)) = CCLUtilidades.TipoDato.Numerico Then
                    cmbValores.Items.Add(rowColumnas.Item("titulo"))
                End If
            Next

            ' With no columns, or no numeric column for cmbValores, setting SelectedIndex to 0
            ' throws ArgumentOutOfRangeException, which reaches the Load handler's error message.
            cmbLeyenda.SelectedIndex = 0
            cmbTipoGrafico.SelectedIndex = 1
            cmbValores.SelectedIndex = 0

            ' Both charts stay hidden behind pnlArea until the first successful draw.
            pnlArea.BringToFront()

            GraficoBarras.Visible = False
            GraficoTorta.Visible = False
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub btnGraficar_Click(sender As Object, e As EventArgs) Handles btnGraficar.Click
        Try
            ' Index 0 counts as not chosen in every combo. Because LoadControls starts the legend
            ' and value combos at 0, the user must move both before anything is drawn.
            If cmbLeyenda.SelectedIndex > 0 And cmbTipoGrafico.SelectedIndex > 0 And cmbValores.SelectedIndex > 0 Then
                ' The Select filter maps the displayed title back to the column's nombre, which is
                ' the column name in _DatosGraficar; an unmatched title makes (0) throw, and the
                ' error is shown by the Catch.
                Dim nombreLeyenda As String = _Datos.Columnas.Select("titulo = '" & cmbLeyenda.SelectedItem & "'")(0).Item("nombre").ToString()
                Dim nombreValor As String = _Datos.Columnas.Select("titulo = '" & cmbValores.SelectedItem & "'")(0).Item("nombre").ToString()

                Dim i As Integer = 0

                Dim Datos As New Hashtable

                For Each row As DatagridControlDataSet.DatosRow In _DatosGraficar
                    ' Sums the value column per category, an empty value as 0: rows (A, 2),
                    ' (B, 5), (A, 3), (A, empty) give A = 5 and B = 5. A Hashtable keeps no
                    ' insertion order, so points follow hash order, not row order.
                    If Not Datos.ContainsKey(row.Item(nombreLeyenda)) Then
                        Datos.Add(row.Item(nombreLeyenda), If(IsDBNull(row.Item(nombreValor)), 0, row.Item(nombreValor)))
                    Else
                        Datos(row.Item(nombreLeyenda)) += If(IsDBNull(row.Item(nombreValor)), 0, row.Item(nombreValor))
                    End If
                Next

                Select Case cmbTipoGrafico.SelectedItem
                    Case "TORTA"


                        ' Clearing the series means point indexes restart at 0, so Points(i) below
                        ' addresses the point just added.
                        GraficoTorta.Series.Clear()

                        GraficoTorta.Titles(0).Text = _Titulo
                        GraficoTorta.Series.Add("serie").ChartType = DataVisualization.Charting.SeriesChartType.Pie
                        For Each row As DictionaryEntry In Datos
                            ' Each point is first added with Y = i as a placeholder, then its Y is
                            ' overwritten with the category total; "#VAL" labels the slice with
                            ' that Y value.
                            GraficoTorta.Series("serie").Points.Add(New Double() {i})
                            GraficoTorta.Series("serie").Points(i).YValues(0) = row.Value
                            GraficoTorta.Series("serie").Points(i).Label = "#VAL"
                            GraficoTorta.Series("serie").Points(i).LegendText = row.Key
                            GraficoTorta.Series("serie").Points(i).LegendToolTip = row.Key
                            GraficoTorta.Series("serie").Points(i).LabelToolTip = row.Key
                            i += 1
                        Next


                        ' Both charts can be visible after both types have been drawn, so the
                        ' z-order set here decides which one shows.
                        GraficoBarras.SendToBack()
                        GraficoTorta.BringToFront()
                        GraficoTorta.Visible = True
                    Case "BARRAS"
                        GraficoBarras.Series.Clear()
                        ' Legends are cleared for the column chart, so LegendText set below does
                        ' not appear; the category names show as axis labels instead.
                        GraficoBarras.Legends.Clear()

                        GraficoBarras.Titles(0).Text = _Titulo

                        GraficoBarras.ChartAreas(0).Area3DStyle.Enable3D = True
                        ' These 3D settings replace the inclination of 10 set in LoadControls on
                        ' every column draw.
                        GraficoBarras.ChartAreas(0).Area3DStyle.Inclination = 45
                        GraficoBarras.ChartAreas(0).Area3DStyle.PointDepth = 75
                        GraficoBarras.ChartAreas(0).Area3DStyle.PointGapDepth = 35

                        GraficoBarras.Series.Add("serie").ChartType = DataVisualization.Charting.SeriesChartType.Column
                        GraficoBarras.Series("serie").Palette = DataVisualization.Charting.ChartColorPalette.BrightPastel

                        GraficoBarras.ChartAreas(0).AxisX.TitleAlignment = StringAlignment.Center
                        GraficoBarras.ChartAreas(0).AxisX.IsMarginVisible = True

                        For Each row As DictionaryEntry In Datos
                            GraficoBarras.Series("serie").Points.Add(New Double() {i})
                            ' Explicit X values 0, 1, 2… give each category its own slot, with
                            ' AxisLabel supplying the category name under it.
                            GraficoBarras.Series("serie").Points(i).XValue = i
                            GraficoBarras.Series("serie").Points(i).YValues(0) = row.Value
                            GraficoBarras.Series("serie").Points(i).Label = "#VAL"
                            GraficoBarras.Series("serie").Points(i).AxisLabel = row.Key
                            GraficoBarras.Series("serie").Points(i).LegendText = row.Key
                            GraficoBarras.Series("serie").Points(i).LegendToolTip = row.Key
                            GraficoBarras.Series("serie").Points(i).LabelToolTip = row.Key
                            i += 1
                        Next

                        GraficoBarras.Series("serie").SmartLabelStyle.Enabled = True
                        ' With auto-fit off, axis labels keep a fixed font size instead of
                        ' shrinking to fit many categories.
                        GraficoBarras.ChartAreas(0).AxisX.IsLabelAutoFit = False

                        GraficoBarras.Series("serie").IsValueShownAsLabel = True

                        GraficoTorta.SendToBack()
                        GraficoBarras.BringToFront()
                        GraficoBarras.Visible = True
                End Select
            Else
                CCLUtilidades.ShowAlert("Es neecsario seleccionar los parametros requeridos para dibujar el grafico")
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub btnExportar_Click(sender As Object, e As EventArgs) Handles btnExportar.Click
        Try
            ' The chart exported is the one named by cmbTipoGrafico, not necessarily the one on
            ' screen; a type not yet drawn saves the chart as LoadControls left it.
            Select Case cmbTipoGrafico.SelectedItem
                Case "TORTA"
                    Dim path As String = String.Empty
                    Dim f As New SaveFileDialog()
                    f.DefaultExt = "png"
                    f.Filter = "png (*.png)|*png|jpeg (*.jpeg)|*.jpeg|bmp (*.bmp)|*.bmp"
                    If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        path = f.FileName
                        ' The title becomes the file name before its first dot, uppercased:
                        ' "C:\out\ventas.mes.png" gives "VENTAS". It stays until the next draw
                        ' resets it to _Titulo.
                        GraficoTorta.Titles(0).Text = path.Split("\")(path.Split("\").Length - 1).Split(".")(0).ToUpper
                        ' The image is written in PNG format whichever extension was picked in the
                        ' dialog.
                        GraficoTorta.SaveImage(path, ImageFormat.Png)
                        CCLUtilidades.ShowAlert("Grafica exportada con exito en la siguiente ubicación: " & vbCrLf & path)
                    End If
                Case "BARRAS"
                    Dim path As String = String.Empty
                    Dim f As New SaveFileDialog()
                    f.DefaultExt = "png"
                    f.Filter = "png (*.png)|*png|jpeg (*.jpeg)|*.jpeg|bmp (*.bmp)|*.bmp"
                    If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        path = f.FileName
                        GraficoBarras.Titles(0).Text = path.Split("\")(path.Split("\").Length - 1).Split(".")(0).ToUpper
                        GraficoBarras.SaveImage(path, ImageFormat.Png)
                        CCLUtilidades.ShowAlert("Grafica exportada con exito en la siguiente ubicación: " & vbCrLf & path)
                    End If
            End Select
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub btnSalir_Click(sender As Object, e As EventArgs) Handles btnSalir.Click
        Try
            ' Setting DialogResult closes the dialog when it is shown modally and reports OK to
            ' the caller.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub GraficoBarras_MouseMove(sender As Object, e As MouseEventArgs) Handles GraficoBarras.MouseMove

        Try
            Dim i As Integer
            Dim sum As Integer

            ' Moves only take effect between a press and MouseUp, while mouseDownPoint holds the
            ' press position.
            If Not mouseDownPoint.IsEmpty Then

                ' Dragging left gives a positive x and raises rotation; dragging right lowers it.
                Dim x As Integer = mouseDownPoint.X - e.X
                sum = origRotation
                ' Runs |x| + 1 times and the i <> x guard skips the last pass, so sum moves exactly
                ' |x| one-degree steps from origRotation.
                For i = 0 To x Step If(x < 0, -1, 1)
                    If i <> x Then
                        If x > 0 Then
                            ' Rotation wraps from 180 to -179 when rising and from -180 to 179
                            ' when falling, staying within -180..180. For example, origRotation
                            ' 178 with x = 4 gives 179, 180, -179, -178.
                            If sum >= 180 Then
                                sum = -180
                            End If
                            sum += 1
                        Else
                            If sum <= -180 Then
                                sum = 180
                            End If
                            sum -= 1
                        End If
                    End If
                Next
                GraficoBarras.ChartAreas(0).Area3DStyle.Rotation = sum

                ' Dragging down gives a positive y and raises inclination, with the same stepping
                ' as rotation but wrapping at ±90. For example, origInclination 10 with y = -3
                ' gives 7.
                Dim y As Integer = e.Y - mouseDownPoint.Y
                sum = origInclination
                For i = 0 To y Step If(y < 0, -1, 1)
                    If i <> y Then
                        If y > 0 Then
                            If sum >= 90 Then
                                sum = -90
                            End If
                            sum += 1
                        Else
                            If sum <= -90 Then
                                sum = 90
                            End If
                            sum -= 1
                        End If
                    End If
                Next
                GraficoBarras.ChartAreas(0).Area3DStyle.Inclination = sum

                ' Invalidate plus Update repaints immediately, so the chart turns while the mouse
                ' moves instead of waiting for the message queue.
                GraficoBarras.Invalidate()
                GraficoBarras.Update()
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub GraficoBarras_MouseUp(sender As Object, e As MouseEventArgs) Handles GraficoBarras.MouseUp
        ' Emptying mouseDownPoint ends the drag for both charts, since they share the field.
        GraficoBarras.Cursor = Cursors.Hand
        mouseDownPoint = Point.Empty
    End Sub

    Private Sub GraficoTorta_MouseMove(sender As Object, e As MouseEventArgs) Handles GraficoTorta.MouseMove

        Try
            Dim i As Integer
            Dim sum As Integer

            If Not mouseDownPoint.IsEmpty Then

                ' Same rotation and inclination stepping as the column chart, applied to the pie
                ' chart's area and starting from the same shared origRotation and origInclination.
                Dim x As Integer = mouseDownPoint.X - e.X
                sum = origRotation
                For i = 0 To x Step If(x < 0, -1, 1)
                    If i <> x Then
                        If x > 0 Then
                            If sum >= 180 Then
                                sum = -180
                            End If
                            sum += 1
                        Else
                            If sum <= -180 Then
                                sum = 180
                            End If
                            sum -= 1
                        End If
                    End If
                Next
                GraficoTorta.ChartAreas(0).Area3DStyle.Rotation = sum

                Dim y As Integer = e.Y - mouseDownPoint.Y
                sum = origInclination
                For i = 0 To y Step If(y < 0, -1, 1)
                    If i <> y Then
                        If y > 0 Then
                            If sum >= 90 Then
                                sum = -90
                            End If
                            sum += 1
                        Else
                            If sum <= -90 Then
                                sum = 90
                            End If
                            sum -= 1
                        End If
                    End If
                Next
                GraficoTorta.ChartAreas(0).Area3DStyle.Inclination = sum

                GraficoTorta.Invalidate()
                GraficoTorta.Update()
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub GraficoTorta_MouseUp(sender As Object, e As MouseEventArgs) Handles GraficoTorta.MouseUp
        ' Ends the pie drag the same way as the column chart's MouseUp, clearing the shared
        ' mouseDownPoint.
        GraficoTorta.Cursor = Cursors.Hand
        mouseDownPoint = Point.Empty
    End Sub
End Class
