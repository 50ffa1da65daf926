Imports CyriZa.Obrotra

''' <summary>
''' Each member opens its own ContextInventory in a Using block, passes it to one DAO and returns
''' that DAO's result. No state is kept between calls. Every context is disposed before the method
''' returns, including when an exception escapes. Members declared Private still implement
''' IServiceInventory. They can be reached only through a reference typed as that interface, not
''' through a ServiceInventory variable. Friend keeps the class itself inside its own assembly.
''' </summary>
Friend Class ServiceInventory
    Implements IServiceInventory

#Region " Generales "

    'CopyObject
    '++++++++++++++++++++++++++++++++++++++++++(08/25/2017)
    Private Function CopyObject(src As Object, dst As Object) As Object Implements IServiceInventory.CopyObject
        ' Copies property values from src onto dst by matching property names, then returns the
        ' same dst instance, so callers may use either the argument or the result. Both property
        ' arrays are read once before the loops. A Nothing src or dst fails here with
        ' NullReferenceException before anything is copied.
        Dim lSrc As System.Reflection.PropertyInfo() = src.GetType().GetProperties
        Dim lDst As System.Reflection.PropertyInfo() = dst.GetType().GetProperties
        ' Each source property is handled on its own, so the order of assignments follows the
        ' order of the source property array.
        For Each pSrc As System.Reflection.PropertyInfo In lSrc
            ' The test reads the text of the type name, not the type itself. A property typed
            ' ICollection(Of T), whose name is ICollection`1, is skipped. One typed List(Of T),
            ' whose name is List`1, is still copied. And, not AndAlso, is used, so both sides are
            ' evaluated every time.
            If pSrc.CanRead And Not pSrc.PropertyType.Name.Contains("Collection") Then
                ' The inner loop scans every destination property for each source property, so the
                ' work grows with the product of the two counts. A source name with no destination
                ' match is simply passed over.
                For Each pDst As System.Reflection.PropertyInfo In lDst
                    ' Only names are compared, not types. A String property can be paired with an
                    ' Integer property of the same name, and the mismatch shows up only when
                    ' SetValue runs.
                    If pSrc.Name = pDst.Name AndAlso pDst.CanWrite Then
                        ' Any failure while reading or assigning is caught and ignored, such as a
                        ' type mismatch or an indexed property read without an index. That
                        ' destination value stays as it was, and copying goes on with the
                        ' remaining properties.
                        Try
                            ' The value read from src is assigned as it is. For reference types,
                            ' src and dst therefore end up holding the same object, not separate
                            ' instances.
                            pDst.SetValue(dst, pSrc.GetValue(src, Nothing), Nothing)
                        Catch
                        End Try
                    End If
                Next
            End If
        Next
        ' Returning dst lets a caller chain the copy, for example passing a freshly created object
        ' and using the result directly.
        Return dst
    End Function

    'Hash Tables
    '++++++++++++++++++++++++++++++++++++++++++(08/25/2017)
    Public Function QueryHashTables() As Collections.Hashtable Implements IServiceInventory.QueryHashTables
        ' Builds, inside one context, lookup data for a city, plant, depot and owner chain. The
        ' result is a city list plus three Hashtables, each mapping a parent id to a List of its
        ' children. The same "A" argument is passed to every DAO list call here.
        Try
            Using oContext As New ContextInventory
                Dim oCDao As New TmtCitiesDao(oContext)
                Dim oPDao As New TmtPlantsDao(oContext)
                Dim oDDao As New TmtDepotsDao(oContext)
                Dim oODao As New TmtOwnerDepotsDao(oContext)
                ' Cities come from their own DAO call and are not checked against the plant
                ' grouping below. A city can therefore be listed with no key in the plant table,
                ' and a plant's city id can be missing from this list.
                Dim lCl As List(Of TMT_CITIES) = oCDao.GetListOnPlants("A")
                ' Plants are grouped by PLT_CITY_ID. For example, plants P1 and P2 with city id 5
                ' and P3 with city id 7 give hiPl(5) = [P1, P2] and hiPl(7) = [P3], each list in
                ' the order GetList returned them. Keys are boxed ids, and a boxed Integer and a
                ' boxed Long of equal value are different Hashtable keys. Lookups must use a value
                ' of the same type as the id property.
                Dim hiPl As New Collections.Hashtable 'hiPl(ID_CITY) = List(of TMT_PLANTS)
                For Each oPlt As TMT_PLANTS In oPDao.GetList("A")
                    ' Hashtable.Add throws ArgumentException for a key already present. So a key's
                    ' list is created only the first time the key is met, and later rows are
                    ' appended to that existing list.
                    If Not hiPl.ContainsKey(oPlt.PLT_CITY_ID) Then
                        hiPl.Add(oPlt.PLT_CITY_ID, New List(Of TMT_PLANTS))
                    End If
                    ' The Hashtable indexer returns Object, so this add call is late bound and
                    ' needs Option Strict to be off. It appends to the List stored under the key.
                    hiPl(oPlt.PLT_CITY_ID).add(oPlt)
                Next
                ' The same grouping is applied to depots, keyed by DPT_PLANT_ID, so each plant id
                ' maps to the depots read for it.
                Dim hiDp As New Collections.Hashtable 'hiDp(Id_Plant) = List(of TMT_DEPOT)
                For Each oDpt As TMT_DEPOTS In oDDao.GetList("A")
                    If Not hiDp.ContainsKey(oDpt.DPT_PLANT_ID) Then
                        hiDp.Add(oDpt.DPT_PLANT_ID, New List(Of TMT_DEPOTS))
                    End If
                    hiDp(oDpt.DPT_PLANT_ID).add(oDpt)
                Next
                ' Owners are reached through each owner-depot link row and grouped by
                ' ODP_DEPOT_ID. An owner linked to three depots appears in three lists. Two link
                ' rows for the same owner and depot put that owner in one list twice.
                Dim hiOw As New Collections.Hashtable  'hiOw(Id_Depot) = List(of TMT_OWNERS)
                For Each oOdp As TMT_OWNER_DEPOTS In oODao.GetList("A")
                    If Not hiOw.ContainsKey(oOdp.ODP_DEPOT_ID) Then
                        hiOw.Add(oOdp.ODP_DEPOT_ID, New List(Of TMT_OWNERS))
                    End If
                    ' The value added is the TMT_OWNERS object read from the link row, not the
                    ' link row itself. Each list therefore holds owners, even though the loop
                    ' walks TMT_OWNER_DEPOTS rows.
                    hiOw(oOdp.ODP_DEPOT_ID).add(oOdp.TMT_OWNERS)
                Next
                ' The keys are "lc" for the city list, "hi" for plants by city id, "ha" for depots
                ' by plant id and "hp" for owners by depot id. A Hashtable created without a
                ' comparer matches string keys case-sensitively, so callers must use these exact
                ' spellings.
                Dim oReturnValues As New Collections.Hashtable
                oReturnValues.Add("lc", lCl) 'ListCitys
                oReturnValues.Add("hi", hiPl) 'hi = HashItems
                oReturnValues.Add("ha", hiDp) 'hi = Hashplants.
                oReturnValues.Add("hp", hiOw) 'hi = HashOwner.
                Return oReturnValues
            End Using
        Catch oEx As Exception
            Throw oEx
        End Try
    End Function

#End Region

#Region " Produccion "

    ''' <summary>
    ''' Reads one LPN view row by its numeric key. The bare Throw in the handler rethrows with the
    ''' original stack trace.
    ''' </summary>
    Public Function VinLpnsVo6GetByKey(ByVal Key As Long) As VIN_LPNS_VO6 Implements IServiceInventory.VinLpnsVo6GetByKey
        Try
            Using oContext As New ContextInventory()
                Dim oDao As New VinLpnsVo6Dao(oContext)
                Return oDao.GetByKey(Key)
            End Using
        Catch oEx As Exception
            Throw
        End Try
    End Function

    'GetByCode
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++(05/02/2017)
    Public Function VinLpnsVo6GetByCode(OwnerId As Long, DepotId As Long, Code As String) As VIN_LPNS_VO6 Implements IServiceInventory.VinLpnsVo6GetByCode
        ' Finds one LPN view row by code within an owner and depot pair, so the same code can
        ' resolve to different rows under another owner or depot.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New VinLpnsVo6Dao(oContext)
                Return oDao.GetByCode(OwnerId, DepotId, Code)
            End Using
        Catch oEx As Exception
            Throw
        End Try
    End Function

    'GetByLocation
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++(05/02/2017)
    Public Function VinLpnsVo6GetByLocation(OwnerId As Long, DepotId As Long, LocationType As String, LocationId As Long) As List(Of VIN_LPNS_VO6) Implements IServiceInventory.VinLpnsVo6GetByLocation
        ' Lists LPN view rows held at one location, given as a location type string plus a
        ' location id, within an owner and depot. The type string is forwarded unchanged.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New VinLpnsVo6Dao(oContext)
                Return oDao.GetListByLocation(OwnerId, DepotId, LocationType, LocationId)
            End Using
        Catch oEx As Exception
            Throw
        End Try
    End Function

    'GetListEstimatedRowCount
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++(04/25/2017)
    Public Function VinLpnsVo6GetListEstimatedRowCount(OwnerId As Long, DepotId As Long, LpnCode As String, LpnType As String, LpnState As String, LpnLocation As String, LpnInterface As String, LpnHasChilds As Boolean) As Long Implements IServiceInventory.VinLpnsVo6GetListEstimatedRowCount
        ' Count companion of VinLpnsVo6GetList. It takes the same filter arguments without paging
        ' or sorting, so a grid must pass identical filter values to both for the total to match
        ' the pages.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New VinLpnsVo6Dao(oContext)
                Return oDao.GetListEstimatedRowCount(OwnerId, DepotId, LpnCode, LpnType, LpnState, LpnLocation, LpnInterface, LpnHasChilds)
            End Using
        Catch oEx As Exception
            Throw oEx
        End Try
    End Function

    'GetList
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++(04/25/2017)
    Public Function VinLpnsVo6GetList(OwnerId As Long, DepotId As Long, LpnCode As String, LpnType As String, LpnState As String, LpnLocation As String, LpnInterface As String, LpnHasChilds As Boolean, Skip As Long, Take As Long, SortExpression As String) As List(Of VIN_LPNS_VO6) Implements IServiceInventory.VinLpnsVo6GetList
        ' Forwards the paging values Skip and Take and the SortExpression text to the DAO,
        ' together with the same filters used by the count method above.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New VinLpnsVo6Dao(oContext)
                Return oDao.GetList(OwnerId, DepotId, LpnCode, LpnType, LpnState, LpnLocation, LpnInterface, LpnHasChilds, Skip, Take, SortExpression)
            End Using
        Catch oEx As Exception
            Throw oEx
        End Try
    End Function

    ''' <summary>
    ''' Reads one LPN item row by key. Being a Private interface implementation, it is callable only
    ''' through IServiceInventory.
    ''' </summary>
    Private Function TinLpnItemsGetByKey(ByVal Key As Long) As TIN_LPNITEMS Implements IServiceInventory.TinLpnItemsGetByKey
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TinLpnItemsDao(oContext)
                Return oDao.GetByKey(Key)
            End Using
        Catch oEx As Exception
            Throw oEx
        End Try
    End Function

    ''' <summary>
    ''' Delegates LPN generation to TinLpnsDao.Generate for the given owner, depot, type and
    ''' quantity. It returns the DAO's string result unchanged and forwards the user name as given.
    ''' </summary>
    Private Function TinLpnsGenerate(OwnerId As Long, DepotId As Long, Type As String, Qty As Long, UName As String) As String Implements IServiceInventory.TinLpnsGenerate
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TinLpnsDao(oContext)
                Return oDao.Generate(OwnerId, DepotId, Type, Qty, UName)
            End Using
        Catch oEx As Exception
            Throw oEx
        End Try
    End Function

#Region "TinLpns"

    'SpOpenLpnInterface
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++(04/25/2017)
    Public Sub SpOpenLpnInterface(LpnId As Long, User As String) Implements IServiceInventory.SpOpenLpnInterface
        ' Opening and closing an LPN interface are separate calls, each with its own context.
        ' Nothing here pairs an open with its close, so the caller must keep them in order.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TinLpnsDao(oContext)
                oDao.SpOpenLpnInterface(LpnId, User)
            End Using
        Catch oEx As Exception
            Throw oEx
        End Try
    End Sub

    'SpCloseLpnInterface
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++(04/25/2017)
    Public Sub SpCloseLpnInterface(LpnId As Long, User As String) Implements IServiceInventory.SpCloseLpnInterface
        ' Mirror of SpOpenLpnInterface, with the same LPN id and user arguments going to the close
        ' call on the same DAO.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TinLpnsDao(oContext)
                oDao.SpCloseLpnInterface(LpnId, User)
            End Using
        Catch oEx As Exception
            Throw oEx
        End Try
    End Sub

    'SpUpdLpnLocation
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++(04/25/2017)
    Public Function SpUpdLpnLocation(LpnId As Long, LocationType As String, LocationId As Long, User As String) As String Implements IServiceInventory.SpUpdLpnLocation
        ' Sets an LPN's location from a type string and a location id, and returns the DAO's
        ' string result to the caller unchanged.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TinLpnsDao(oContext)
                Return oDao.SpUpdLpnLocation(LpnId, LocationType, LocationId, User)
            End Using
        Catch oEx As Exception
            Throw oEx
        End Try
    End Function

    'SpUnsuscribeAllLpns
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++(06/15/2017)
    Public Sub SpUnsuscribeAllLpns(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal User As String) Implements IServiceInventory.SpUnsuscribeAllLpns
        ' Acts on every LPN of one owner and depot in a single DAO call. SpUnsuscribeLpn below
        ' acts on one LPN by its id.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TinLpnsDao(oContext)
                oDao.SpUnsuscribeAllLpns(OwnerId, DepotId, User)
            End Using
        Catch oEx As Exception
            Throw oEx
        End Try
    End Sub

    'SpUnsuscribeLpn
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++(06/15/2017)
    Public Sub SpUnsuscribeLpn(ByVal LpnId As Long, ByVal User As String) Implements IServiceInventory.SpUnsuscribeLpn
        ' Single-LPN form of the call above, taking only the LPN id and the user.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TinLpnsDao(oContext)
                oDao.SpUnsuscribeLpn(LpnId, User)
            End Using
        Catch oEx As Exception
            Throw oEx
        End Try
    End Sub

    'GetPlatformLabels
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++(07/01/2017)
    Public Function GetPlatformLabels(ByVal OwnerId As Long, ByVal Keys As String) As List(Of String) Implements IServiceInventory.GetPlatformLabels
        ' Keys arrives as one string and is passed on unchanged. Any splitting into several keys
        ' happens inside TinLpnsDao.GetLabels, which also receives the owner id.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TinLpnsDao(oContext)
                Return oDao.GetLabels(OwnerId, Keys)
            End Using
        Catch oEx As Exception
            Throw oEx
        End Try
    End Function

#End Region

#Region "TinLpnItems"

    ''' <summary>
    ''' Uses TmtItemsDao.GetByKey for this lookup and returns its result typed as VIN_LPNITEMS_VO1.
    ''' </summary>
    Private Function VinLpnItemsVo1GetById(ByVal Id As Long) As VIN_LPNITEMS_VO1 Implements IServiceInventory.VinLpnItemsVo1GetById
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TmtItemsDao(oContext)
                Return oDao.GetByKey(Id)
            End Using
        Catch oEx As Exception
            Throw oEx
        End Try
    End Function

    'VinLpnItemsVo4ListByLpnId()
    '====================================================================================================(14/07/2017)
    Private Function VinLpnItemsVo4ListByLpnId(LpnId As Long) As List(Of VIN_LPNITEMS_VO4) Implements IServiceInventory.VinLpnItemsVo4ListByLpnId
        ' Lists an LPN's item rows by numeric LPN id. VinLpnItemsVo4ListByLpnCode below does the
        ' same by LPN code, with the same DAO and row type.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New VinLpnItemsVo4Dao(oContext)
                Return oDao.GetListByLpnId(LpnId)
            End Using
        Catch oEx As Exception
            Throw oEx
        End Try
    End Function

    'VinLpnItemsVo4ListByLpnCode()
    '====================================================================================================(14/07/2017)
    Private Function VinLpnItemsVo4ListByLpnCode(LpnCode As String) As List(Of VIN_LPNITEMS_VO4) Implements IServiceInventory.VinLpnItemsVo4ListByLpnCode
        ' Code-based form of the call above. The code string is forwarded as given, with no owner
        ' or depot to narrow it.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New VinLpnItemsVo4Dao(oContext)
                Return oDao.GetListByLpnCode(LpnCode)
            End Using
        Catch oEx As Exception
            Throw oEx
        End Try
    End Function

    Private Function VinLpnItemsVo2GetById(ByVal Id As Long) As VIN_LPNITEMS_VO2 Implements IServiceInventory.VinLpnItemsVo2GetById
        ' There is no Try block here, so DAO exceptions reach the caller directly. Callers see the
        ' same thing as with the rethrowing wrappers elsewhere, and Using still disposes the
        ' context.
        Using oContext As New ContextInventory
            Dim oDao As New VinLpnItemsVo2Dao(oContext)
            Return oDao.GetById(Id)
        End Using
    End Function

