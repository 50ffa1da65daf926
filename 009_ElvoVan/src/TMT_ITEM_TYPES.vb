' Models an item type as a flat record: identity, code, description, owner ID, audit and version
' fields, and several string-typed settings. It also has two navigation properties, one to its
' items and one to its owner. The constructor fills only the items collection, so the owner
' reference stays Nothing until something assigns it.
Imports System.ComponentModel.DataAnnotations
Imports System.ComponentModel.DataAnnotations.Schema

Public Class TMT_ITEM_TYPES

    Public Sub New()
        ' Starts the collection empty rather than Nothing, so code can add items at once. The
        ' HashSet skips any item already present under the item type's equality.
        TMT_ITEMS = New HashSet(Of TMT_ITEMS)()
    End Sub

    Public Property ITT_ID As Long
    Public Property ITT_CODE As String
    Public Property ITT_DESCRIPTION As String
    Public Property ITT_OWNER_ID As Long
    Public Property ITT_CREATED_BY As String
    Public Property ITT_CREATED_ON As Date
    Public Property ITT_MODIFIED_BY As String
    Public Property ITT_MODIFIED_ON As Date
    Public Property ITT_VERSION As Long
    Public Property ITT_DELETED As String
    Public Property ITT_STATE As String
    Public Property ITT_CREATED_DATE As String
    Public Property ITT_LOT As String
    Public Property ITT_EXPIRY_DATE As String
    Public Property ITT_SERIAL As String
    Public Property ITT_WEIGHING As String
    Public Property ITT_ITEM_OUTBOUND_SERIAL As String

    ''' <summary>
    ''' Marked Overridable so a subclass, such as a lazy-loading proxy, can replace the getter.
    ''' </summary>
    Public Overridable Property TMT_ITEMS As ICollection(Of TMT_ITEMS)
    Public Overridable Property TMT_OWNERS As TMT_OWNERS
End Class
