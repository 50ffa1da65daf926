''' <summary>
''' Plain data record for an item type: code, description, owner ID, state, audit fields, version,
''' four further String properties and an overridable owner reference, with no logic or validation.
''' </summary>
Public Class TMT_ITEM_TYPES

    Public Property ITT_ID As Long

    Public Property ITT_CODE As String

    Public Property ITT_DESCRIPTION As String

    Public Property ITT_OWNER_ID As Long

    Public Property ITT_CREATED_BY As String

    Public Property ITT_CREATED_ON As DateTime

    Public Property ITT_MODIFIED_BY As String

    Public Property ITT_MODIFIED_ON As DateTime

    Public Property ITT_VERSION As Long

    Public Property ITT_DELETED As String

    Public Property ITT_STATE As String

    ''' <summary>
    ''' Typed as String, unlike the DateTime ITT_CREATED_ON; nothing here keeps the two in step.
    ''' </summary>
    Public Property ITT_CREATED_DATE As String

    Public Property ITT_LOT As String

    Public Property ITT_EXPIRY_DATE As String

    Public Property ITT_SERIAL As String

    Public Property ITT_WEIGHING As String

    Public Overridable Property TMT_OWNERS As TMT_OWNERS

End Class

''' <summary>
''' Reduced form holding just description and ID.
''' </summary>
Public Class TMT_ITEM_TYPES_VL
    Public Property ITT_DESCRIPTION As String
    Public Property ITT_ID As Long


End Class