#End Region

#End Region

#Region " Administracion "

#Region "Lpns States"

    Private Function TmtLpnsStatesGettList() As System.Collections.Generic.List(Of TMT_LPNS_STATES) Implements IServiceInventory.TmtLpnsStatesGettList
        ' Returns full TMT_LPNS_STATES rows through GetList. TinLpnsStatesGetCList below uses the
        ' same DAO's GetCList and returns TMT_LPNS_STATES_VL rows instead.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TinLpnsStates(oContext)
                Return oDao.GetList
            End Using
        Catch oEx As Exception
            Throw oEx
        End Try
    End Function

    ''' <summary>
    ''' Same DAO as the method above, but the GetCList call returns the _VL row type.
    ''' </summary>
    Private Function TinLpnsStatesGetCList() As System.Collections.Generic.List(Of TMT_LPNS_STATES_VL) Implements IServiceInventory.TinLpnsStatesGetCList
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TinLpnsStates(oContext)
                Return oDao.GetCList
            End Using
        Catch oEx As Exception
            Throw oEx
        End Try
    End Function

#End Region

#Region " Lpns Interface"

    'TinLpnsInterfaceGetCList
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++(07/15/2017)
    Private Function TinLpnsInterfaceGetCList() As System.Collections.Generic.List(Of TIN_LPN_INTERFACES_VL) Implements IServiceInventory.TinLpnsInterfaceGetCList
        ' Interface values are read through TinLpnsDao, the same DAO that opens and closes LPN
        ' interfaces.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TinLpnsDao(oContext)
                Return oDao.GetInterfaceCList
            End Using
        Catch oEx As Exception
            Throw oEx
        End Try
    End Function

#End Region

#Region "Lpns Types"

    ''' <summary>
    ''' The state key is a String here, unlike the Long keys used for LPN and item lookups.
    ''' </summary>
    Private Function TmtLpnsStatesGettByKey(Key As String) As TMT_LPNS_STATES Implements IServiceInventory.TmtLpnsStatesGettByKey
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TinLpnsStates(oContext)
                Return oDao.GetByKey(Key)
            End Using
        Catch oEx As Exception
            Throw oEx
        End Try
    End Function

    'TinLpnTypesGetList
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++(08/12/2017)
    Private Function TinLpnTypesGetList() As System.Collections.Generic.List(Of TIN_LPN_TYPES_VL) Implements IServiceInventory.TinLpnTypesGetList
        ' Takes no filter, so every LPN type row the DAO returns reaches the caller.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TinLpnTypesDao(oContext)
                Return oDao.GetList()
            End Using
        Catch oEx As Exception
            Throw oEx
        End Try
    End Function

