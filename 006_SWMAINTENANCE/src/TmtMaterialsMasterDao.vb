''' <summary>
''' The item master (TMT_ITEMS through VMT_ITEMS_VO1) and what hangs from an item: its codes
''' (EANs), units of measure, replenishment locations, fields, components, kardex, audit and
''' stock. Saves go through the PK_MNTCE_ITEMS and PK_REPLENISH procedures; a procedure message
''' other than EXIT_SUCCESS is thrown.
''' </summary>
Public Class TmtMaterialsMasterDao
    Private Context As MaintenanceContext
    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Shared by every save in this class. The p_msg output is compared with EXIT_SUCCESS, and any
    ''' other value becomes the exception's message.
    ''' </summary>
    Private Shared Sub Check(ExecResult As ObjectParameter)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub

    ''' <summary>The owner's items, narrowed by SKU, second SKU, item type (0 for any), description,
    ''' state, slotting classification and any of their codes (EAN).</summary>
    Private Function Filter(OwnerId As Long, Sku As String, Sku2 As String, IdType As Long, Description As String, State As String, Clasification As String, EanCode As String) As IQueryable(Of VMT_ITEMS_VO1)
        ' EanCode must equal a code in VMT_ITEM_EANS_VO1; it is not a substring match. Any turns
        ' into a correlated existence test, so an item with several codes still appears only once.
        ' State and classification also match exactly, while SKU, second SKU and description match
        ' as case-insensitive substrings.
        Return From o In Context.VMT_ITEMS_VO1
               Where o.MAI_OWNER_ID = OwnerId _
               AndAlso (String.IsNullOrEmpty(Sku) OrElse o.MAI_SKU.ToLower.Contains(Sku.ToLower)) _
               AndAlso (String.IsNullOrEmpty(Sku2) OrElse o.MAI_SKU2.ToLower.Contains(Sku2.ToLower)) _
               AndAlso (IdType = 0 OrElse o.MAI_ITEMTYPE_ID = IdType) _
               AndAlso (String.IsNullOrEmpty(Description) OrElse o.MAI_DESCRIPTION.ToLower.Contains(Description.ToLower)) _
               AndAlso (String.IsNullOrEmpty(State) OrElse o.MAI_STATE = State) _
               AndAlso (String.IsNullOrEmpty(Clasification) OrElse o.MAI_SLOTTING_CLASSIFICATION = Clasification) _
               AndAlso (String.IsNullOrEmpty(EanCode) OrElse Context.VMT_ITEM_EANS_VO1.Any(Function(e) e.IEN_MAI_ID = o.MAI_ID AndAlso e.IEN_VALUE = EanCode))
               Select o
    End Function

    ''' <summary>
    ''' Paging arguments come before the filters here, unlike in Filter and GetListCount. The
    ''' default order is MAI_SKU, and Skip and Take both 0 return every match.
    ''' </summary>
    Public Function GetList(OwnerId As Long, Skip As Long, Take As Long, SortExpression As String, Sku As String, Sku2 As String, IdType As Long, Description As String, State As String, Clasification As String, EanCode As String) As List(Of VMT_ITEMS_VO1)
        Dim q = Filter(OwnerId, Sku, Sku2, IdType, Description, State, Clasification, EanCode)
        q = If(String.IsNullOrEmpty(SortExpression), q.OrderBy(Function(o) o.MAI_SKU), q.OrderBy(SortExpression))
        If Take = 0 AndAlso Skip = 0 Then Return q.ToList
        Return q.Skip(Skip).Take(Take).ToList
    End Function

    Public Function GetListCount(OwnerId As Long, Sku As String, Sku2 As String, IdType As Long, Description As String, State As String, Clasification As String, EanCode As String) As Integer
        ' Same Filter as GetList, so the count agrees with the pages, including the code test.
        Return Filter(OwnerId, Sku, Sku2, IdType, Description, State, Clasification, EanCode).Count
    End Function

    Public Function GetSpific(OwnerId As Long, Id As Long) As VMT_ITEMS_VO1
        ' Both owner and id must match, so an id belonging to another owner returns Nothing.
        Return (From o In Context.VMT_ITEMS_VO1 Where o.MAI_OWNER_ID = OwnerId AndAlso o.MAI_ID = Id Select o).FirstOrDefault
    End Function

    Public Function GetListItemType(OwnerId As Long) As List(Of VMT_ITEM_TYPES_VO1)
        ' Every item type of the owner, whatever its ITT_STATE, unlike GetListMaterialType, which
        ' keeps only "A".
        Return (From o In Context.VMT_ITEM_TYPES_VO1 Where o.ITT_OWNER_ID = OwnerId Order By o.ITT_DESCRIPTION Select o).ToList
    End Function

    ''' <summary>The owner's active item types, by description.</summary>
    Public Function GetListMaterialType(OwnerId As Long) As List(Of VMT_ITEM_TYPES_VO1)
        Return (From o In Context.VMT_ITEM_TYPES_VO1 Where o.ITT_OWNER_ID = OwnerId AndAlso o.ITT_STATE = "A" Order By o.ITT_DESCRIPTION Select o).ToList
    End Function

    Public Function GetListUoms(OwnerId As Long) As List(Of VIN_UOMS_VO1)
        ' The owner's units of measure whose UOM_STATE is "A", ordered by description.
        Return (From o In Context.VIN_UOMS_VO1 Where o.UOM_OWNER_ID = OwnerId AndAlso o.UOM_STATE = "A" Order By o.UOM_DESCRIPTION Select o).ToList
    End Function

    ''' <summary>The units of measure the item has been given.</summary>
    Public Function GetSpecificListUoms(Mai_Id As Long) As List(Of VIN_UOMS_VO1)
        ' Keeps a unit if any of the item's VMT_ITEM_UOMS_VO1 rows points at it, so a unit given
        ' to the item twice still appears once. The unit's state is not checked.
        Return (From o In Context.VIN_UOMS_VO1
                Where Context.VMT_ITEM_UOMS_VO1.Any(Function(u) u.ITU_ITEM_ID = Mai_Id AndAlso u.ITU_UOM_ID = o.UOM_ID)
                Order By o.UOM_DESCRIPTION
                Select o).ToList
    End Function

    ''' <summary>The owner's enabled quality states, by name.</summary>
    Public Function GetListQualityStates(OwnerId As Long) As List(Of VMT_QUALITY_STATES_VO1)
        Return (From o In Context.VMT_QUALITY_STATES_VO1 Where o.QST_OWNER_ID = OwnerId AndAlso o.QST_ENABLED = "Y" Order By o.QST_NAME Select o).ToList
    End Function

    Public Function GetListItemCategories(OwnerId As Long, DepotId As Long) As List(Of VMT_ITEM_CATEGORIES_VO1)
        ' Every category of the owner and depot, with no state condition, ordered by name.
        Return (From o In Context.VMT_ITEM_CATEGORIES_VO1 Where o.ITC_OWNER_ID = OwnerId AndAlso o.ITC_DEPOT_ID = DepotId Order By o.ITC_NAME Select o).ToList
    End Function

    Public Function GetListEans() As List(Of VMT_EANS_VO1)
        ' Every kind of code, not narrowed by owner, ordered by EAN_ID.
        Return (From o In Context.VMT_EANS_VO1 Order By o.EAN_ID Select o).ToList
    End Function

    Public Function GetListItemEans(Mai_Id As Decimal?) As List(Of VMT_ITEM_EANS_VO1)
        ' The item's codes ordered by IEN_ID; the id arrives as a nullable Decimal.
        Return (From o In Context.VMT_ITEM_EANS_VO1 Where o.IEN_MAI_ID = Mai_Id Order By o.IEN_ID Select o).ToList
    End Function

    Public Function GetListItemUoms(Item_Id As Long) As List(Of VMT_ITEM_UOMS_VO1)
        ' The item's unit rows, with their measures, ordered by ITU_ID.
        Return (From o In Context.VMT_ITEM_UOMS_VO1 Where o.ITU_ITEM_ID = Item_Id Order By o.ITU_ID Select o).ToList
    End Function

    Public Function GetListItemFields(Mai_Id As Long) As List(Of VMT_ITEMFIELDS_DETAIL_VO1)
        ' The item's field values, ordered by IFD_ID.
        Return (From o In Context.VMT_ITEMFIELDS_DETAIL_VO1 Where o.IFD_ITEM_ID = Mai_Id Order By o.IFD_ID Select o).ToList
    End Function

    ''' <summary>The components of an item (its bill of materials).</summary>
    Public Function GetListItemComponents(Item_Id As Long) As List(Of VMT_ITEM_COMPONENTS_VO1)
        ' Ordered by ICM_ID.
        Return (From o In Context.VMT_ITEM_COMPONENTS_VO1 Where o.ICM_ITEM_ID = Item_Id Order By o.ICM_ID Select o).ToList
    End Function

    ''' <summary>The item's movements, newest first.</summary>
    Public Function GetListItemKardex(Item_Id As Long) As List(Of VIN_ITEM_KARDEX_VO1)
        Return (From o In Context.VIN_ITEM_KARDEX_VO1 Where o.KAR_ITEM_ID = Item_Id Order By o.KAR_DATE Descending Select o).ToList
    End Function

    ''' <summary>The changes made to the item's fields, newest first.</summary>
    Public Function GetListItemAudit(Item_Id As Long) As List(Of VMT_ITEM_AUDIT_VO1)
        Return (From o In Context.VMT_ITEM_AUDIT_VO1 Where o.IAU_ITEM_ID = Item_Id Order By o.IAU_ID Descending Select o).ToList
    End Function

    Public Function GetListReplenishLocations(Mai_Id As Long) As List(Of VIN_REPLENISH_LOCATIONS_VO2)
        ' The item's replenishment locations, ordered by location code.
        Return (From o In Context.VIN_REPLENISH_LOCATIONS_VO2 Where o.RPL_ITEM_ID = Mai_Id Order By o.RCP_CODE Select o).ToList
    End Function

    ''' <summary>The SQL texts that list one page of the item's stock in the depot (key "1") and
    ''' count it (key "2"), as PK_INVT_MAIN.SP_RPT_LPNITEMS builds them.</summary>
    Public Function GetInventoryItemsQueryString(OwnerId As Long, DepotId As Long, SortOrder As String, Skip As Long, Take As Long, Mai_Id As Decimal) As Hashtable
        ' Both outputs are typed String, and the procedure writes the two SQL texts into them.
        ' Nothing is run against the stock here.
        Dim oQueryResult As New ObjectParameter("p_query_result", GetType(String))
        Dim oCountQuery As New ObjectParameter("p_count_query", GetType(String))
        ' Besides owner, depot, sort, paging and the item id, every other argument of the
        ' procedure is Nothing.
        Context.PK_INVT_MAIN_SP_RPT_LPNITEMS(OwnerId, DepotId, oQueryResult, oCountQuery, SortOrder, Skip, Take, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Mai_Id, Nothing)
        Dim oResult As New Hashtable
        ' Callers read the texts back by the string keys "1" and "2" and pass each one to
        ' GetInventoryItemsQueryResultSet.
        oResult.Add("1", oQueryResult.Value)
        oResult.Add("2", oCountQuery.Value)
        Return oResult
    End Function

    ''' <summary>Runs an SQL text built by GetInventoryItemsQueryString.</summary>
    Public Function GetInventoryItemsQueryResultSet(Query As String) As DataTable
        Try
            ' Opens the context's connection only when it is Closed. The adapter then runs the
            ' text exactly as given.
            If Context.Database.Connection.State = ConnectionState.Closed Then Context.Database.Connection.Open()
            Dim oDataTable As New DataTable
            Dim oDataAdapter As New Oracle.DataAccess.Client.OracleDataAdapter(Query, Context.Database.Connection)
            ' Fill copies every row the text returns into the table, with columns taken from the
            ' query.
            oDataAdapter.Fill(oDataTable)
            Return oDataTable
        Finally
            ' The Finally closes the context's connection even when it was open before the call,
            ' and also when Fill throws.
            Context.Database.Connection.Close()
        End Try
    End Function

    ''' <summary>Creates the item.</summary>
    Public Sub Insert(o As VMT_ITEMS_VO1, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        ' P_MAI_ID is an output typed Decimal that receives the new item's id.
        Dim NewId As New ObjectParameter("P_MAI_ID", GetType(Decimal))
        Context.PK_MNTCE_ITEMS_SP_TMT_ITEMS_CREATE(o.MAI_OWNER_ID, o.MAI_SKU, o.MAI_DESCRIPTION, o.MAI_ITEMTYPE_ID, o.MAI_STATE, o.MAI_PRICE, o.MAI_UOM_HANDLING_ID,
                                                   o.MAI_UOM_INBOUND_ID, o.MAI_UOM_OUTBOUND_ID, o.MAI_WEIGHING, o.MAI_SERIAL_NUMBER, o.MAI_LOT, o.MAI_EXPIRY_DATE,
                                                   o.MAI_CREATED_DATE, UName, ExecResult, NewId, o.MAI_SKU2, o.MAI_SLOTTING_CLASSIFICATION, o.MAI_UOM_PACKING_ID,
                                                   o.MAI_STOCK_MIN, o.MAI_STOCK_MAX, o.MAI_PICKING_MIN, o.MAI_PICKING_MAX, o.MAI_TOLERANCE, o.MAI_QA_STATE_DEFAULT,
                                                   o.MAI_PACKAGING, o.MAI_SHELF_LIFE, o.MAI_CATEGORY_ID, o.MAI_BRAND_ID, o.MAI_PROVIDER_ID)
        ' Check runs before the id is copied, so a failing message leaves o.MAI_ID unchanged. On
        ' success an output of 1234 sets o.MAI_ID to 1234, and the caller's object then carries
        ' the new id.
        Check(ExecResult)
        o.MAI_ID = CLng(NewId.Value)
    End Sub

    Public Sub Update(o As VMT_ITEMS_VO1, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        ' The item is chosen by MAI_ID. Owner and SKU are not passed, so this call cannot change
        ' them.
        Context.PK_MNTCE_ITEMS_SP_TMT_ITEMS_UPDATE(o.MAI_ID, UName, ExecResult, o.MAI_ITEMTYPE_ID, o.MAI_DESCRIPTION, o.MAI_STATE, o.MAI_PRICE, o.MAI_UOM_HANDLING_ID,
                                                   o.MAI_UOM_INBOUND_ID, o.MAI_UOM_OUTBOUND_ID, o.MAI_WEIGHING, o.MAI_SERIAL_NUMBER, o.MAI_LOT, o.MAI_EXPIRY_DATE,
                                                   o.MAI_CREATED_DATE, o.MAI_SKU2, o.MAI_SLOTTING_CLASSIFICATION, o.MAI_UOM_PACKING_ID, o.MAI_STOCK_MIN, o.MAI_STOCK_MAX,
                                                   o.MAI_PICKING_MIN, o.MAI_PICKING_MAX, o.MAI_TOLERANCE, o.MAI_QA_STATE_DEFAULT, o.MAI_SHELF_LIFE, o.MAI_CATEGORY_ID, o.MAI_BRAND_ID, o.MAI_PROVIDER_ID)
        Check(ExecResult)
    End Sub

    Public Sub Delete(MAI_ID As Long, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        Context.PK_MNTCE_ITEMS_SP_TMT_ITEMS_DELETE(MAI_ID, UName, ExecResult)
        ' The item is named by its id; a failing message is thrown by Check.
        Check(ExecResult)
    End Sub

    ''' <summary>Gives the item a code of a kind of EAN and returns the new code's id.</summary>
    Public Function InsertCode(Mai_Id As Decimal?, Code_Id As Decimal?, Code_Value As String, UName As String) As Long
        Dim ExecResult As New ObjectParameter("p_msg", "")
        ' P_IEN_ID receives the new code row's id as a Decimal. It is converted with CLng only
        ' after Check succeeds.
        Dim NewId As New ObjectParameter("P_IEN_ID", GetType(Decimal))
        Context.PK_MNTCE_ITEMS_SP_TMT_ITEM_EANS_CREATE(Mai_Id, Code_Id, Code_Value, UName, ExecResult, NewId)
        Check(ExecResult)
        Return CLng(NewId.Value)
    End Function

    Public Sub DeleteCode(Code_Id As Decimal?, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        ' The id goes to the code delete procedure as a nullable Decimal; a failing message is
        ' thrown by Check.
        Context.PK_MNTCE_ITEMS_SP_TMT_ITEM_EANS_DELETE(Code_Id, UName, ExecResult)
        Check(ExecResult)
    End Sub

    ''' <summary>Gives the item a unit of measure and returns the new row's id.</summary>
    Public Function InserUnitMeassure(o As VMT_ITEM_UOMS_VO1, UName As String) As Long
        Dim ExecResult As New ObjectParameter("p_msg", "")
        Dim NewId As New ObjectParameter("P_ITU_ID", GetType(Decimal))
        ' Item, unit and each-value come first, then the user, p_msg and the new-id output, then
        ' dimensions, volume, weight, units per pallet, denominator, numerator and the unit's
        ' code. The id from P_ITU_ID is returned after Check.
        Context.PK_MNTCE_ITEMS_SP_TMT_ITEM_UOMS_CREATE(o.ITU_ITEM_ID, o.ITU_UOM_ID, o.ITU_EACH_VALUE, UName, ExecResult, NewId, o.ITU_LENGTH_VALUE, o.ITU_WIDTH_VALUE,
                                                       o.ITU_HEIGHT_VALUE, o.ITU_VOLUME_VALUE, o.ITU_WEIGHT_VALUE, o.ITU_UNITS_PALLET_VALUE, o.ITU_DENOMINATOR_VALUE,
                                                       o.ITU_NUMERATOR_VALUE, o.ITU_EAN_CODE)
        Check(ExecResult)
        Return CLng(NewId.Value)
    End Function

    Public Sub UpdateUniteMeassure(o As VMT_ITEM_UOMS_VO1, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        ' ITU_ID picks the row. ITU_ITEM_ID is not sent, so the unit row stays on its item while
        ' its unit and measures are replaced.
        Context.PK_MNTCE_ITEMS_SP_TMT_ITEM_UOMS_UPDATE(o.ITU_ID, UName, ExecResult, o.ITU_UOM_ID, o.ITU_EACH_VALUE, o.ITU_LENGTH_VALUE, o.ITU_WIDTH_VALUE, o.ITU_HEIGHT_VALUE,
                                                       o.ITU_VOLUME_VALUE, o.ITU_WEIGHT_VALUE, o.ITU_UNITS_PALLET_VALUE, o.ITU_DENOMINATOR_VALUE, o.ITU_NUMERATOR_VALUE, o.ITU_EAN_CODE)
        Check(ExecResult)
    End Sub

    Public Sub DeleteUnitMeassure(Itu_Id As Decimal?, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        ' The unit row is named by its id; a failing message is thrown by Check.
        Context.PK_MNTCE_ITEMS_SP_TMT_ITEM_UOMS_DELETE(Itu_Id, UName, ExecResult)
        Check(ExecResult)
    End Sub

    ''' <summary>Makes a rack position (by code) a replenishment location of the item with its
    ''' minimum and maximum stock, and returns the new row's id.</summary>
    Public Function CreateReplenishLocations(p_owner_id As Long, p_depot_id As Long, p_location As String, p_mai_id As Long, p_stock_min As Decimal, p_stock_max As Decimal, UName As String) As Long
        Dim ExecResult As New ObjectParameter("p_msg", "")
        Dim NewId As New ObjectParameter("P_RPL_ID", GetType(Decimal))
        ' The location is given as code text, together with owner and depot, not as an id. The new
        ' row's id from P_RPL_ID is returned once Check passes.
        Context.PK_REPLENISH_SP_TIN_REPLENISH_LOC_CREATE(p_owner_id, p_depot_id, p_location, p_mai_id, p_stock_min, p_stock_max, UName, ExecResult, NewId)
        Check(ExecResult)
        Return CLng(NewId.Value)
    End Function

    Public Sub UpdateReplenishLocations(o As VIN_REPLENISH_LOCATIONS_VO2, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        ' RCP_CODE is sent along with the minimum and maximum, so the location code on o also
        ' reaches the procedure.
        Context.PK_REPLENISH_SP_TIN_REPLENISH_LOC_UPDATE(o.RPL_ID, UName, ExecResult, o.RCP_CODE, o.RPL_STOCK_MIN, o.RPL_STOCK_MAX)
        Check(ExecResult)
    End Sub

    Public Sub DeleteReplenishLocations(Rpl_Id As Decimal?, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        Context.PK_REPLENISH_SP_TIN_REPLENISH_LOC_DELETE(Rpl_Id, UName, ExecResult)
        ' The replenishment row is named by its id; a failing message is thrown by Check.
        Check(ExecResult)
    End Sub
End Class
