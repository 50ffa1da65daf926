' Holds one platform row with its code, description, type, state, audit stamps, version and
' deleted flag, plus links to its area and its packing slips; the slip set starts as an empty
' HashSet rather than Nothing.
Partial Public Class TLY_PLATFORMS

    Public Property PTF_ID As Long
    Public Property PTF_CODE As String
    Public Property PTF_DESCRIPTION As String
    Public Property PTF_TYPE As String
    Public Property PTF_PTFAREA_ID As Long
    Public Property PTF_STATE As String
    Public Property PTF_CREATED_BY As String
    Public Property PTF_CREATED_ON As DateTime
    Public Property PTF_MODIFIED_BY As String
    Public Property PTF_MODIFIED_ON As DateTime
    Public Property PTF_VERSION As Long
    Public Property PTF_DELETED As String


    Public Overridable Property TLY_PLATFORMS_AREAS As TLY_PLATFORMS_AREAS


    Public Overridable Property TIN_PACKING_SLIP As ICollection(Of TIN_PACKING_SLIP) = New HashSet(Of TIN_PACKING_SLIP)


End Class
