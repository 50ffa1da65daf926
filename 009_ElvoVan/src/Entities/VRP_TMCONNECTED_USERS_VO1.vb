''' <summary>View VRP_TMCONNECTED_USERS_VO1 of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VRP_TMCONNECTED_USERS_VO1
End Class
