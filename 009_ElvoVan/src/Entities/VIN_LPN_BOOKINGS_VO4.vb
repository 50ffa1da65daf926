''' <summary>View VIN_LPN_BOOKINGS_VO4 of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VIN_LPN_BOOKINGS_VO4
End Class
