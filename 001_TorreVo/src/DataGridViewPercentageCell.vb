' Draws a non-editable grid cell as a gradient bar whose length is the numeric value's share of
' the cell width, with the percentage text painted over it. The base painter runs twice, before
' and after the bar, so the text stays on top.
Imports System.Windows.Forms
Imports System.Drawing

Public Class DataGridViewPercentageCell
    Inherits DataGridViewTextBoxCell

    Private brushPercent As Brush

    Public Sub New()
        MyBase.New()
        ' The "0%" format multiplies by 100, so a stored 0.25 displays as "25%".
        Style.Format = "0%"
    End Sub

    Public Overrides ReadOnly Property EditType As Type
        Get
            ' With no edit control type, the cell cannot be edited in place.
            Return Nothing
        End Get
    End Property

    Protected Overrides Sub Paint(graphics As Graphics, clipBounds As Rectangle, cellBounds As Rectangle, rowIndex As Integer, cellState As DataGridViewElementStates, value As Object, formattedValue As Object, errorText As String, cellStyle As DataGridViewCellStyle, advancedBorderStyle As DataGridViewAdvancedBorderStyle, paintParts As DataGridViewPaintParts)
        Dim dValue As Double = 0
        Dim numValue As Boolean
        ' Null, DBNull or non-numeric values leave dValue at 0, so no bar is drawn.
        If value Is Nothing OrElse IsDBNull(value) OrElse Not IsNumeric(value) Then
            numValue = False
        Else
            numValue = True
        End If
        Dim rc As New Rectangle
        If numValue Then
            dValue = CDbl(value)
        End If

        ' This first pass paints everything except the text.
        MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, DataGridViewPaintParts.Background Or DataGridViewPaintParts.Border Or DataGridViewPaintParts.ErrorIcon Or DataGridViewPaintParts.Focus Or DataGridViewPaintParts.SelectionBackground)
        If dValue > 0 Then
            rc.X = cellBounds.X + 5
            rc.Y = cellBounds.Y + 5
            ' Example: a cell 110 pixels wide holding 0.5 gets a 50-pixel bar inside the 5-pixel
            ' margins. Values above 1 fill the bar fully.
            rc.Width = CInt((cellBounds.Width - 10) * Math.Min(dValue, 1))
            rc.Height = cellBounds.Height - 10
            If rc.Width > 0 Then
                If brushPercent IsNot Nothing Then
                    brushPercent.Dispose()
                    brushPercent = Nothing
                End If
                ' The brush is built from this paint's rectangle, so it is recreated on every
                ' paint after the old one is disposed.
                brushPercent = New System.Drawing.Drawing2D.LinearGradientBrush(rc, Color.White, Color.DarkGray, System.Drawing.Drawing2D.LinearGradientMode.Vertical)
                graphics.FillRectangle(brushPercent, rc)
                graphics.DrawRectangle(Pens.DimGray, rc)
            End If
        End If
        ' The second pass draws only the text, over the bar.
        MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, DataGridViewPaintParts.ContentForeground)

    End Sub

End Class
