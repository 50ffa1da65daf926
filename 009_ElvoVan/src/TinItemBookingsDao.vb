Imports ElvoVan.Helper
Imports System.Resources

Public Class TinItemBookingsDao

    Private Context As ContextOutbound

    Sub New(ByVal Context As ContextOutbound)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Next value of the TIN_ITEM_BOOKINGS_SEQ sequence.
    ''' </summary>
    Public Function GetUID() As Long
        Try
            Return Util.GetSequence("TIN_ITEM_BOOKINGS_SEQ", Context)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

#Region "Bookings Control Object"

    ''' <summary>
    ''' Get Specific values
    ''' </summary>
    ''' <param name="ItemId">Item Id</param>
    Function GetSpecsValues(ItemId As Long) As List(Of TOB_BOOKING_CRITERIA_VL)

        ' The first entry has an empty code and serves as the dropdown's first choice.
        Dim result As New List(Of TOB_BOOKING_CRITERIA_VL)

        Using resxFiles = New ResXResourceSet(My.Resources.langFile)
            Dim item1 As New TOB_BOOKING_CRITERIA_VL()
            item1.CODE = ""
            item1.DESCRIPTION = resxFiles.GetString("DdlFirstValueName")
            result.Add(item1)

            Dim item2 As New TOB_BOOKING_CRITERIA_VL()
            ' Each code holds a tag and a column name joined by a comma, such as T01 and LPN_CODE.
            item2.CODE = "T01,LPN_CODE"
            item2.DESCRIPTION = "Lpn"
            result.Add(item2)

            Dim item3 As New TOB_BOOKING_CRITERIA_VL()
            item3.CODE = "T02,LPI_LOT"
            item3.DESCRIPTION = "Lote"
            result.Add(item3)

            Dim item4 As New TOB_BOOKING_CRITERIA_VL()
            item4.CODE = "T03,LPI_SERIAL"
            item4.DESCRIPTION = "Serial"
            result.Add(item4)

            Dim voMasterItem = (From o In Context.TMT_ITEMS
                  Where o.MAI_ID = ItemId).FirstOrDefault

        End Using

        Return result

    End Function

#End Region

#Region "Booking Stored Procedures Order Process Planning Creation"

    ''' <summary>
    ''' Books stock for one order through PK_BOOKING_SP_PROCESS_BOOKING for the given owner, depot
    ''' and strategy.
    ''' </summary>
    Public Sub CreateBooking(ByVal OutboundOrderId As Long,
                             ByVal OwnerId As Long,
                             ByVal DepotId As Long,
                             ByVal StrategyId As Long,
                             ByVal UName As String)

        Try
            Dim Msg As New ObjectParameter("p_Msg", "NULL")

            Context.PK_BOOKING_SP_PROCESS_BOOKING(OutboundOrderId, OwnerId, DepotId, StrategyId, UName, Msg)

            ' Any message other than EXIT_SUCCESS is thrown as an Exception carrying that message
            ' text.
            If Msg.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(Msg.Value)
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

#End Region

#Region "Booking Stored Procedures Order Process Planning Delete"

    ''' <summary>
    ''' Removes the bookings of one order for the given owner and depot.
    ''' </summary>
    Public Sub DeleteBooking(ByVal OutboundOrderId As Long,
                             ByVal OwnerId As Long,
                             ByVal DepotId As Long,
                             ByVal UName As String)

        Try

            Dim Msg As New ObjectParameter("p_Msg", "NULL")

            Context.PK_BOOKING_SP_DELETE_BOOKING_ORDER(OutboundOrderId, OwnerId, DepotId, UName, Msg)

            ' Any message other than EXIT_SUCCESS is thrown as an Exception carrying that message
            ' text.
            If Msg.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(Msg.Value)
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

#End Region


End Class