#End Region

#Region "Printers"

    'TmtPrintersGetByUser()
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++0.0001(07/07/2017)
    Public Function TmtPrintersGetByUser(PlantId As Long, UName As String) As TMT_PRINTERS Implements IServiceInventory.TmtPrintersGetByUser
        ' Finds the printer tied to a user name within one plant by passing both values to
        ' TmtPrintersDao.GetByUser.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TmtPrintersDao(oContext)
                Return oDao.GetByUser(PlantId, UName)
            End Using
        Catch oEx As Exception
            Throw
        End Try
    End Function

#End Region

#End Region

#Region " Logistica "

#Region " Cargos "

    'ValidateMove
    '====================================================================================================(26/06/2017)
    Private Function TransfersLpnValidateMove(p_SrcId As Long, p_SrcType As String, p_DstId As Long, p_DstType As String, p_Quantity As Long, p_User As String) As String Implements IServiceInventory.TransfersLpnValidateMove
        ' Returns the DAO's validation text for moving a quantity from a source, given as id plus
        ' type, to a destination, also id plus type. TransfersLpnCreate is a separate call with
        ' its own context and is not invoked here, so a validation result does not bind a later
        ' create.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TransfersLpnDao(oContext)
                Return oDao.Validate(p_SrcId, p_SrcType, p_DstId, p_DstType, p_Quantity, p_User)
            End Using
        Catch oEx As Exception
            Throw
        End Try
    End Function

    '[TransfersLpnCreate]
    '====================================================================================================(26/06/2017)
    Private Sub TransfersLpnCreate(pOwnerId As Long, pDepotId As Long, pSrcLpnId As Long, pSrcLpnItemId As Long, pDstLpnId As Long, pQty As Decimal, pUser As String) Implements IServiceInventory.TransfersLpnCreate
        ' pQty is Decimal while the validation call's quantity is Long. Amounts with a fractional
        ' part can therefore be passed only to this method.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TransfersLpnDao(oContext)
                oDao.Create(pOwnerId, pDepotId, pSrcLpnId, pSrcLpnItemId, pDstLpnId, pQty, pUser)
            End Using
        Catch oEx As Exception
            Throw oEx
        End Try
    End Sub

