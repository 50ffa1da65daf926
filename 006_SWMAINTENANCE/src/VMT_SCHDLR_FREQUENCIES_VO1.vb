' Holds a code, name and description, with no behaviour.
Option Explicit On
Public Class VMT_SCHDLR_FREQUENCIES_VO1
    Public Property SCFQ_CODE() As String
    Public Property SCFQ_NAME() As String
    Public Property SCFQ_DESCRIPTION() As String
End Class
