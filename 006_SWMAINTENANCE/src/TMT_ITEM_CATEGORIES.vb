''' <summary>
''' Category of items, in a tree (ITC_ROOT_ID), with the data its items require.
''' </summary>
Public Class TMT_ITEM_CATEGORIES
    ''' <summary>
    ''' ITC_ID is the category's key. The class holds plain properties with no checks, so any
    ''' required value or range is kept by whatever fills it.
    ''' </summary>
    Public Property ITC_ID As Long
    Public Property ITC_OWNER_ID As Long
    Public Property ITC_DEPOT_ID As Long
    Public Property ITC_CODE As String
    Public Property ITC_NAME As String
    Public Property ITC_DESCRIPTION As String
    ''' <summary>
    ''' A category whose root id is Nothing has no root above it in the tree.
    ''' </summary>
    Public Property ITC_ROOT_ID As Nullable(Of Long)
    Public Property ITC_RSNI As String
    Public Property ITC_ITEM_LOT As String
    Public Property ITC_ITEM_SERIAL As String
    Public Property ITC_ITEM_CREATED_DATE As Nullable(Of Date)
    Public Property ITC_ITEM_EXPIRY_DATE As Nullable(Of Date)
    Public Property ITC_ITEM_WEIGHING As String
    Public Property ITC_ITEM_OUTBOUND_SERIAL As String
    Public Property ITC_CREATED_BY As String
    Public Property ITC_CREATED_ON As Nullable(Of Date)
    Public Property ITC_MODIFIED_BY As String
    Public Property ITC_MODIFIED_ON As Nullable(Of Date)
    ''' <summary>
    ''' ITC_VERSION is a non-nullable Long, so a new instance holds 0 until it is set.
    ''' </summary>
    Public Property ITC_VERSION As Long
    Public Property ITC_DELETED As String
End Class