#End Region

#Region "Relocates"

    'RelocatesValidate
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++(01/29/2018)
    Private Function RelocatesValidate(p_LpnType As String, p_LpnId As Long, p_LocationType As String, p_LocationId As Long) As String Implements IServiceInventory.RelocatesValidate
        ' Takes the LPN type first, then its id, then the target location. RelocatesLpnCreate
        ' takes the LPN id first, followed by owner and depot, so positional arguments must not be
        ' copied from one call to the other.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New RelocatesLpnDao(oContext)
                Return oDao.Validate(p_LpnType, p_LpnId, p_LocationType, p_LocationId)
            End Using
        Catch oEx As Exception
            Throw
        End Try
    End Function

    'RelocatesLpnCreate
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++(01/26/2018)
    Private Sub RelocatesLpnCreate(pLpnId As Long, pOwnerId As Long, pDepotId As Long, pLocationType As String, pLocationId As Long, pReason As String, pUser As String) Implements IServiceInventory.RelocatesLpnCreate
        ' Records a relocation with owner, depot, target location and a reason text.
        ' RelocatesValidate is not run from here, so a caller that needs validation must call it
        ' first.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New RelocatesLpnDao(oContext)
                oDao.Create(pLpnId, pOwnerId, pDepotId, pLocationType, pLocationId, pReason, pUser)
            End Using
        Catch oEx As Exception
            Throw oEx
        End Try
    End Sub

