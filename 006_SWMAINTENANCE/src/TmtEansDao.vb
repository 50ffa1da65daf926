''' <summary>
''' Kinds of EAN code (EAN-8, EAN-13, EAN-14, GS1-128...).
''' </summary>
Public Class TmtEansDao
    Private Context As MaintenanceContext
    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    Public Function GetList() As List(Of VMT_EANS_VO1)
        Return (From o In Context.VMT_EANS_VO1 Order By o.EAN_ID Select o).ToList
    End Function

    ''' <summary>The kinds by description, after the "select one" entry.</summary>
    Public Function GetCmbList() As List(Of VMT_EANS_VO1)
        Dim List As New List(Of VMT_EANS_VO1)
        List.Add(New VMT_EANS_VO1 With {.EAN_DESCRIPTION = DropDownListFirstValue(0), .EAN_ID = DropDownListFirstValue(1)})
        List.AddRange((From o In Context.VMT_EANS_VO1 Order By o.EAN_DESCRIPTION Select o).ToList)
        Return List
    End Function
End Class
