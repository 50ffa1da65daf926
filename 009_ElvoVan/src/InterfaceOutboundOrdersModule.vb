''' <summary>
''' State shared by the order import screens (SelectOrderByFileForm1/2): the grid rows that failed
''' validation, keyed by row index, holding the row.
''' </summary>
Public Module InterfaceOutboundOrdersModule
    Public ht_DgError As New Hashtable
End Module