#End Region

#End Region

#Region " Layouts "

#Region "Location Types"

    'TlyLocationTypesGetCList()
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++0.0001(11/05/2017)
    Private Function TlyLocationTypesGetCList() As System.Collections.Generic.List(Of TLY_LOCATION_TYPES_VL) Implements IServiceInventory.TlyLocationTypesGetCList
        ' A bare Catch with Throw rethrows any exception unchanged, which the caller sees just as
        ' if there were no handler. The Using block still disposes the context.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TlyLocationTypesDao(oContext)
                Return oDao.GetCList()
            End Using
        Catch
            Throw
        End Try
    End Function

#End Region

#Region "Sections"

    'TlySectionsGetCList()
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++0.0001(05/02/2017)
    Public Function TlySectionsGetCList(DepotId As Long, Optional State As String = Nothing) As System.Collections.Generic.List(Of TLY_SECTIONS_VL) Implements IServiceInventory.TlySectionsGetCList
        ' State is optional and defaults to Nothing, which is forwarded unchanged together with
        ' the depot id.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TlySectionsDao(oContext)
                Return oDao.GetCList(DepotId, State)
            End Using
        Catch
            Throw
        End Try
    End Function

#End Region

#Region "Lanes"

    'TlyLanesGetCList()
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++0.0001(05/02/2017)
    Public Function TlyLanesGetCList(Optional SectionId As Long = 0, Optional State As String = Nothing) As System.Collections.Generic.List(Of TLY_LANES_VL) Implements IServiceInventory.TlyLanesGetCList
        ' Both filters are optional: SectionId defaults to 0 and State to Nothing, and both are
        ' forwarded unchanged.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TlyLanesDao(oContext)
                Return oDao.GetCList(SectionId, State)
            End Using
        Catch
            Throw
        End Try
    End Function

#End Region

#Region "Locations"

    'TlyLocationStatesGetCList()
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++0.0001(05/02/2017)
    Public Function TlyLocationStatesGetCList() As System.Collections.Generic.List(Of TLY_LOCATION_STATES_VL) Implements IServiceInventory.TlyLocationStatesGetCList
        ' Takes no arguments, so the full location state list from the DAO is returned.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TlyLocationStatesDao(oContext)
                Return oDao.GetCList()
            End Using
        Catch
            Throw
        End Try
    End Function

    'TlyPlatformsGetByCode()
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++0.0001(06/27/2017)
    Private Function TlyPlatformsGetByCode(DepotId As Long, Code As String) As TLY_PLATFORMS Implements IServiceInventory.TlyPlatformsGetByCode
        ' Platforms are looked up by code within one depot, so the same code may exist in other
        ' depots. Traffic areas and rack positions below follow the same depot-plus-code pattern.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TlyPlatformsDao(oContext)
                Return oDao.GetByCode(DepotId, Code)
            End Using
        Catch
            Throw
        End Try
    End Function

#End Region

#Region "Traffic Areas"

    'TlyTrafficAreasGetByCode()
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++0.001(09/06/2017)
    Private Function TlyTrafficAreasGetByCode(DepotId As Long, Code As String) As TLY_TRAFFIC_AREAS Implements IServiceInventory.TlyTrafficAreasGetByCode
        ' Depot-scoped code lookup for traffic areas, forwarding both values to
        ' TlyTrafficAreasDao.GetByCode.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TlyTrafficAreasDao(oContext)
                Return oDao.GetByCode(DepotId, Code)
            End Using
        Catch
            Throw
        End Try
    End Function

#End Region

#Region "Rack Positions"

    'TlyRackPositionsGetByCode()
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++0.001(09/06/2017)
    Private Function TlyRackPositionsGetByCode(DepotId As Long, Code As String) As VLY_RACK_POSITIONS_VO1 Implements IServiceInventory.TlyRackPositionsGetByCode
        ' Returns the VLY_RACK_POSITIONS_VO1 view row, the same type that TlyRackPositionsByFilter
        ' lists.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TlyRackPositionsDao(oContext)
                Return oDao.GetByCode(DepotId, Code)
            End Using
        Catch
            Throw
        End Try
    End Function

    'TlyRackPositionsGetTypeRack()
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++0.001(04/06/2018)
    Public Function TlyRackPositionsGetRackPosition() As List(Of TLY_RACK_POSITIONS_TYPE_VL) Implements IServiceInventory.TlyRackPositionsGetRackPosition
        ' Reads rack position types through GetTypeRackPosition on the same DAO used for rack
        ' position lookups.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TlyRackPositionsDao(oContext)
                Return oDao.GetTypeRackPosition()

            End Using
        Catch
            Throw
        End Try
    End Function

    'TlyRackPositionsByFilter
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++0.001(09/06/2017)
    Public Function TlyRackPositionsByFilter(DepotId As Long, Skip As Long, Take As Long, SortExpression As String, Optional SectionId As Long = 0, Optional LaneId As Long = 0, Optional Column As Long = 0, Optional Height As Long = 0, Optional PairOdd As String = Nothing, Optional Depth As Long = 0, Optional TypeRack As String = Nothing, Optional State As String = Nothing) As System.Collections.Generic.List(Of VLY_RACK_POSITIONS_VO1) Implements IServiceInventory.TlyRackPositionsByFilter
        ' Each optional filter defaults to 0 or Nothing and is forwarded unchanged, along with the
        ' depot, Skip, Take and SortExpression.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TlyRackPositionsDao(oContext)
                Return oDao.GetByFilter(DepotId, Skip, Take, SortExpression, SectionId, LaneId, Column, Height, PairOdd, Depth, TypeRack, State)
            End Using
        Catch
            Throw
        End Try
    End Function

    'TlyRackPositionsCountByFilter
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++0.001(09/06/2017)
    Public Function TlyRackPositionsCountByFilter(DepotId As Long, Optional SectionId As Long = 0, Optional LaneId As Long = 0, Optional Column As Long = 0, Optional Height As Long = 0, Optional PairOdd As String = vbNullString, Optional Depth As Long = 0, Optional TypeRack As String = vbNullString, Optional State As String = Nothing) As Long Implements IServiceInventory.TlyRackPositionsCountByFilter
        ' vbNullString is Nothing, so PairOdd and TypeRack default to the same value here as in
        ' TlyRackPositionsByFilter. Given the same arguments, the count and the page query
        ' therefore see identical filters.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TlyRackPositionsDao(oContext)
                Return oDao.GetCountByFilter(DepotId, SectionId, LaneId, Column, Height, PairOdd, Depth, TypeRack, State)
            End Using
        Catch
            Throw
        End Try
    End Function

    'TlyRackPositionsGetPairOddColumns
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++0.0001(04/01/2018)
    Public Function TlyRackPositionsGetPairOddColumns() As List(Of TLY_RACK_POSITIONS_COL_VL) Implements IServiceInventory.TlyRackPositionsGetPairOddColumns
        ' Reads the pair and odd column values through the rack positions DAO, with no depot or
        ' other filter.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TlyRackPositionsDao(oContext)
                Return oDao.GetPairOddColumns()
            End Using

        Catch
            Throw
        End Try
    End Function 'TlyGetPairOddColumns

