''' <summary>
''' Holds the two-letter LPN state codes as shared fields and reads the state catalogue from
''' TMT_LPNS_STATES in the given ContextInventory. GetList and GetByKey return rows whatever their
''' deleted flag. GetCList keeps only rows with LPS_DELETED = "N" and puts a placeholder from
''' DropDownListFirstValue first, for dropdown use.
''' </summary>
Public Class TinLpnsStates
    Public Shared Pregenerado As String = "PG"
    Public Shared ResideEnRecepcion As String = "RR"
    Public Shared ResideEnCuarentena As String = "RC"
    Public Shared ResideEnInventario As String = "RI"
    Public Shared TransitoInterno As String = "TI"
    Public Shared ResideEnWIP As String = "WI"
    Public Shared TransitoDeSalida As String = "TS"
    Public Shared ResideEnTiendas As String = "RT"

    Private Context As ContextInventory


    Public Sub New(ByVal Context As ContextInventory)
        Me.Context = Context
    End Sub
    Public Function GetList() As List(Of TMT_LPNS_STATES)
        Try
            Dim q = Context.TMT_LPNS_STATES
            Return q.ToList()
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function GetCList() As List(Of TMT_LPNS_STATES_VL)
        Try
            Dim qc = (From o In Context.TMT_LPNS_STATES
                      Where o.LPS_DELETED = "N"
                      Select o)
            Dim l As New List(Of TMT_LPNS_STATES_VL)
            Dim c As TMT_LPNS_STATES_VL
            c = New TMT_LPNS_STATES_VL
            c.LPS_DESCRIPTION = DropDownListFirstValue()(0)
            c.LPS_CODE = DropDownListFirstValue()(1)
            l.Add(c)
            ' Each catalogue row is copied into a new view object that carries only its code and
            ' description.
            For Each o In qc
                c = New TMT_LPNS_STATES_VL
                c.LPS_CODE = o.LPS_CODE
                c.LPS_DESCRIPTION = o.LPS_DESCRIPTION
                l.Add(c)
            Next
            Return l
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Matches on the state code. It returns Nothing when no row has that code, and it can return a
    ''' row flagged deleted.
    ''' </summary>
    Public Function GetByKey(ByVal Key As String) As TMT_LPNS_STATES
        Try
            Dim q = Context.TMT_LPNS_STATES.Where(Function(l) l.LPS_CODE = Key)
            Return q.FirstOrDefault()
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
