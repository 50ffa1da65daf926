''' <summary>
''' Builds a dropdown list of item types for one owner from the context passed to the constructor.
''' GetCList queries the non-deleted types, sorts them by description ignoring case, and puts a
''' placeholder entry from Util.DropDownListFirstValue first.
''' </summary>
Public Class TmtItemTypesDao

    Private Context As ContextInventory

    Public Sub New(ByVal Context As ContextInventory)
        Me.Context = Context
    End Sub

    Public Function GetCList(OwnerId As Long, Optional State As String = Nothing) As List(Of TMT_ITEM_TYPES_VL)
        Try
            ' When State is given, types whose ITT_STATE equals it are left out, and only ID and
            ' description are selected.
            Dim LCol = Context.TMT_ITEM_TYPES _
                   .Where(Function(o) o.ITT_DELETED = "N" AndAlso
                          o.ITT_OWNER_ID = OwnerId AndAlso
                          (o.ITT_STATE <> State Or State = Nothing)) _
                    .OrderBy(Function(o) o.ITT_DESCRIPTION.ToLower()) _
                    .Select(Function(o) New With {
                        o.ITT_ID,
                        o.ITT_DESCRIPTION
                    })

            Dim CList As New List(Of TMT_ITEM_TYPES_VL)

            Dim First As New TMT_ITEM_TYPES_VL
            ' Element 0 of the placeholder pair is its text and element 1 its ID, which CLng must
            ' be able to read as a number.
            First.ITT_DESCRIPTION = Util.DropDownListFirstValue()(0)
            First.ITT_ID = CLng(Util.DropDownListFirstValue()(1))
            CList.Add(First)

            ' The query runs against the context here, when it is enumerated.
            For Each o In LCol
                Dim Unidad As New TMT_ITEM_TYPES_VL
                Unidad.ITT_ID = o.ITT_ID
                Unidad.ITT_DESCRIPTION = o.ITT_DESCRIPTION
                CList.Add(Unidad)
            Next

            Return CList
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