#End Region

#End Region

#Region " Catalogos "

#Region " Items "

    'TmtItemsSpecList
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++(02/22/2016)
    Public Function TmtItemsSpecList() As System.Collections.Generic.List(Of TMT_SPECS_VL) Implements IServiceInventory.TmtItemsSpecList
        ' Reads item specs through TmtItemsDao.GetSpecs, with no owner filter.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TmtItemsDao(oContext)
                Return oDao.GetSpecs
            End Using
        Catch oEx As Exception
            Throw
        End Try
    End Function

    'TMT_ITEMS_BYFILTER
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++0.0001(02/07/2017)
    Private Function TmtItemsGetByFilter(OwnerId As Long, Skip As Long, Take As Long, SortExpression As String, Optional Sku As String = Nothing, Optional Description As String = Nothing, Optional ItemTypeId As Long = Nothing, Optional Price As Decimal = Nothing, Optional Deleted As String = Nothing, Optional Sku2 As String = Nothing) As System.Collections.Generic.List(Of VMT_ITEMS_VO1) Implements IServiceInventory.TmtItemsGetByFilter
        ' In Visual Basic, ItemTypeId As Long = Nothing means 0 and Price As Decimal = Nothing
        ' means 0D. An omitted item type or price therefore reaches the DAO as zero, not as an
        ' absent value. The last three arguments are passed by name and bind to the DAO's
        ' parameters by name, not by position.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TmtItemsDao(oContext)
                Return oDao.GetByFilter(OwnerId, Skip, Take, SortExpression, Sku, Description, ItemTypeId, Price:=Price, Deleted:=Deleted, Sku2:=Sku2)
            End Using
        Catch
            Throw
        End Try
    End Function

    'TMT_ITEMS_COUNTBYFILTER
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++0.0001(02/07/2017)
    Private Function TmtItemsGetCountByFilter(OwnerId As Long, Optional Sku As String = Nothing, Optional Description As String = Nothing, Optional ItemTypeId As Long = Nothing, Optional Price As Decimal = Nothing, Optional Deleted As String = Nothing, Optional Sku2 As String = Nothing) As Long Implements IServiceInventory.TmtItemsGetCountByFilter
        ' Count companion with the same optional defaults. A list call and a count call given the
        ' same arguments filter alike.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TmtItemsDao(oContext)
                Return oDao.GetCountByFilter(OwnerId, Sku, Description, ItemTypeId, Price:=Price, Deleted:=Deleted, Sku2:=Sku2)
            End Using
        Catch
            Throw
        End Try
    End Function 'GetCountByFilter

#End Region

#Region " Lists "

    'TmtItemListsGetCList()
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++0.0001(06/23/2017)
    Public Function TmtItemListsGetCList(OwnerId As Long) As System.Collections.Generic.List(Of TMT_ITEM_LISTS_VL) Implements IServiceInventory.TmtItemListsGetCList
        ' Lists item lists for one owner through TmtItemListsDao.GetCList.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TmtItemListsDao(oContext)
                Return oDao.GetCList(OwnerId)
            End Using
        Catch
            Throw
        End Try
    End Function

#End Region

