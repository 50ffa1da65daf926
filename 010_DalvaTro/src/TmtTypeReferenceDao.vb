Imports System.Resources
''' <summary>
''' The kinds of document an LPN booking refers to (VIN_LPN_BOOKINGS_VO3.LPB_TYPE_REFERENCE).
''' </summary>
Public Class TmtTypeReferenceDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The placeholder first (code "0", every kind), then outbound order ("O") and task ("T").
    ''' </summary>
    Public Function GetCList() As List(Of TMT_TYPE_REF_VL)
        Dim list As New List(Of TMT_TYPE_REF_VL)
        Using rs As New ResXResourceSet(My.Resources.langFile)
            list.Add(New TMT_TYPE_REF_VL With {.CODE = rs.GetString("DdlFirstValueId"), .DESCRIPTION = rs.GetString("DdlFirstValueName")})
            list.Add(New TMT_TYPE_REF_VL With {.CODE = "O", .DESCRIPTION = rs.GetString("TmtTypeReferenceOrderValue")})
            list.Add(New TMT_TYPE_REF_VL With {.CODE = "T", .DESCRIPTION = rs.GetString("TmtTypeReferenceTaskValue")})
        End Using
        Return list
    End Function
End Class
