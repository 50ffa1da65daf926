''' <summary>
''' Records, after a grid sorts, the sort glyph and a "column-name direction" expression for the
''' column at SelectedColumnIndex, and can flip that glyph; also maps Booleans to "Y"/"N". Callers
''' set SelectedColumnIndex before calling GridViewSorted.
''' </summary>
Public Class BaseForm

    Private SortGlyphDirection As SortOrder = SortOrder.None
    Public SelectedColumnIndex As Integer = 0
    Public SortExpression As String = String.Empty

    Public Sub GridViewSorted(ByRef Grid As DataGridView, Optional ColumnHeaderOrder As Boolean = False)
        SortGlyphDirection = Grid.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection
        ' Only Ascending yields "Ascending"; None and Descending both yield "Descending", so
        ' column Name with glyph None gives "Name Descending". The expression reflects the glyph
        ' before any flip below.
        SortExpression = String.Format("{0} {1}", Grid.Columns(SelectedColumnIndex).Name, IIf(Grid.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection.Equals(SortOrder.Ascending), SortOrder.Ascending.ToString, SortOrder.Descending.ToString))
        If (ColumnHeaderOrder) Then
            ' Ascending becomes Descending; Descending or None becomes Ascending.
            Grid.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = IIf(Grid.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
        Else
            ' Puts back the glyph saved at the start, so the header is left as it was.
            Grid.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortGlyphDirection
        End If
    End Sub

    Public Function GetYorN(ByVal Value As Boolean) As String
        Return IIf(Value, "Y", "N")
    End Function

End Class
