''' <summary>
''' Holds one flat record with no behavior: INA_ fields, plus SEC_ and DPT_ fields beside them. Only
''' DPT_ID is nullable, and every STATE and DELETED value is a String.
''' </summary>
Public Class VLY_INPUT_AREAS_VO1
    Public Property INA_ID As Int64
    Public Property INA_NAME As String
    Public Property INA_SECTION_ID As Int64
    Public Property INA_STATE As String
    Public Property INA_DELETED As String
    Public Property SEC_CODE As String
    Public Property SEC_DESCRIPTION As String
    Public Property SEC_STATE As String
    Public Property SEC_DELETED As String
    Public Property DPT_ID As Nullable(Of Int64)
    Public Property DPT_NAME As String
    Public Property DPT_STATE As String
    Public Property DPT_DELETED As String
End Class
