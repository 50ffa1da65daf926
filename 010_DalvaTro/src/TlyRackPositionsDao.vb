Imports System.Resources
''' <summary>
''' Rack positions of the depot with their state and content (VLY_RACK_POSITIONS_VO2) and their
''' totals per state (VLY_RACK_POSITIONS_VO3), for the location map.
''' </summary>
Public Class TlyRackPositionsDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The placeholder (empty code), then even ("P") and odd ("I") columns.
    ''' </summary>
    Public Function GetPairOddColumns() As List(Of TLY_RACK_POSITIONS_COL_VL)
        Dim list As New List(Of TLY_RACK_POSITIONS_COL_VL)
        Using res As New ResXResourceSet(My.Resources.langFile)
            list.Add(New TLY_RACK_POSITIONS_COL_VL With {.CODE = "", .DESCRIPTION = res.GetString("DdlFirstValueName")})
            list.Add(New TLY_RACK_POSITIONS_COL_VL With {.CODE = "P", .DESCRIPTION = res.GetString("TlyRackPositionsColPValue")})
            list.Add(New TLY_RACK_POSITIONS_COL_VL With {.CODE = "I", .DESCRIPTION = res.GetString("TlyRackPositionsColIValue")})
        End Using
        Return list
    End Function

    ''' <summary>
    ''' The depot's rack positions. Zero ids and coordinates and empty texts are no filter; PairOdd
    ''' "P"/"I" keeps even/odd columns. The state flags pick the location states DL, DO, RI, RE and
    ''' BL; AllState, or no flag, keeps every state.
    ''' </summary>
    Public Function GetByFilter(DepotId As Long, OwnerId As Long, ItemId As Long, SectionId As Long, LaneId As Long, Column As Long, Height As Long, PairOdd As String, Depth As Long, LpnCode As String, Sku As String, Code As String, AllState As Boolean, DLState As Boolean, DOState As Boolean, RIState As Boolean, REState As Boolean, BLState As Boolean) As List(Of VLY_RACK_POSITIONS_VO2)
        Dim st As New List(Of String)
        If DLState Then st.Add("DL")
        If DOState Then st.Add("DO")
        If RIState Then st.Add("RI")
        If REState Then st.Add("RE")
        If BLState Then st.Add("BL")
        Dim AnyState As Boolean = AllState OrElse st.Count = 0
        Dim Even As Boolean = PairOdd = "P", Odd As Boolean = PairOdd = "I"
        Dim AnyLpn As Boolean = String.IsNullOrEmpty(LpnCode), AnySku As Boolean = String.IsNullOrEmpty(Sku), AnyCode As Boolean = String.IsNullOrEmpty(Code)
        Return (From o In Context.VLY_RACK_POSITIONS_VO2
                Where o.SEC_DEPOT_ID = DepotId AndAlso (OwnerId = 0 OrElse o.RCP_OWNER_ID = OwnerId) AndAlso (ItemId = 0 OrElse o.RCP_ITEM_ID = ItemId) _
                    AndAlso (SectionId = 0 OrElse o.SEC_ID = SectionId) AndAlso (LaneId = 0 OrElse o.LAN_ID = LaneId) _
                    AndAlso (Column = 0 OrElse o.RCP_COLUMN = Column) AndAlso (Height = 0 OrElse o.RCP_HEIGHT = Height) AndAlso (Depth = 0 OrElse o.RCP_DEPTH = Depth) _
                    AndAlso (Not Even OrElse o.RCP_COLUMN Mod 2 = 0) AndAlso (Not Odd OrElse o.RCP_COLUMN Mod 2 = 1) _
                    AndAlso (AnyLpn OrElse o.LPN_CODE = LpnCode) AndAlso (AnySku OrElse o.MAI_SKU = Sku) AndAlso (AnyCode OrElse o.RCP_CODE = Code) _
                    AndAlso (AnyState OrElse st.Contains(o.RCP_STATE))
                Order By o.SEC_DESCRIPTION, o.LAN_DESCRIPTION, o.RCP_COLUMN, o.RCP_HEIGHT, o.RCP_DEPTH
                Select o).ToList()
    End Function

    ''' <summary>
    ''' The number of positions per section and state, summed over the section when no owner or
    ''' item is given.
    ''' </summary>
    Public Function GetTotalByState(DepotId As Long, OwnerId As Long, ItemId As Long, SectionId As Long) As List(Of VLY_RACK_POSITIONS_VO3)
        Return (From o In Context.VLY_RACK_POSITIONS_VO3
                Where o.SEC_DEPOT_ID = DepotId AndAlso (OwnerId = 0 OrElse o.RCP_OWNER_ID = OwnerId) AndAlso (ItemId = 0 OrElse o.RCP_ITEM_ID = ItemId) _
                    AndAlso (SectionId = 0 OrElse o.SEC_ID = SectionId)
                Group By o.SEC_DEPOT_ID, o.SEC_ID, o.RCP_STATE, o.RLS_NAME Into Total = Sum(o.TOTAL)
                Order By SEC_ID, RCP_STATE
                Select SEC_DEPOT_ID, SEC_ID, RCP_STATE, RLS_NAME, Total).AsEnumerable() _
                .Select(Function(g) New VLY_RACK_POSITIONS_VO3 With {.SEC_DEPOT_ID = g.SEC_DEPOT_ID, .SEC_ID = g.SEC_ID, .RCP_STATE = g.RCP_STATE, .RLS_NAME = g.RLS_NAME, .TOTAL = g.Total}).ToList()
    End Function
End Class
