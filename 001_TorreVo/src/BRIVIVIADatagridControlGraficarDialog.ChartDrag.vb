Partial Class BRIVIVIADatagridControlGraficarDialog

    ' Pressing on a chart starts the drag that MouseMove turns into rotation and inclination:
    ' the press point and the angles at that moment are kept until MouseUp.
    Private Sub GraficoTorta_MouseDown(sender As Object, e As MouseEventArgs)
        mouseDownPoint = New Point(e.X, e.Y)
        origRotation = GraficoTorta.ChartAreas(0).Area3DStyle.Rotation
        origInclination = GraficoTorta.ChartAreas(0).Area3DStyle.Inclination
        GraficoTorta.Cursor = Cursors.SizeAll
    End Sub

    Private Sub GraficoBarras_MouseDown(sender As Object, e As MouseEventArgs)
        mouseDownPoint = New Point(e.X, e.Y)
        origRotation = GraficoBarras.ChartAreas(0).Area3DStyle.Rotation
        origInclination = GraficoBarras.ChartAreas(0).Area3DStyle.Inclination
        GraficoBarras.Cursor = Cursors.SizeAll
    End Sub

End Class
