Public Interface IServiceMain

    Function QueryHashTables() As Hashtable
    ''' <summary>
    ''' The result is typed Object, so callers must cast it to the type they expect.
    ''' </summary>
    Function CopyObject(ByVal src As Object, ByVal dst As Object) As Object

End Interface