#Region " List Values"

    ''' <summary>
    ''' Lists the values of one item list, identified by its id.
    ''' </summary>
    Public Function TmtItemListValuesGetCList(ItemListId As Long) As List(Of TMT_ITEMLIST_VALUES_VL) Implements IServiceInventory.TmtItemListValuesGetCList
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TmtItemListValuesDao(oContext)
                Return oDao.GetCList(ItemListId)
            End Using
        Catch
            Throw
        End Try
    End Function

#End Region

#Region " Owners "

    'Find()
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++0.0001(08/21/2018)
    Public Function TmtOwnersFind(Optional DepotId As Long = 0, Optional Uid As String = vbNullString, Optional Name As String = vbNullString, Optional State As String = vbNullString) As List(Of TMT_OWNERS) Implements IServiceInventory.TmtOwnersFind
        ' Every filter is optional, using 0 or vbNullString, which is Nothing. A call with no
        ' arguments forwards four empty filters to FindOwner.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TmtOwnersDao(oContext)
                Return oDao.FindOwner(DepotId, Uid, Name, State)
            End Using
        Catch
            Throw
        End Try
    End Function

#End Region

#Region " Types "

    'TMT_ITEM_TYPES_GET_CLIST
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++(02/15/2016)
    Private Function TmtItemTypesGetCList(OwnerId As Long, Optional State As String = Nothing) As System.Collections.Generic.List(Of TMT_ITEM_TYPES_VL) Implements IServiceInventory.TmtItemTypesGetCList
        ' The owner id is required and the state is optional, defaulting to Nothing.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TmtItemTypesDao(oContext)
                Return oDao.GetCList(OwnerId, State)
            End Using
        Catch oEx As Exception
            Throw
        End Try
    End Function

#End Region

#Region " Result "

    'GetResult
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++(06/06/2018)
    Public Function TmtGetResults() As List(Of TMT_GET_RESULTS_VL) Implements IServiceInventory.TmtGetResults
        ' Reads result values through ReportsDao.GetResults, with no arguments.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New ReportsDao(oContext)
                Return oDao.GetResults()
            End Using
        Catch
            Throw
        End Try
    End Function

#End Region

#End Region

#Region " Inventario "

#Region " Consulta General "
    'GeneralInventoryGetList
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++(10/07/2017)
    Public Function GeneralInventoryGetList(OwnerId As Long, DepotId As Long, Skip As Long, Take As Long, SortExpression As String, Optional Name As String = Nothing, Optional StateFiltert As String = Nothing, Optional Deleted As String = "N") As System.Collections.Generic.List(Of VIN_INVENTORIES_VO1) Implements IServiceInventory.GeneralInventoryGetList
        ' Deleted defaults to "N" here and in GeneralInventoryCountGetList, so omitting it gives
        ' the same value to the list and the count. StateFiltert is passed by position, in the
        ' seventh place.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New GeneralInventoryDao(oContext)
                Return oDao.GetCList(OwnerId, DepotId, Skip, Take, SortExpression, Name, StateFiltert, Deleted)
            End Using
        Catch
            Throw
        End Try
    End Function

    'GeneralInventoryCountGetList
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++(10/07/2017)
    Public Function GeneralInventoryCountGetList(OwnerId As Long, DepotId As Long,
                                                 Optional Name As String = Nothing,
                                                 Optional StateFilter As String = Nothing, Optional Deleted As String = "N") As Long Implements IServiceInventory.GeneralInventoryCountGetList
        ' Count companion taking the same owner, depot, name, state and Deleted filters, without
        ' paging or sorting.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New GeneralInventoryDao(oContext)
                Return oDao.GetCountList(OwnerId, DepotId, Name, StateFilter, Deleted)
            End Using
        Catch
            Throw
        End Try
    End Function

    'GetLocations
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++(02/09/2011)
    Function GetLocations(ByVal Expression As String, DepotId As Long, Skip As Long, Take As Long) As Collections.Hashtable Implements IServiceInventory.GetLocations
        ' Returns the Hashtable that GeneralInventoryDao.GetLocations builds for the locations
        ' matching Expression in one depot, paged by Skip and Take.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New GeneralInventoryDao(oContext)
                Return oDao.GetLocations(Expression, DepotId, Skip, Take)
            End Using
        Catch
            Throw
        End Try
    End Function 'GetLocations

    'GetCountLocations
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++(02/09/2011)
    Function GetCountLocations(ByVal Expression As String, DepotId As Long) As Long Implements IServiceInventory.GetCountLocations
        ' Count companion taking the same Expression and depot as GetLocations.
        Try
            Using oContext As New ContextInventory
                Dim oDao As New GeneralInventoryDao(oContext)
                Return oDao.GetCountLocations(Expression, DepotId)
            End Using
        Catch
            Throw
        End Try
    End Function 'GetCountLocations

    'TmtInventoryGetLpnitemsQueryString
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++(09/25/2018)
    Function TmtInventoryGetLpnitemsQueryString(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal SortIndex As Integer, ByVal SortExpression As String, ByVal Skip As Long, ByVal Take As Long, ByVal Lpn_Code As String, ByVal Sku As String, ByVal Sku2 As String, ByVal Lot As String, ByVal Serial As String, ByVal Description As String, ByVal Qa_State_Id As Nullable(Of Decimal), ByVal Lpn_Location As String) As Hashtable Implements IServiceInventory.TmtInventoryGetLpnitemsQueryString
        ' Qa_State_Id is Nullable(Of Decimal), so Nothing can be passed for it. Every argument is
        ' forwarded in the same order to GetLpnitemsQueryString, and its Hashtable is returned.
        Try
            Using oContext As New ContextInventory
                Dim oDad As New GeneralInventoryDao(oContext)
                Return oDad.GetLpnitemsQueryString(OwnerId, DepotId, SortIndex, SortExpression, Skip, Take, Lpn_Code, Sku, Sku2, Lot, Serial, Description, Qa_State_Id, Lpn_Location)
            End Using
        Catch oEx As Exception
            Throw
        End Try
    End Function 'TmtInventoryGetLpnitemsQueryString

    'TmtInventoryGetQueryResultSet
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++(09/25/2018)
    Function TmtInventoryGetQueryResultSet(ByVal Query As String) As DataTable Implements IServiceInventory.TmtInventoryGetQueryResultSet
        ' Passes the Query text unchanged to GetQueryResultSet. The DataTable it returns holds its
        ' rows in memory, so it stays readable after the context is disposed.
        Try
            Using oContext As New ContextInventory
                Dim oDad As New GeneralInventoryDao(oContext)
                Return oDad.GetQueryResultSet(Query)
            End Using
        Catch oEx As Exception
            Throw
        End Try
    End Function 'TmtInventoryGetQueryResultSet

#End Region

#End Region

#Region "Logistica"

#Region "Cargos"

    ''' <summary>
    ''' TransfersLpnCreate takes a numeric source item id and a quantity. This method instead takes
    ''' the source item id as a String and no quantity, and calls CreateTransfer.
    ''' </summary>
    Public Sub TransfersLpnsCreate(pOwnerId As Long, pDepotId As Long, pSrcLpnItemId As String, pDstLpnId As Long, pUser As String) Implements IServiceInventory.TransfersLpnsCreate
        Try
            Using oContext As New ContextInventory
                Dim oDao As New TransfersLpnDao(oContext)
                oDao.CreateTransfer(pOwnerId, pDepotId, pSrcLpnItemId, pDstLpnId, pUser)
            End Using
        Catch oEx As Exception
            Throw oEx
        End Try
    End Sub

#End Region

#End Region

#Region "Inventarios"

    Private Function TinInventoriesSave(Inventory As VIN_INVENTORIES_VO1, User As String) As Long Implements IServiceInventory.TinInventoriesSave
        ' This group has no Try blocks, so exceptions go straight to the caller while Using still
        ' disposes the context. Save returns the DAO's Long result.
        Using oContext As New ContextInventory
            Return New TinInventoriesDao(oContext).Save(Inventory, User)
        End Using
    End Function

    Private Function TinInventoriesGetByKey(InventoryId As Long) As VIN_INVENTORIES_VO1 Implements IServiceInventory.TinInventoriesGetByKey
        ' Reads one inventory view row by id through the same DAO used by all methods in this
        ' group.
        Using oContext As New ContextInventory
            Return New TinInventoriesDao(oContext).GetByKey(InventoryId)
        End Using
    End Function

    Private Function TinInventoryTasksGetList(InventoryId As Long, Count As Long) As List(Of TIN_INVENTORY_TASKS) Implements IServiceInventory.TinInventoryTasksGetList
        Using oContext As New ContextInventory
            ' Lists the tasks of one inventory, forwarding the Count argument unchanged to
            ' GetTasks.
            Return New TinInventoriesDao(oContext).GetTasks(InventoryId, Count)
        End Using
    End Function

    Private Function TinInventoryTasksCreate(InventoryId As Long, Count As Long, TaskUser As String, User As String) As Long Implements IServiceInventory.TinInventoryTasksCreate
        Using oContext As New ContextInventory
            ' Creates a task for an inventory and count. TaskUser and User are forwarded as two
            ' separate values, and the DAO's Long result is returned.
            Return New TinInventoriesDao(oContext).CreateTask(InventoryId, Count, TaskUser, User)
        End Using
    End Function

    Private Sub TinInventoryTasksSetState(TaskId As Long, State As String, User As String) Implements IServiceInventory.TinInventoryTasksSetState
        Using oContext As New ContextInventory
            ' A Visual Basic statement cannot begin with New, so Call is needed to invoke a method
            ' directly on a freshly constructed DAO.
            Call New TinInventoriesDao(oContext).SetTaskState(TaskId, State, User)
        End Using
    End Sub

    Private Sub TinInventoryTasksDelete(TaskId As Long, User As String) Implements IServiceInventory.TinInventoryTasksDelete
        Using oContext As New ContextInventory
            ' Deletes one task by id, forwarding the acting user.
            Call New TinInventoriesDao(oContext).DeleteTask(TaskId, User)
        End Using
    End Sub

    Private Function TinInventoryTasksRecount(InventoryId As Long, Count As Long, User As String) As Integer Implements IServiceInventory.TinInventoryTasksRecount
        Using oContext As New ContextInventory
            ' Recount returns Integer, while most other methods in this group return Long.
            Return New TinInventoriesDao(oContext).Recount(InventoryId, Count, User)
        End Using
    End Function

    Private Function TinInvTaskLinesCreate(TaskId As Long, LocationType As String, Locations As String, User As String) As Long Implements IServiceInventory.TinInvTaskLinesCreate
        Using oContext As New ContextInventory
            ' Locations arrives as a single string with its location type. It is forwarded
            ' unchanged to CreateLines, and the Long result is returned.
            Return New TinInventoriesDao(oContext).CreateLines(TaskId, LocationType, Locations, User)
        End Using
    End Function

    Private Function TinInvTaskLinesDelete(TaskId As Long, Locations As String) As Long Implements IServiceInventory.TinInvTaskLinesDelete
        Using oContext As New ContextInventory
            ' Removes lines from a task using the same single-string Locations form that
            ' CreateLines takes.
            Return New TinInventoriesDao(oContext).DeleteLines(TaskId, Locations)
        End Using
    End Function

    Private Function TinInvTaskLinesGetList(InventoryId As Long) As List(Of VIN_INVTASKLINES_VO1) Implements IServiceInventory.TinInvTaskLinesGetList
        Using oContext As New ContextInventory
            ' Lists the task lines for a whole inventory, not for one task.
            Return New TinInventoriesDao(oContext).GetLines(InventoryId)
        End Using
    End Function

    Private Sub TinInvTaskLinesSetCount(LineId As Long, Qty As Decimal?, User As String) Implements IServiceInventory.TinInvTaskLinesSetCount
        Using oContext As New ContextInventory
            ' Qty is Decimal?, so Nothing can be forwarded to SetCount as well as a number.
            Call New TinInventoriesDao(oContext).SetCount(LineId, Qty, User)
        End Using
    End Sub

    Private Function TinInventoriesCloseAndAdjust(InventoryId As Long, User As String) As Long Implements IServiceInventory.TinInventoriesCloseAndAdjust
        Using oContext As New ContextInventory
            ' Closes and adjusts an inventory in one DAO call and returns its Long result.
            Return New TinInventoriesDao(oContext).CloseAndAdjust(InventoryId, User)
        End Using
    End Function

    Private Function TscUsersGetList() As List(Of String) Implements IServiceInventory.TscUsersGetList
        Using oContext As New ContextInventory
            ' ToList runs the query before Using disposes the context. Returning the deferred
            ' query would make it execute only after the context is gone. Only users whose
            ' USR_DELETED equals "N" are kept, sorted by USR_NAME, and only the names are
            ' returned, duplicates included.
            Return oContext.TSC_USERS.Where(Function(o) o.USR_DELETED = "N").OrderBy(Function(o) o.USR_NAME).Select(Function(o) o.USR_NAME).ToList()
        End Using
    End Function

#End Region

End Class
