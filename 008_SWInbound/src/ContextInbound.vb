Imports System.Data.Entity
Imports System.Data.Entity.Infrastructure

''' <summary>
''' Database-first context of the inbound orders; its model is the embedded ContextInbound.csdl,
''' .ssdl and .msl named by the connection string ContextInbound.
''' </summary>
Public Class ContextInbound
    Inherits DbContext

    Public Sub New()
        MyBase.New("name=ContextInbound")
    End Sub

    Protected Overrides Sub OnModelCreating(modelBuilder As DbModelBuilder)
        Throw New UnintentionalCodeFirstException()
    End Sub

    Public Property TIB_INBOUND_ORDERS As DbSet(Of TIB_INBOUND_ORDERS)
    Public Property TIB_INBOUND_ORDERLINES As DbSet(Of TIB_INBOUND_ORDERLINES)
    Public Property TIB_INBOUNDORDERS_ST As DbSet(Of TIB_INBOUNDORDERS_ST)
    Public Property TMT_PROVIDERS As DbSet(Of TMT_PROVIDERS)
    Public Property TMT_INBOUND_TYPES As DbSet(Of TMT_INBOUND_TYPES)
    Public Property VIB_INBOUND_ORDERS_VO1 As DbSet(Of VIB_INBOUND_ORDERS_VO1)
    Public Property VIB_INBOUND_ORDERLINES_VO1 As DbSet(Of VIB_INBOUND_ORDERLINES_VO1)
    Public Property VMT_PROVIDERS_VO1 As DbSet(Of VMT_PROVIDERS_VO1)

    ''' <summary>
    ''' Calls the stored procedure Name with the input values In, in order, followed by one output
    ''' parameter per name in Out; returns the output values by name.
    ''' </summary>
    Public Function CallProcedure(Name As String, [In] As Object(), ParamArray Out As String()) As Dictionary(Of String, Object)
        Dim Conn = Database.Connection
        Dim WasClosed = Conn.State <> ConnectionState.Open
        If WasClosed Then Conn.Open()
        Try
            Using Cmd = Conn.CreateCommand()
                Cmd.CommandText = Name
                Cmd.CommandType = CommandType.StoredProcedure
                For i = 0 To [In].Length - 1
                    Dim p = Cmd.CreateParameter()
                    p.ParameterName = "p_in" & i
                    p.Value = If([In](i), DBNull.Value)
                    Cmd.Parameters.Add(p)
                Next
                For Each o In Out
                    Dim p = Cmd.CreateParameter()
                    p.ParameterName = o
                    p.DbType = DbType.String
                    p.Size = 4000
                    p.Direction = ParameterDirection.Output
                    Cmd.Parameters.Add(p)
                Next
                Cmd.ExecuteNonQuery()
                Dim Result As New Dictionary(Of String, Object)
                For Each o In Out
                    Result(o) = Cmd.Parameters(o).Value
                Next
                Return Result
            End Using
        Finally
            If WasClosed Then Conn.Close()
        End Try
    End Function
End Class
