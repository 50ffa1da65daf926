' Holds one restriction conjunction with its name, alias, state and audit columns, plus the
' restrictions that refer to it.
Imports System.Data.Entity

Public Class TMT_RESTRICTION_CONJUCTIONS

    Public Property RSC_ID As Long
    Public Property RSC_NAME As String
    Public Property RSC_ALIAS As String
    Public Property RSC_STATE As String
    Public Property RSC_CREATED_BY As String
    Public Property RSC_CREATED_ON As Date
    Public Property RSC_MODIFIED_BY As String
    Public Property RSC_MODIFIED_ON As Date
    Public Property RSC_VERSION As Long
    Public Property RSC_DELETED As String

    ''' <summary>
    ''' Begins empty rather than Nothing, so callers can iterate or add without a null check.
    ''' </summary>
    Public Overridable Property TMT_RESTRICTIONS As ICollection(Of TMT_RESTRICTIONS) = New HashSet(Of TMT_RESTRICTIONS)

End Class
