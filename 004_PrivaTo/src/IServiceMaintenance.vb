Public Interface IServiceMaintenance
    'Mix
    Function QueryStatesEnabled()
    ''' <summary>
    ''' Declared without an As clause, like QueryStatesEnabled above it, so the result is typed
    ''' Object and each caller must convert it to whatever the implementation returns.
    ''' </summary>
    Function QueryStatesActive()
    '================================================================================================================================
    '   METHODS FOR TMT_COUNTRIES
    '================================================================================================================================
    Function TmtCountriesGetCList(Optional State As String = Nothing) As List(Of TMT_COUNTRIES_VL)
    ''' <summary>
    ''' Skip, Take and SortExpression are required here, unlike the department and city filters
    ''' below where they are Optional, so every caller must pass paging values explicitly; Name and
    ''' State are the only filters.
    ''' </summary>
    Function TmtCountriesGetByFilter(Name As String, State As String, Skip As Long, Take As Long, SortExpression As String) As List(Of TMT_COUNTRIES)
    ''' <summary>
    ''' Takes exactly the Name and State filters of TmtCountriesGetByFilter, so a paged grid can ask
    ''' for the total with the same values it used for the page.
    ''' </summary>
    Function TmtCountriesGetByFilterCount(Name As String, State As String) As Long
    ''' <summary>
    ''' Returns the same TMT_COUNTRIES type that TmtCountriesUpdate accepts, so a loaded row can be
    ''' edited and passed straight back.
    ''' </summary>
    Function TmtCountriesGetById(CountryId As Long) As TMT_COUNTRIES
    ''' <summary>
    ''' Looks up by Code alone with no parent id, unlike department and city codes, which are looked
    ''' up within a country or department; a caller can use it to test whether a code is taken
    ''' before TmtCountriesCreate.
    ''' </summary>
    Function TmtCountriesGetByCode(Code As String) As TMT_COUNTRIES
    ''' <summary>
    ''' Takes the entity plus a UName string, the same pair Update takes, and hands back a
    ''' TMT_COUNTRIES for the caller to keep using.
    ''' </summary>
    Function TmtCountriesCreate(o As TMT_COUNTRIES, UName As String) As TMT_COUNTRIES
    ''' <summary>
    ''' Mirrors TmtCountriesCreate in parameters and result, so a form can route its entity to
    ''' either method depending on whether it was loaded through TmtCountriesGetById.
    ''' </summary>
    Function TmtCountriesUpdate(o As TMT_COUNTRIES, UName As String) As TMT_COUNTRIES
    ''' <summary>
    ''' A Sub, so it reports no outcome; a caller that wants to know first whether the country may
    ''' be removed asks TmtCountriesEnabledToDeleted.
    ''' </summary>
    Sub TmtCountriesDelete(Id As Long, UName As String)
    ''' <summary>
    ''' Answers with a Boolean for one CountryId and takes no UName, which fits a check run before
    ''' TmtCountriesDelete.
    ''' </summary>
    Function TmtCountriesEnabledToDeleted(CountryId As Long) As Boolean
    ''' <summary>
    ''' Goes upward from a department to its country and returns the full TMT_COUNTRIES, so a
    ''' department form can show or preselect the parent.
    ''' </summary>
    Function TmtCountriesGetByDepartmentId(DepartmentId As Long) As TMT_COUNTRIES

    '================================================================================================================================
    '   METHODS FOR TMT_DEPARTMENTS
    '================================================================================================================================
    Function TmtDepartmentsGetByFilter(Optional CountryId As Long = Nothing, Optional Name As String = Nothing, Optional State As String = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VMT_DEPARTMENTS_VO1)
    ''' <summary>
    ''' Filters on CountryId, Name and State only; omitting CountryId passes 0, so the
    ''' implementation sees 0 where the caller meant no country filter.
    ''' </summary>
    Function TmtDepartmentsGetByFilterCount(Optional CountryId As Long = Nothing, Optional Name As String = Nothing, Optional State As String = Nothing) As Long
    ''' <summary>
    ''' Returns the TMT_DEPARTMENTS entity type that TmtDepartmentsCreate and TmtDepartmentsUpdate
    ''' accept, unlike the filter method, which returns VMT_DEPARTMENTS_VO1 view rows.
    ''' </summary>
    Function TmtDepartmentsGetById(DepartmentId As Long) As TMT_DEPARTMENTS
    ''' <summary>
    ''' Department codes are looked up within a country, so the same Code under two CountryId values
    ''' means two separate lookups; pass the parent country when testing a code before create.
    ''' </summary>
    Function TmtDepartmentsGetByCodeAndCountry(CountryId As Long, Code As String) As TMT_DEPARTMENTS
    ''' <summary>
    ''' Takes the entity with a UName string and returns a TMT_DEPARTMENTS; pair it with
    ''' TmtDepartmentsGetByCodeAndCountry to check the code first.
    ''' </summary>
    Function TmtDepartmentsCreate(o As TMT_DEPARTMENTS, UName As String) As TMT_DEPARTMENTS
    Function TmtDepartmentsUpdate(o As TMT_DEPARTMENTS, UName As String) As TMT_DEPARTMENTS
    ''' <summary>
    ''' Removes by Id and reports nothing back; TmtDepartmentsEnabledToDeleted is the matching
    ''' Boolean check.
    ''' </summary>
    Sub TmtDepartmentsDelete(Id As Long, UName As String)
    Function TmtDepartmentsEnabledToDeleted(CountryId As Long) As Boolean

    ''' <summary>
    ''' Return a list of   departments
    ''' </summary>
    ''' <param name="CountryId"></param>
    ''' <param name="State"></param>
    ''' <returns></returns>
    Function TmtDepartmentsGetByCountry(CountryId As Long, Optional State As String = Nothing) As List(Of TMT_DEPARTMENTS_VL)


    '================================================================================================================================
    '   METHODS FOR TMT_CITIES
    '================================================================================================================================
    Function TmtCitiesGetCList(Optional DepartmentId As Long = Nothing, Optional State As String = "I") As List(Of TMT_CITIES_VL)
    ''' <summary>
    ''' Adds Code to the city filters and returns VMT_CITIES_VO1 rows; with every argument omitted,
    ''' both ids, Skip and Take are 0 and each String is Nothing.
    ''' </summary>
    Function TmtCitiesGetByFilter(Optional CountryId As Long = Nothing, Optional DepartmentId As Long = Nothing, Optional Name As String = Nothing, Optional State As String = Nothing, Optional Code As String = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VMT_CITIES_VO1)
    ''' <summary>
    ''' Filters match TmtCitiesGetByFilter one for one (CountryId, DepartmentId, Name, State, Code)
    ''' minus paging and sort, so a grid can reuse one set of filter values for both calls.
    ''' </summary>
    Function TmtCitiesGetByFilterCount(Optional CountryId As Long = Nothing, Optional DepartmentId As Long = Nothing, Optional Name As String = Nothing, Optional State As String = Nothing, Optional Code As String = Nothing) As Long
    ''' <summary>
    ''' Looks up by Code with no department, whereas TmtCitiesGetByCodeAndDepartment narrows the
    ''' same lookup to one DepartmentId.
    ''' </summary>
    Function TmtCitiesGetByCode(Code As String) As TMT_CITIES
    ''' <summary>
    ''' Returns the editable TMT_CITIES entity, while VmtCitiesGetById returns the VMT_CITIES_VO1
    ''' view row for the same CityId.
    ''' </summary>
    Function TmtCitiesGetById(CityId As Long) As TMT_CITIES
    ''' <summary>
    ''' City counterpart of TmtDepartmentsGetByCodeAndCountry, with the parent id first and the Code
    ''' second.
    ''' </summary>
    Function TmtCitiesGetByCodeAndDepartment(DepartmentId As Long, Code As String) As TMT_CITIES
    Function TmtCitiesCreate(o As TMT_CITIES, UName As String) As TMT_CITIES
    Function TmtCitiesUpdate(o As TMT_CITIES, UName As String) As TMT_CITIES
    ''' <summary>
    ''' Deletes by Id with UName and returns nothing, matching the delete methods of the other
    ''' entities.
    ''' </summary>
    Sub TmtCitiesDelete(Id As Long, UName As String)
    Function TmtCitiesEnabledToDeleted(DeparmentId As Long) As Boolean
    ''' <summary>
    ''' Returns a TMT_CIT_DEP_COU for one CityId, a type separate from both TMT_CITIES and
    ''' VMT_CITIES_VO1.
    ''' </summary>
    Function TmtCitiesGetCitDeoCou(CityId As Long) As TMT_CIT_DEP_COU
    ''' <summary>
    '''  Return a list of  cities
    ''' </summary>
    ''' <param name="CurrentIndex"></param>
    ''' <param name="Range"></param>
    ''' <param name="CountryId"></param>
    ''' <param name="DepartmentId"></param>
    ''' <param name="CityId"></param>
    ''' <param name="Name"></param>
    ''' <param name="StateCity"></param>
    ''' <returns></returns>
    Function TmtCitiesFind(CurrentIndex As Long, Range As Long, Optional CountryId As Long = Nothing, Optional DepartmentId As Long = Nothing, Optional CityId As Long = Nothing, Optional Name As String = Nothing, Optional StateCity As String = Nothing) As List(Of TMT_CITIES_V01)
    ''' <summary>
    ''' Return count the cities by filters  
    ''' </summary>
    ''' <param name="CountryId"></param>
    ''' <param name="DepartmentId"></param>
    ''' <param name="CityId"></param>
    ''' <param name="Name"></param>
    ''' <param name="StateCity"></param>
    ''' <returns></returns>
    Function TmtCitiesGetCountByFind(Optional CountryId As Long = Nothing, Optional DepartmentId As Long = Nothing, Optional CityId As Long = Nothing, Optional Name As String = Nothing, Optional StateCity As String = Nothing) As Long
    ''' <summary>
    ''' Return the city by identification
    ''' </summary>
    ''' <param name="CityId"></param>
    ''' <returns></returns>
    Function VmtCitiesGetById(CityId As Long) As VMT_CITIES_VO1


    '================================================================================================================================
    '   METHODS FOR TMT_PLANTS
    '================================================================================================================================
    Function TmtPlantsGetByCList(Optional CityId As Long = Nothing, Optional State As String = Nothing) As List(Of TMT_PLANTS_VL)
    ''' <summary>
    ''' Plant filters add a Contact string beside Name and State and take three geography ids; each
    ''' omitted id arrives as 0.
    ''' </summary>
    Function TmtPlantsGetByFilter(Optional CountryId As Long = Nothing, Optional DepartmentId As Long = Nothing, Optional CityId As Long = Nothing, Optional Name As String = Nothing, Optional Contact As String = Nothing, Optional State As String = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VMT_PLANTS_VO1)
    ''' <summary>
    ''' Same six filters as TmtPlantsGetByFilter without Skip, Take and SortExpression.
    ''' </summary>
    Function TmtPlantsGetByFilterCount(Optional CountryId As Long = Nothing, Optional DepartmentId As Long = Nothing, Optional CityId As Long = Nothing, Optional Name As String = Nothing, Optional Contact As String = Nothing, Optional State As String = Nothing) As Long
    ''' <summary>
    ''' Returns the TMT_PLANTS entity that TmtPlantsUpdate takes back.
    ''' </summary>
    Function TmtPlantsGetById(PlantId As Long) As TMT_PLANTS
    Function TmtPlantsCreate(o As TMT_PLANTS, UName As String) As TMT_PLANTS
    Function TmtPlantsUpdate(o As TMT_PLANTS, UName As String) As TMT_PLANTS
    Sub TmtPlantsDelete(Id As Long, UName As String)
    ''' <summary>
    ''' Plant codes are looked up within a city; the argument order is CityId then Code, the same
    ''' order the department and depot code lookups use.
    ''' </summary>
    Function TmtPlantsGetByCodeAndCity(CityId As Long, Code As String) As TMT_PLANTS
    Function TmtPlantsEnabledToDeleted(PlantId As Long) As Boolean
    ''' <summary>
    ''' Unpaged search across the geography ids, PlantId and Name that returns full TMT_PLANTS
    ''' entities; with no arguments every id is 0 and Name is Nothing.
    ''' </summary>
    Function TmtPlantsFind(Optional CountryId As Long = Nothing, Optional DepartmentId As Long = Nothing, Optional CityId As Long = Nothing, Optional PlantId As Long = Nothing, Optional Name As String = Nothing) As List(Of TMT_PLANTS)

    '================================================================================================================================
    '   METHODS FOR TMT_DEPOTS
    '================================================================================================================================
    ''' <summary>
    ''' Return a list of all  the depot
    ''' </summary>
    ''' <returns></returns>
    Function TmtDepotsGetCList() As List(Of TMT_DEPOTS_VL)
    ''' <summary>
    ''' Return a list of all the depot
    ''' </summary>
    ''' <returns></returns>
    Function TmtDepotsGetList() As List(Of TMT_DEPOTS)
    ''' <summary>
    ''' Return a depot
    ''' </summary>
    ''' <param name="Key"></param>
    ''' <returns></returns>
    Function TmtDepotsGetByKey(Key As Long) As TMT_DEPOTS
    ''' <summary>
    ''' Takes no arguments and returns the same TMT_DEPOTS_VL item type as TmtDepotsGetCList, so any
    ''' difference between the two lists comes from the implementation, not from caller input.
    ''' </summary>
    Function TmtDepotsGetCListState() As List(Of TMT_DEPOTS_VL)
    ''' <summary>
    ''' Loads a TMT_DEPOTS by DepotId, the same result type TmtDepotsGetByKey gives for a Long Key.
    ''' </summary>
    Function TmtDepotById(DepotId As Long) As TMT_DEPOTS
    ''' <summary>
    ''' Filters by PlantId, Name and State, with paging and sort all Optional.
    ''' </summary>
    Function TmtDepotsGetByFilter(Optional PlantId As Long = Nothing, Optional Name As String = Nothing, Optional State As String = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VMT_DEPOTS_VO1)
    ''' <summary>
    ''' Takes the same PlantId, Name and State filters as TmtDepotsGetByFilter.
    ''' </summary>
    Function TmtDepotsGetByFilterCount(Optional PlantId As Long = Nothing, Optional Name As String = Nothing, Optional State As String = Nothing) As Long
    ''' <summary>
    ''' Depot codes are checked within a plant, with PlantId first and Code second.
    ''' </summary>
    Function TmtDepotsGetByCodeAndPlant(PlantId As Long, Code As String) As TMT_DEPOTS
    Function TmtDepotsCreate(o As TMT_DEPOTS, UName As String) As TMT_DEPOTS
    Function TmtDepotsUpdate(o As TMT_DEPOTS, UName As String) As TMT_DEPOTS
    ''' <summary>
    ''' Deletes a depot by Id and returns nothing; TmtDepotsEnabledToDeleted is the Boolean check
    ''' beside it.
    ''' </summary>
    Sub TmtDepotsDelete(Id As Long, UName As String)
    Function TmtDepotsEnabledToDeleted(DepotId As Long) As Boolean
    ''' <summary>
    ''' Takes an OwnerId beside PlantId and Name, which TmtDepotsFind lacks; both return unpaged
    ''' TMT_DEPOTS lists.
    ''' </summary>
    Function TmtDepotsFindOther(Optional OwnerId As Long = Nothing, Optional PlantId As Long = Nothing, Optional Name As String = Nothing) As List(Of TMT_DEPOTS)
    ''' <summary>
    ''' A narrower search than TmtDepotsFindOther, with only PlantId and Name; omitting PlantId
    ''' sends 0.
    ''' </summary>
    Function TmtDepotsFind(Optional PlantId As Long = Nothing, Optional Name As String = Nothing) As List(Of TMT_DEPOTS)
    '================================================================================================================================
    '   METHODS FOR TMT_PRINTERS
    '================================================================================================================================
    ''' <summary>
    ''' Return a list of the printers by plants
    ''' </summary>
    ''' <param name="PlantId"></param>
    ''' <returns></returns>
    Function TmtPrintersGetCList(Optional PlantId As Long = Nothing) As List(Of TMT_PRINTERS_VL)
    ''' <summary>
    ''' Return a printer by identification
    ''' </summary>
    ''' <param name="Id"></param>
    ''' <returns></returns>
    Function TmtPrintersGetById(Id As Long) As TMT_PRINTERS
    ''' <summary>
    ''' Printer filters have no State, unlike most entity filters here, only PlantId and Name plus
    ''' paging.
    ''' </summary>
    Function TmtPrintersGetByFilter(Optional PlantId As Long = Nothing, Optional Name As String = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VMT_PRINTERS_VO1)
    ''' <summary>
    ''' Takes the PlantId and Name filters of TmtPrintersGetByFilter without paging.
    ''' </summary>
    Function TmtPrintersGetByFilterCount(Optional PlantId As Long = Nothing, Optional Name As String = Nothing) As Long

    ''' <summary>
    ''' Adds PrinterId to the filters of TmtPrintersGetByFilter and returns VMT_PRINTERS_VO2 rather
    ''' than VO1, so results from the two are different types.
    ''' </summary>
    Function TmtPrintersGetByFilter2(Optional PlantId As Long = Nothing, Optional PrinterId As Long = Nothing, Optional Name As String = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VMT_PRINTERS_VO2)
    ''' <summary>
    ''' Pairs with TmtPrintersGetByFilter2, not with TmtPrintersGetByFilterCount, because it also
    ''' takes PrinterId.
    ''' </summary>
    Function TmtPrintersGetByFilter2Count(Optional PlantId As Long = Nothing, Optional PrinterId As Long = Nothing, Optional Name As String = Nothing) As Long

    ''' <summary>
    ''' Printer lookup is by Name within a PlantId, where most other entities use a Code.
    ''' </summary>
    Function TmtPrintersGetByNameAndPlant(PlantId As Long, Name As String) As TMT_PRINTERS
    Function TmtPrintersCreate(o As TMT_PRINTERS, UName As String) As TMT_PRINTERS
    Function TmtPrintersUpdate(o As TMT_PRINTERS, UName As String) As TMT_PRINTERS
    ''' <summary>
    ''' Deletes a printer by Id and returns nothing.
    ''' </summary>
    Sub TmtPrintersDelete(Id As Long, UName As String)
    Function TmtPrintersEnabledToDeleted(PrinterId As Long) As Boolean
    ''' <summary>
    ''' Returns VMT_PRINTERS_VO1 rows, the same view type as the paged filter, but unpaged and with
    ''' PrinterId and State as extra filters.
    ''' </summary>
    Function TmtPrintersFindExcept(Optional PlantId As Long = Nothing, Optional Name As String = Nothing, Optional PrinterId As Long = Nothing, Optional State As String = Nothing) As List(Of VMT_PRINTERS_VO1)
    ''' <summary>
    ''' Resolves one TMT_PRINTERS from a PlantId and a user name string, passed as UName, the same
    ''' parameter name the write methods use.
    ''' </summary>
    Function TmtPrintersGetByUser(PlantId As Long, UName As String) As TMT_PRINTERS

    '================================================================================================================================
    '   METHODS FOR TMT_PRINTER_USERS
    '================================================================================================================================
    Function TmtPrinterUsersCreate(o As TMT_PRINTER_USERS, UName As String) As TMT_PRINTER_USERS
    ''' <summary>
    ''' Takes a PrinterId rather than the id of one link row, so its scope is the printer as a
    ''' whole.
    ''' </summary>
    Sub TmtPrinterUsersDeleteByPrinterId(PrinterId As Long, UName As String)
    ''' <summary>
    ''' Unlike the other Update methods it takes an Id instead of an entity, so the caller passes no
    ''' changed fields; it still returns a TMT_PRINTER_USERS.
    ''' </summary>
    Function TmtPrinterUsersUpdate(Id As Long, UName As String) As TMT_PRINTER_USERS
    '================================================================================================================================
    '   METHODS FOR TMT_ITEMST_TYPES
    '================================================================================================================================
    ''' <summary>
    ''' Return a list of item types by owner
    ''' </summary>
    ''' <param name="OwnerId"></param>
    ''' <returns></returns>
    Function TmtItemTypesGetCList(OwnerId As Long, Optional State As String = Nothing) As List(Of TMT_ITEM_TYPES_VL)
    ''' <summary>
    ''' Return a list of item types by owner
    ''' </summary>
    ''' <param name="OwnerID"></param>
    ''' <returns></returns>
    Function TmtItemTypesGetList(OwnerID As Long) As List(Of TMT_ITEM_TYPES)
    ''' <summary>
    ''' Loads one TMT_ITEM_TYPES by Id; TmtItemTypesGetByCode and TmtItemTypesGetByCodeAndOwner take
    ''' the same two values in opposite orders.
    ''' </summary>
    Function TmtItemTypesGetById(Id As Long) As TMT_ITEM_TYPES
    ''' <summary>
    ''' Returns full TMT_STATE_TYPES rows, while TmtStateTypes near the end returns
    ''' TMT_STATE_TYPES_VL items.
    ''' </summary>
    Function TmtItemsStatesTypes() As List(Of TMT_STATE_TYPES)
    ''' <summary>
    ''' Here OwnerId comes after Description and State and is Optional, so an omitted owner arrives
    ''' as 0; in TmtItemTypesGetCList above the owner is required.
    ''' </summary>
    Function TmtItemTypesGetByFilter(Optional Description As String = Nothing, Optional State As String = Nothing, Optional OwnerId As Long = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VMT_ITEM_TYPES_VO1)
    ''' <summary>
    ''' Same Description, State and OwnerId filters as TmtItemTypesGetByFilter.
    ''' </summary>
    Function TmtItemTypesGetByFilterCount(Optional Description As String = Nothing, Optional State As String = Nothing, Optional OwnerId As Long = Nothing) As Long
    ''' <summary>
    ''' Code comes before OwnerId here, while TmtItemTypesGetByCode takes OwnerId first, so check
    ''' the order at each call site.
    ''' </summary>
    Function TmtItemTypesGetByCodeAndOwner(Code As String, OwnerId As Long) As TMT_ITEM_TYPES
    Function TmtItemTypesCreate(o As TMT_ITEM_TYPES, UName As String) As TMT_ITEM_TYPES
    Function TmtItemTypesUpdate(o As TMT_ITEM_TYPES, UName As String) As TMT_ITEM_TYPES
    ''' <summary>
    ''' Deletes an item type by Id and returns nothing.
    ''' </summary>
    Sub TmtItemTypesDelete(Id As Long, UName As String)
    Function TmtItemTypesEnabledToDeleted(ItemTypeId As Long) As Boolean
    ''' <summary>
    ''' OwnerId first, then Code; the same lookup as TmtItemTypesGetByCodeAndOwner with the
    ''' arguments reversed.
    ''' </summary>
    Function TmtItemTypesGetByCode(OwnerId As Long, Code As String) As TMT_ITEM_TYPES

    '================================================================================================================================
    '   METHODS FOR TMT_CASES
    '================================================================================================================================
    Function TmtCasesGetByFilter(OwnerId As Long, DepotId As Long, Skip As Long, Take As Long, SortExpression As String, Optional Description As String = Nothing, Optional Code As String = Nothing, Optional State As String = Nothing) As List(Of VMT_CASES_VO1)
    ''' <summary>
    ''' OwnerId and DepotId are required for cases; the count takes them plus the Description, Code
    ''' and State filters of TmtCasesGetByFilter.
    ''' </summary>
    Function TmtCasesGetCountByFilter(OwnerId As Long, DepotId As Long, Optional Description As String = Nothing, Optional Code As String = Nothing, Optional State As String = Nothing) As Long
    ''' <summary>
    ''' Returns the VMT_CASES_VO1 view type rather than TMT_CASES, the type TmtCasesCreate and
    ''' TmtCasesUpdate take.
    ''' </summary>
    Function TmtCasesGetByCode(OwnerId As Long, DepotId As Long, Code As String) As VMT_CASES_VO1
    ''' <summary>
    ''' Returns a Long for one OwnerId and DepotId pair, with no other input from the caller.
    ''' </summary>
    Function TmtCasesGetSequence(OwnerId As Long, DepotId As Long) As Long
    Function TmtCasesCreate(o As TMT_CASES, UName As String) As TMT_CASES
    Function TmtCasesUpdate(o As TMT_CASES, UName As String) As TMT_CASES
    ''' <summary>
    ''' Deletes a case by id and returns nothing; TmtCasesEnabledToDeleted is the Boolean check
    ''' beside it.
    ''' </summary>
    Sub TmtCasesDelete(CasesId As Long, UName As String)
    Function TmtCasesEnabledToDeleted(CaseId As Long) As Boolean

    '================================================================================================================================
    '   METHODS FOR TIN_UOMS
    '================================================================================================================================
    ''' <summary>
    ''' Return a list of UOM by Owner
    ''' </summary>
    ''' <param name="OwnerId"></param>
    ''' <returns></returns>
    Function TinUomsGetCList(OwnerId As Long, Optional State As String = Nothing) As List(Of TIN_UOMS_VL)
    ''' <summary>
    ''' Returns full TIN_UOMS entities for an owner, where TinUomsGetCList returns TIN_UOMS_VL
    ''' picker items; unlike that method it takes no State.
    ''' </summary>
    Function TinUomsGetList(OwnerId As Long) As List(Of TIN_UOMS)
    ''' <summary>
    ''' Lookup by a Long Key, the role GetById plays for other entities.
    ''' </summary>
    Function TinUomsGetByKey(Key As Long) As TIN_UOMS
    ''' <summary>
    ''' Takes no arguments, so the list does not vary with caller input; TmtUomTypesGetCList below
    ''' returns TMT_UOM_TYPES_VL items instead of TIN_UOM_TYPES.
    ''' </summary>
    Function TinGetUomTypes() As List(Of TIN_UOM_TYPES)
    ''' <summary>
    ''' UomType is a Long filter here; omitted, it is 0 like the other optional ids.
    ''' </summary>
    Function TinUomsGetByFilter(OwnerId As Long, Optional Description As String = Nothing, Optional UomType As Long = Nothing, Optional State As String = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VIN_UOMS_VO1)
    ''' <summary>
    ''' Same OwnerId, Description, UomType and State filters as TinUomsGetByFilter.
    ''' </summary>
    Function TinUomsGetByFilterCount(OwnerId As Long, Optional Description As String = Nothing, Optional UomType As Long = Nothing, Optional State As String = Nothing) As Long
    Function TinUomsCreate(o As TIN_UOMS, UName As String) As TIN_UOMS
    Function TinUomsUpdate(o As TIN_UOMS, UName As String) As TIN_UOMS
    ''' <summary>
    ''' Deletes by UomId and returns nothing.
    ''' </summary>
    Sub TinUomsDelete(UomId As Long, UName As String)
    Function TinUomsEnabledToDeleted(UomId As Long) As Boolean
    ''' <summary>
    ''' Code lookup within one owner, with OwnerId first.
    ''' </summary>
    Function TinUomsGetByCode(OwnerId As Long, Code As String) As TIN_UOMS

    '================================================================================================================================
    '   METHODS FOR TMT_OWNERS
    '================================================================================================================================
    Function TmtUomTypesGetCList() As List(Of TMT_UOM_TYPES_VL)
    ''' <summary>
    ''' Takes no arguments, so the owner list it returns does not depend on depot or user input.
    ''' </summary>
    Function TmtOwnersGetCList() As List(Of TMT_OWNERS_VL)
    ''' <summary>
    ''' Unpaged owner search returning full TMT_OWNERS by DepotId, Uid, Name and State; Uid is a
    ''' String here.
    ''' </summary>
    Function TmtOwnersFind(Optional DepotId As Long = Nothing, Optional Uid As String = Nothing, Optional Name As String = Nothing, Optional State As String = Nothing) As List(Of TMT_OWNERS)
    Function TmtOwnersGetById(OwnerId As Long) As TMT_OWNERS
    ''' <summary>
    ''' Takes only a DepotId and returns TMT_OWNERS entities.
    ''' </summary>
    Function TmtOwnersGetByDepot(DepotId As Long) As List(Of TMT_OWNERS)
    ''' <summary>
    ''' Same filters as TmtOwnersFind minus State.
    ''' </summary>
    Function TmtOwnersFindOther(Optional DepotId As Long = Nothing, Optional Uid As String = Nothing, Optional Name As String = Nothing) As List(Of TMT_OWNERS)
    ''' <summary>
    ''' Replaces the DepotId filter of TmtOwnersFindOther with a PlatformId.
    ''' </summary>
    Function TmtOwnersFindPLT(Optional PlatformId As Long = Nothing, Optional Uid As String = Nothing, Optional Name As String = Nothing) As List(Of TMT_OWNERS)
    ''' <summary>
    ''' Paging arguments come first and are required here, with the filters following as Optional,
    ''' the reverse of the order in the department and city filters.
    ''' </summary>
    Function TmtOwnersGetByFilter(Skip As Long, Take As Long, SortExpression As String, Optional Name As String = Nothing, Optional Contact As String = Nothing, Optional Uid As String = Nothing, Optional State As String = Nothing) As List(Of VMT_OWNERS_VO1)
    ''' <summary>
    ''' Same Name, Contact, Uid and State filters as TmtOwnersGetByFilter.
    ''' </summary>
    Function TmtOwnersGetCountByFilter(Optional Name As String = Nothing, Optional Contact As String = Nothing, Optional Uid As String = Nothing, Optional State As String = Nothing) As Long
    Sub TmtOwnersDelete(Id As Long, UName As String)
    Function TmtOwnersEnabledToDeleted(OwnerId As Long) As Boolean

    '================================================================================================================================
    '   METHODS FOR TMT_OWNER_DEPOTS
    '================================================================================================================================
    Function TmtOwnerDepotsGetByFilter(Skip As Long, Take As Long, SortExpression As String, Optional Owner As String = Nothing, Optional Depot As String = Nothing, Optional EnableCartonize As String = Nothing) As List(Of VMT_OWNER_DEPOTS_VO1)
    ''' <summary>
    ''' Owner, Depot and EnableCartonize are all String filters here, not Long ids.
    ''' </summary>
    Function TmtOwnerDepotsGetCountByFilter(Optional Owner As String = Nothing, Optional Depot As String = Nothing, Optional EnableCartonize As String = Nothing) As Long
    Function TmtOwnerDepotsCreate(o As TMT_OWNER_DEPOTS, UName As String) As TMT_OWNER_DEPOTS
    Function TmtOwnerDepotsUpdate(o As TMT_OWNER_DEPOTS, UName As String) As TMT_OWNER_DEPOTS
    ''' <summary>
    ''' A second update entry point with the same signature as TmtOwnerDepotsUpdate; which fields
    ''' each one writes is up to the implementation.
    ''' </summary>
    Function TmtOwnerDepotsUpdateParameters(o As TMT_OWNER_DEPOTS, UName As String) As TMT_OWNER_DEPOTS
    ''' <summary>
    ''' Takes the link's own id; when only the owner and depot are known,
    ''' TmtOwnerDepotsGetByOwnerAndDepot returns the link entity first.
    ''' </summary>
    Sub TmtOwnerDepotsUnlik(OwnerDepotId As Long, UName As String)
    ''' <summary>
    ''' Returns the single TMT_OWNER_DEPOTS link for one owner and depot pair.
    ''' </summary>
    Function TmtOwnerDepotsGetByOwnerAndDepot(OwnerId As Long, DepotId As Long) As TMT_OWNER_DEPOTS

    ''' <summary>
    ''' Lists links from the depot side as TMT_OWNER_DEPOTS_V01 rows, while TmtOwnerDepotsGetByOwner
    ''' uses a different view type, V02, from the owner side.
    ''' </summary>
    Function TmtOwnerDepotsGetByDepot(DepotId As Long) As List(Of TMT_OWNER_DEPOTS_V01)
    Function TmtOwnerDepotsGetByOwner(OwnerId As Long) As List(Of TMT_OWNER_DEPOTS_V02)
    '================================================================================================================================
    '   METHODS FOR TMT_ITEMS
    '================================================================================================================================
    ''' <summary>
    ''' Return a list of items
    ''' </summary>
    ''' <returns></returns>
    Function TmtItemsGetCList() As List(Of TMT_ITEMS_VL)
    ''' <summary>
    ''' Return a list of items
    ''' </summary>
    ''' <param name="OwnerID"></param>
    ''' <returns></returns>
    Function TmtItemsGetList(OwnerID As Long) As List(Of TMT_ITEMS)
    ''' <summary>
    ''' Return a item 
    ''' </summary>
    ''' <param name="Key"></param>
    ''' <returns></returns>
    Function TmtItemsGetByKey(Key As Long) As VMT_ITEMS_VO1
    ''' <summary>
    ''' Returns a List for a Sku and owner, so it can carry more than one match, while
    ''' TmtItemsGetItemBySku with the same arguments returns a single TMT_ITEMS.
    ''' </summary>
    Function TmtItemsGetBySku(Sku As String, OwnerId As Long) As List(Of TMT_ITEMS)
    Function TmtItemsGetItemBySku(Sku As String, OwnerId As Long) As TMT_ITEMS
    ''' <summary>
    ''' Single-item lookup by Sku2 for one owner.
    ''' </summary>
    Function TmtItemsGetBySku2(Sku2 As String, OwnerId As Long) As TMT_ITEMS
    ''' <summary>
    ''' Price is an Optional Decimal defaulting to Nothing, which is 0, so a price filter of zero
    ''' cannot be told apart from an omitted one; ItemTypeId defaults to 0 the same way.
    ''' </summary>
    Function TmtItemsGetByFilter(OwnerId As Long, Skip As Long, Take As Long, SortExpression As String, Optional Sku As String = Nothing, Optional Description As String = Nothing, Optional ItemTypeId As Long = Nothing, Optional Price As Decimal = Nothing, Optional Sku2 As String = Nothing) As List(Of VMT_ITEMS_VO1)
    ''' <summary>
    ''' Same OwnerId and Sku, Description, ItemTypeId, Price and Sku2 filters as
    ''' TmtItemsGetByFilter.
    ''' </summary>
    Function TmtItemsGetCountByFilter(OwnerId As Long, Optional Sku As String = Nothing, Optional Description As String = Nothing, Optional ItemTypeId As Long = Nothing, Optional Price As Decimal = Nothing, Optional Sku2 As String = Nothing) As Long
    ''' <summary>
    ''' Return a slotting classification list
    ''' </summary>
    ''' <returns></returns>
    Function TmtItemsSlottingClassification() As List(Of TMT_SLOTTING_CLASSIFICATION_VL)
    ''' <summary>
    ''' Queries the description et vector comma delimited for all items
    ''' </summary>
    ''' <returns></returns>
    Function TmtItemsGetLigthList(Skip As Long, Take As Long, OwnerID As Long) As List(Of VMT_ITEMS_VO3)
    ''' <summary>
    ''' Return a spector list
    ''' </summary>
    ''' <returns></returns>
    Function TmtItemsSpecList() As List(Of TMT_SPECS_VL)

    '================================================================================================================================
    '   METHODS FOR TLY_SECTIONS
    '================================================================================================================================
    Function TlySectionTypesGetCList() As List(Of TLY_SECTION_TYPES_VL)
    ''' <summary>
    ''' TlySectionsGetCList is overloaded: this form takes no arguments, the next requires a
    ''' DepotId, and both return TLY_SECTIONS_VL items.
    ''' </summary>
    Function TlySectionsGetCList() As List(Of TLY_SECTIONS_VL)
    ''' <summary>
    ''' When State is left out it is Nothing, not an empty string.
    ''' </summary>
    Function TlySectionsGetCList(DepotId As Long, Optional State As String = Nothing) As List(Of TLY_SECTIONS_VL)
    ''' <summary>
    ''' The section filter has no DepotId, unlike the lane and area filters below, and Type is a
    ''' Long here while lanes take Type as a String.
    ''' </summary>
    Function TlySectionsGetByFilter(Optional Description As String = Nothing, Optional Type As Long = Nothing, Optional State As String = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VLY_SECTIONS_VO1)
    ''' <summary>
    ''' Same Description, Type and State filters as TlySectionsGetByFilter.
    ''' </summary>
    Function TlySectionsGetByFilterCount(Optional Description As String = Nothing, Optional Type As Long = Nothing, Optional State As String = Nothing) As Long
    Function TlySectionsGetById(SectionID As Long) As TLY_SECTIONS
    Function TlySectionsCreate(o As TLY_SECTIONS, UName As String) As TLY_SECTIONS
    Function TlySectionsUpdate(o As TLY_SECTIONS, UName As String) As TLY_SECTIONS
    Sub TlySectionsDelete(Id As Long, UName As String)
    ''' <summary>
    ''' Section codes are checked within a depot.
    ''' </summary>
    Function TlySectionsGetByCodeAndDepot(DepotId As Long, Code As String) As TLY_SECTIONS
    ''' <summary>
    ''' Returns a list of TLY_SECTIONS_V01 rather than a Boolean, so callers inspect the returned
    ''' rows instead of testing a flag; TlyPlatformsEnabledToDeleted has the same shape.
    ''' </summary>
    Function TlySectionsEnabledToDeleted(SectionId As Long) As List(Of TLY_SECTIONS_V01)
    ''' <summary>
    ''' A second method beside TlySectionsGetById with the same argument and result type.
    ''' </summary>
    Function TlySectionsGetByIdMoreDepot(SectionId As Long) As TLY_SECTIONS

    '================================================================================================================================
    '   METHODS FOR TLY_LANES
    '================================================================================================================================
    '' <summary>
    '' Return a list of lanes
    '' </summary>
    '' <param name="SectionId"></param>
    '' <param name="State"></param>
    '' <returns></returns>
    Function TlyLanesGetCList(Optional SectionId As Long = Nothing, Optional State As String = Nothing) As List(Of TLY_LANES_VL)
    ''' <summary>
    ''' Takes no arguments and returns the lane type picker items.
    ''' </summary>
    Function TlyLaneTypesGetCList() As List(Of TLY_LANE_TYPES_VL)
    Function TlyLanesCreate(o As TLY_LANES, UName As String) As TLY_LANES
    Function TlyLanesUpdate(o As TLY_LANES, UName As String) As TLY_LANES
    ''' <summary>
    ''' DepotId is required for lanes while SectionId is optional; Type is a String here.
    ''' </summary>
    Function TlyLanesGetByFilter(DepotId As Long, Optional Description As String = Nothing, Optional SectionId As Long = Nothing, Optional Type As String = Nothing, Optional State As String = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VLY_LANES_VO1)
    ''' <summary>
    ''' Same DepotId, Description, SectionId, Type and State filters as TlyLanesGetByFilter.
    ''' </summary>
    Function TlyLanesGetByFilterCount(DepotId As Long, Optional Description As String = Nothing, Optional SectionId As Long = Nothing, Optional Type As String = Nothing, Optional State As String = Nothing) As Long
    Sub TlyLanesDelete(Id As Long, UName As String)
    Function TlyLanesEnabledToDeleted(LaneId As Long) As Boolean
    ''' <summary>
    ''' Lane codes are checked within a section.
    ''' </summary>
    Function TlyLanesGetByCodeAndSection(SectionId As Long, Code As String) As TLY_LANES

    '================================================================================================================================
    '  METHODS FOR TLY_RACK_POSITIONS
    '================================================================================================================================
    Function TlyRackPositionsGetPairOddColumns() As List(Of TLY_RACK_POSITIONS_COL_VL)
    Function TlyRackPositionsGetRackPosition() As List(Of TLY_RACK_POSITIONS_TYPE_VL)
    ''' <summary>
    ''' Takes Begin and End values for column, height and depth plus a Range, so one call describes
    ''' a span of positions rather than one; every numeric input is Decimal except QtyLpns, and it
    ''' returns a String rather than an entity or a count.
    ''' </summary>
    Function TlyRackPositionsCreate(ColumBegin As Decimal, ColumnEnd As Decimal, HeightBegin As Decimal,
                                    HeightEnd As Decimal, DepthBegin As Decimal, DepthEnd As Decimal, Range As Decimal,
                                    PairOdd As String, DepotId As Decimal, LaneId As Decimal, Multireferencia As String,
                                    State As String, Type As String, RackTypeId As Decimal, InputAreaId As Decimal,
                                    SupplyAreaId As Decimal, PickingAreaId As Decimal, OwnerId As Decimal,
                                    ItemId As Decimal, QtyLpns As Long, UomId As Decimal, HeightSize As Decimal,
                                    WidthSize As Decimal, DepthSize As Decimal, Pia As String, Uname As String) As String
    ''' <summary>
    ''' Requires DepotId and paging; every other filter is Optional, with Long filters defaulting to
    ''' 0 and String filters, including PairOdd, TypeRack and Pia, defaulting to Nothing.
    ''' </summary>
    Function TlyRackPositionsByFilter(DepotId As Long, Skip As Long, Take As Long, SortExpression As String,
                                      Optional Code As String = Nothing, Optional SectionId As Long = Nothing,
                                      Optional LaneId As Long = Nothing, Optional Column As Long = Nothing,
                                      Optional Height As Long = Nothing, Optional PairOdd As String = Nothing,
                                      Optional Depth As Long = Nothing, Optional TypeRack As String = Nothing,
                                      Optional State As String = Nothing, Optional OwnerId As Long = Nothing,
                                      Optional ItemId As Long = Nothing, Optional Pia As String = Nothing) As List(Of VLY_RACK_POSITIONS_VO1)
    ''' <summary>
    ''' Same thirteen filters as TlyRackPositionsByFilter minus Skip, Take and SortExpression.
    ''' </summary>
    Function TlyRackPositionsCountByFilter(DepotId As Long, Optional Code As String = Nothing,
                                           Optional SectionId As Long = Nothing, Optional LaneId As Long = Nothing,
                                           Optional Column As Long = Nothing, Optional Height As Long = Nothing,
                                           Optional PairOdd As String = Nothing, Optional Depth As Long = Nothing,
                                           Optional TypeRack As String = Nothing, Optional State As String = Nothing,
                                           Optional OwnerId As Long = Nothing, Optional ItemId As Long = Nothing,
                                           Optional Pia As String = Nothing) As Long
    ''' <summary>
    ''' Sits in the rack position group but loads a lane entity by LaneId.
    ''' </summary>
    Function TlyLanesGetById(LaneId As Long) As TLY_LANES
    ''' <summary>
    ''' Returns a Long for one RackPositionId.
    ''' </summary>
    Function TlyRackPositionsCountMultiference(RackPositionId As Long) As Long
    ''' <summary>
    ''' Updates rack positions named in a single ListIDs String; four changes pair a Chg String with
    ''' their value (OwnerChg with OwnerId, ItemChg with ItemId, QtyLpnsChg with QtyLpns, PiaChg
    ''' with Pia), and QtyLpns is a String here but a Long in TlyRackPositionsCreate.
    ''' </summary>
    Function TlyRackPositionsUpdate(ListIDs As String, SP_Char As String, SP_Multireference As String,
                                    SP_State As String, SP_Type As String, SP_TypeRackPosition As Decimal, SP_InputAreaId As Decimal, SP_SupplyAreaId As Decimal,
                                    SP_PrickingAreaId As Decimal, SP_OwnerChg As String, SP_OwnerId As Decimal, SP_ItemChg As String, SP_ItemId As Decimal,
                                    SP_QtyLpnsChg As String, SP_QtyLpns As String, SP_UomId As Decimal, SP_HeightSize As Decimal, SP_WidthSize As Decimal, SP_DepthSize As Decimal,
                                    SP_PiaChg As String, SP_Pia As String, UName As String) As String
    ''' <summary>
    ''' Boolean result for one RackPositionId and one OwnerId.
    ''' </summary>
    Function TLyRackPositionsOwnerChange(RackPositionId As Long, OwnerId As Long) As Boolean
    ''' <summary>
    ''' Boolean result for one RackPositionId and one ItemId.
    ''' </summary>
    Function TlyRackPositionsItemChange(RackPositionId As Long, ItemId As Long) As Boolean
    Function TlyRackPositionsEnabledToDeleted(RackPositionId As Long) As Boolean
    Sub TlyRackPositionsDelete(Id As Long, UName As String)
    ''' <summary>
    ''' Returns label strings for an owner, a LabelType and a Keys string; the keys travel as one
    ''' String, the way TlyRackPositionsUpdate receives ListIDs.
    ''' </summary>
    Function GetRackPositionsLabels(OwnerId As Long, LabelType As String, Keys As String) As List(Of String)

    '================================================================================================================================
    '   METHODS FOR TLY_PLATFORMS_AREAS
    '================================================================================================================================
    Function TlyPlatformsAreasGetCList(Optional State As String = "I") As List(Of TLY_PLATFORMS_AREAS_VL)
    ''' <summary>
    ''' Filters platform areas by Description and State only, with no depot.
    ''' </summary>
    Function TlyPlatformsAreasGetByFilter(Optional Description As String = Nothing, Optional State As String = Nothing, Optional Skip As Long = Nothing,
                                          Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VLY_PLATFORMS_AREAS_VO1)
    ''' <summary>
    ''' Same Description and State filters as TlyPlatformsAreasGetByFilter.
    ''' </summary>
    Function TlyPlatformsAreasGetByFilterCount(Optional Description As String = Nothing, Optional State As String = Nothing) As Long
    Function TlyPlatformsAreasCreate(o As TLY_PLATFORMS_AREAS, UName As String) As TLY_PLATFORMS_AREAS
    Function TlyPlatformsAreasUpdate(o As TLY_PLATFORMS_AREAS, UName As String) As TLY_PLATFORMS_AREAS
    Sub TlyPlatformsAreasDelete(Id As Long, UName As String)
    ''' <summary>
    ''' Returns a List for a DepotId and Code, unlike most code lookups, which return one entity, so
    ''' callers handle zero, one or several rows.
    ''' </summary>
    Function TlyPlatformsAreasGetByCode(DepotId As Long, Code As String) As List(Of TLY_PLATFORMS_AREAS)
    Function TlyPlatformsAreasEnabledToDeleted(PlatformsAreasId As Long) As Boolean

    '================================================================================================================================
    '   METHODS FOR TLY_PLATFORMS
    '================================================================================================================================
    Function TlyPlatformsGetByFilter(Description As String, State As String, DepotId As Long, Skip As Long, Take As Long,
                                     SortExpression As String) As List(Of VLY_PLATFORMS_VO1)
    ''' <summary>
    ''' All three filters are required, and DepotId comes last, after Description and State.
    ''' </summary>
    Function TlyPlatformsGetByFilterCount(Description As String, State As String,
                                          DepotId As Long) As Long

    ''' <summary>
    ''' Platform codes are checked within a platform area.
    ''' </summary>
    Function TlyPlatformsGetByCodeAndPlatformArea(PlatformAreasId As Long, Code As String) As TLY_PLATFORMS
    ''' <summary>
    ''' Returns TLY_PLATFORMS_V01 rows instead of a Boolean, as TlySectionsEnabledToDeleted does.
    ''' </summary>
    Function TlyPlatformsEnabledToDeleted(PlatformsId As Long) As List(Of TLY_PLATFORMS_V01)
    ''' <summary>
    ''' Declared as a Function with no As clause and Id passed ByRef, so the implementation can
    ''' write a new value into the caller's variable and the result is typed Object.
    ''' </summary>
    Function TlyPlatformsDelete(ByRef Id As Long, UName As String)
    ''' <summary>
    ''' Returns label strings for an owner and a Keys string, without the LabelType that
    ''' GetRackPositionsLabels takes.
    ''' </summary>
    Function GetPlatformLabels(OwnerId As Long, Keys As String) As List(Of String)
    '================================================================================================================================
    '   METHODS FOR TLY_RACK_TYPES
    '================================================================================================================================
    Function TlyRackTypesGetCList(Optional State As String = Nothing) As List(Of TLY_RACK_TYPES_VL)
    ''' <summary>
    ''' Returns a List by Code, so more than one rack type can come back for one code.
    ''' </summary>
    Function TlyRackTypesGetByCode(Code As String) As List(Of TLY_RACK_TYPES)
    ''' <summary>
    ''' Description is required while State and paging are Optional, and rows come back as
    ''' TLY_RACK_TYPES entities, not a view type.
    ''' </summary>
    Function TlyRackTypesGetByFilter(Description As String, Optional State As String = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of TLY_RACK_TYPES)
    ''' <summary>
    ''' Same Description and State filters as TlyRackTypesGetByFilter.
    ''' </summary>
    Function TlyRackTypesGetByFilterCount(Description As String, Optional State As String = Nothing) As Long
    Function TlyRackTypesCreate(o As TLY_RACK_TYPES, UName As String) As TLY_RACK_TYPES
    Function TlyRackTypesUpdate(o As TLY_RACK_TYPES, UName As String) As TLY_RACK_TYPES
    Sub TlyRackTypesDelete(RctId As Long, UName As String)
    Function TlyRackTypesEnabledToDeleted(RackTypesId As Long) As Boolean

    '================================================================================================================================
    '   METHODS FOR TMT_INBOUND_TYPES
    '================================================================================================================================
    ''' <summary>
    ''' Return a list of inbound types
    ''' </summary>
    ''' <param name="OwnerId"></param>
    ''' <param name="DepotId"></param>
    ''' <returns></returns>
    Function TmtInboundTypesGetCList(OwnerId As Long, DepotId As Long) As List(Of TMT_INBOUND_TYPES_VL)
    ''' <summary>
    ''' OwnerId and DepotId are Optional here but required in TmtInboundTypesGetCList and
    ''' TmtInboundTypesGetByCodeAndOwner.
    ''' </summary>
    Function TmtInboundTypesGetByFilter(Optional Description As String = Nothing, Optional State As String = Nothing, Optional OwnerId As Long = Nothing, Optional DepotId As Long = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VMT_INBOUND_TYPES_VO1)
    ''' <summary>
    ''' Same Description, State, OwnerId and DepotId filters as TmtInboundTypesGetByFilter.
    ''' </summary>
    Function TmtInboundTypesGetByFilterCount(Optional Description As String = Nothing, Optional State As String = Nothing, Optional OwnerId As Long = Nothing, Optional DepotId As Long = Nothing) As Long
    ''' <summary>
    ''' Inbound type codes are looked up within both an owner and a depot, in the order Code,
    ''' OwnerId, DepotId.
    ''' </summary>
    Function TmtInboundTypesGetByCodeAndOwner(Code As String, OwnerId As Long, DepotId As Long) As TMT_INBOUND_TYPES
    Function TmtInboundTypesCreate(o As TMT_INBOUND_TYPES, UName As String) As TMT_INBOUND_TYPES
    Function TmtInboundTypesUpdate(o As TMT_INBOUND_TYPES, UName As String) As TMT_INBOUND_TYPES
    Sub TmtInboundTypesDelete(InboundTypeId As Long, UName As String)
    Function TmtInboundTypesEnabledToDeleted(InboundTypeId As Long) As Boolean
    '================================================================================================================================
    '   METHODS FOR TMT_OUTBOUND_TYPES
    '================================================================================================================================
    Function TmtOutboundTypesGetCList(OwnerId As Long, DepotId As Long) As List(Of TMT_OUTBOUND_TYPES_VL)
    ''' <summary>
    ''' Returns TMT_OUTBOUND_TYPES entities rather than a view type, unlike the inbound filter
    ''' above.
    ''' </summary>
    Function TmtOutboundTypesGetByFilter(Optional Description As String = Nothing, Optional State As String = Nothing, Optional OwnerId As Long = Nothing, Optional DepotId As Long = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of TMT_OUTBOUND_TYPES)
    Function TmtOutboundTypesGetByFilterCount(Optional Description As String = Nothing, Optional State As String = Nothing, Optional OwnerId As Long = Nothing, Optional DepotId As Long = Nothing) As Long
    ''' <summary>
    ''' Same Code, OwnerId, DepotId order as the inbound lookup.
    ''' </summary>
    Function TmtOutboundTypesGetByCodeAndOwner(Code As String, OwnerId As Long, DepotId As Long) As TMT_OUTBOUND_TYPES
    Function TmtOutboundTypesCreate(o As TMT_OUTBOUND_TYPES, UName As String) As TMT_OUTBOUND_TYPES
    Function TmtOutboundTypesUpdate(o As TMT_OUTBOUND_TYPES, UName As String) As TMT_OUTBOUND_TYPES
    Sub TmtOutboundTypesDelete(id As Long, UName As String)
    Function TmtOutboundTypesEnabledToDeleted(OutboundTypeId As Long) As Boolean

    '================================================================================================================================
    '   METHODS FOR TMT_INCIDENT_TYPES
    '================================================================================================================================
    Function TmtTaskTypesGetByCList() As List(Of TMT_TASK_TYPES_VL)
    ''' <summary>
    ''' Incident types filter by Name rather than Description, with OwnerId and DepotId optional.
    ''' </summary>
    Function TmtIncidentTypesGetByFilter(Optional Name As String = Nothing, Optional State As String = Nothing, Optional OwnerId As Long = Nothing, Optional DepotId As Long = Nothing,
                                      Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VMT_INCIDENT_TYPES_VO1)
    ''' <summary>
    ''' Same Name, State, OwnerId and DepotId filters as TmtIncidentTypesGetByFilter.
    ''' </summary>
    Function TmtIncidentTypesGetByFilterCount(Optional Name As String = Nothing, Optional State As String = Nothing,
                                   Optional OwnerId As Long = Nothing, Optional DepotId As Long = Nothing) As Long
    ''' <summary>
    ''' TaskTypeId, OwnerId and DepotId are String parameters here while most ids elsewhere are
    ''' Long, so callers convert ids to text.
    ''' </summary>
    Function TmtIncidentTypesGetByName(Name As String, TaskTypeId As String,
              OwnerId As String, DepotId As String) As TMT_INCIDENT_TYPES
    Function TmtIncidentTypesCreate(o As TMT_INCIDENT_TYPES, UName As String) As TMT_INCIDENT_TYPES
    Function TmtIncidentTypesUpdate(o As TMT_INCIDENT_TYPES, UName As String) As TMT_INCIDENT_TYPES
    Sub TmtIncidentTypesDelete(Id As Long, UName As String)
    Function TmtIncidentTypesEnabledToDeleted(IncidentTypeId As Long) As Boolean
    '================================================================================================================================
    '   METHODS FOR TMT_TERMINAL_TYPES
    '================================================================================================================================
    Function TmtTerminalTypesGetByFilter(Optional Name As String = Nothing, Optional State As String = Nothing,
      Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of TMT_TERMINAL_TYPES)
    ''' <summary>
    ''' Same Name and State filters as TmtTerminalTypesGetByFilter.
    ''' </summary>
    Function TmtTerminalTypesGetByFilterCount(Optional Name As String = Nothing, Optional State As String = Nothing) As Long
    Function TmtTerminalTypesCreate(o As TMT_TERMINAL_TYPES, UName As String) As TMT_TERMINAL_TYPES
    Function TmtTerminalTypesUpdate(o As TMT_TERMINAL_TYPES, UName As String) As TMT_TERMINAL_TYPES
    Sub TmtTerminalTypesDelete(TttId As Long, UName As String)
    Function TmtTerminalTypesEnabledToDeleted(TerminalTypesId As Long) As Boolean
    ''' <summary>
    ''' Returns a List for a Code rather than one entity.
    ''' </summary>
    Function TmtTerminalTypesGetByCode(Code As String) As List(Of TMT_TERMINAL_TYPES)
    '================================================================================================================================
    '   METHODS FOR TLY_LOCATION_STATES
    '================================================================================================================================
    Function TlyLocationStatesGetCList() As List(Of TLY_LOCATION_STATES_VL)
    '================================================================================================================================
    '   METHODS FOR TMT_CUSTOMERS
    '================================================================================================================================
    Function TmtCustomersGetByFilter(OwnerId As Long, Skip As Long, Take As Long, SortExpression As String, Optional Name As String = Nothing,
                                     Optional Contact As String = Nothing,
                                     Optional Uid As String = Nothing, Optional State As String = Nothing,
                                     Optional Code As String = Nothing) As List(Of VMT_CUSTOMERS_VO1)
    ''' <summary>
    ''' Same filters as TmtCustomersGetByFilter, with OwnerId required first.
    ''' </summary>
    Function TmtCustomersGetCountByFilter(OwnerId As Long, Optional Name As String = Nothing,
                                          Optional Contact As String = Nothing, Optional Uid As String = Nothing,
                                          Optional State As String = Nothing, Optional Code As String = Nothing) As Long
    Sub TmtCustomersDelete(Id As Long, UName As String)
    ''' <summary>
    ''' Returns a Short, not a Boolean, so callers compare a number.
    ''' </summary>
    Function TmtCustomersEnabledToDeleted(PlantId As Long) As Short
    ''' <summary>
    ''' Uid is a Long here, while the provider and carrier Uid lookups take a String with Uid as the
    ''' first argument.
    ''' </summary>
    Function TmtCustomersGetByUid(OwnerId As Long, Uid As Long) As TMT_CUSTOMERS
    Function TmtCustomersCreate(o As TMT_CUSTOMERS, UName As String) As TMT_CUSTOMERS
    ''' <summary>
    ''' Returns a Long, a third result type for these checks after Boolean and Short.
    ''' </summary>
    Function TmtStoresEnabledToDeleted(StoreId As Long) As Long
    ''' <summary>
    ''' Declared as a Function with no As clause, so callers get an Object back from a delete.
    ''' </summary>
    Function TmtStoresDelete(StoreId As Long, UName As String)
    '================================================================================================================================
    '   METHODS FOR TMT_STORES
    '================================================================================================================================
    Function TmtCustomersGetQueryString(p_owner_id As Long, p_skip As Long,
        p_take As Long, p_sort_expression As String, Optional ByRef p_count_rows As Long = 0,
        Optional p_name As String = Nothing, Optional p_contact As String = Nothing, Optional p_uid As String = Nothing,
        Optional p_state As String = Nothing, Optional p_code As String = Nothing) As DataTable

    Function TmtStoresCreate(o As TMT_STORES, UName As String) As TMT_STORES
    ''' <summary>
    ''' Store names are looked up within one CustomerId.
    ''' </summary>
    Function TmtStoresGetByName(Name As String, CustomerId As Long) As TMT_STORES
    ''' <summary>
    ''' Paging comes first, then the required OwnerId, then the optional Name, Ean13, CustomerId,
    ''' Code and Code2.
    ''' </summary>
    Function TmtStoresGetByFilter(Skip As Long,
                                  Take As Long, SortExpression As String,
                                  OwnerId As Long, Optional Name As String = Nothing,
                                  Optional Ean13 As String = Nothing, Optional CustomerId As Long = Nothing,
                                  Optional Code As String = Nothing, Optional Code2 As String = Nothing) As List(Of VMT_STORES_VO1)
    ''' <summary>
    ''' Counts the rows TmtStoresGetByFilter lists under the same filters, Code2 included.
    ''' </summary>
    Function TmtStoresGetCountByFilter(OwnerId As Long, Optional Name As String = Nothing,
                                       Optional Ean13 As String = Nothing, Optional CustomerId As Long = Nothing,
                                       Optional Code As String = Nothing, Optional Code2 As String = Nothing) As Long
    ''' <summary>
    ''' Returns the VMT_CUSTOMERS_VO1 view row by id, the type TmtCustomersGetByFilter lists.
    ''' </summary>
    Function VmtCustomersVo1GetById(CustomerId As Long) As VMT_CUSTOMERS_VO1
    ''' <summary>
    ''' Returns a DataTable instead of a typed list; p_count_rows is Optional ByRef, so the
    ''' implementation can write into the caller's variable, and when it is omitted VB passes a
    ''' temporary holding 0 whose written value is discarded.
    ''' </summary>
    Function TmtStoresGetQueryString(p_owner_id As Long, p_skip As Long, p_take As Long, p_sort_expression As String,
        Optional ByRef p_count_rows As Long = 0, Optional p_name As String = Nothing, Optional p_ena13 As String = Nothing,
        Optional p_customerId As Long = Nothing, Optional p_code As String = Nothing, Optional p_code2 As String = Nothing) As DataTable

    '================================================================================================================================
    '   METHODS FOR TMT_CUSTOMERS_CATEGORIES
    '================================================================================================================================
    Function TmtCustomersCategoriesGetByFilter(Optional Id As Long = Nothing, Optional Code As String = Nothing,
                                               Optional Name As String = Nothing, Optional Description As String = Nothing,
                                               Optional Skip As Long = Nothing, Optional Take As Long = Nothing,
                                               Optional SortExpression As String = Nothing) As List(Of VMT_CUSTOMERS_CATEGORIES_VO1)

    ''' <summary>
    ''' Id is one of the filters here, alongside Code, Name and Description.
    ''' </summary>
    Function TmtCustomersCategoriesGetCountByFilter(Optional Id As Long = Nothing, Optional Code As String = Nothing,
                                                   Optional Name As String = Nothing,
                                                   Optional Description As String = Nothing) As Long
    ''' <summary>
    ''' A Sub that takes the view type VMT_CUSTOMERS_CATEGORIES_VO1 and returns nothing, so the
    ''' caller receives no created object back.
    ''' </summary>
    Sub TmtCustomersCategoriesCreate(o As VMT_CUSTOMERS_CATEGORIES_VO1, UName As String)
    ''' <summary>
    ''' The id is an Integer here, not a Long as in most other deletes.
    ''' </summary>
    Sub TmtCustomersCategoriesDeleted(CstcId As Integer, UName As String)
    ''' <summary>
    ''' Like the create, takes the VO1 view type and returns nothing.
    ''' </summary>
    Sub TmtCustomersCategoriesUpdate(entity As VMT_CUSTOMERS_CATEGORIES_VO1, UName As String)
    '================================================================================================================================
    '   METHODS FOR TMT_PROVIDERS
    '================================================================================================================================
    Function TmtProvidersGetByFilter(OwnerId As Long, Skip As Long, Take As Long, SortExpression As String,
                                     Optional Name As String = Nothing, Optional Contact As String = Nothing,
                                     Optional Uid As String = Nothing, Optional State As String = Nothing) As List(Of VMT_PROVIDERS_VO1)
    ''' <summary>
    ''' Same OwnerId, Name, Contact, Uid and State filters as TmtProvidersGetByFilter.
    ''' </summary>
    Function TmtProvidersGetCountByFilter(OwnerId As Long, Optional Name As String = Nothing, Optional Contact As String = Nothing,
                                          Optional Uid As String = Nothing, Optional State As String = Nothing) As Long
    Sub TmtProvidersDelete(Id As Long, UName As String)
    Function TmtProvidersEnabledToDeleted(PlantId As Long) As Boolean
    Function TmtProvidersCreate(o As TMT_PROVIDERS, UName As String) As TMT_PROVIDERS
    Function TmtProvidersUpdate(o As TMT_PROVIDERS, UName As String) As TMT_PROVIDERS
    ''' <summary>
    ''' Uid comes first as a String, then OwnerId.
    ''' </summary>
    Function TmtProvidersGetByUid(Uid As String, OwnerId As Long) As TMT_PROVIDERS
    '================================================================================================================================
    '   METHODS FOR TMT_CARRIERS
    '================================================================================================================================
    Function TmtCarriersGetByFilter(OwnerId As Long, Skip As Long, Take As Long, SortExpression As String, Optional Name As String = Nothing, Optional Contact As String = Nothing, Optional Uid As String = Nothing, Optional State As String = Nothing) As List(Of VMT_CARRIERS_VO1)
    ''' <summary>
    ''' Same OwnerId, Name, Contact, Uid and State filters as TmtCarriersGetByFilter.
    ''' </summary>
    Function TmtCarriersGetCountByFilter(OwnerId As Long, Optional Name As String = Nothing, Optional Contact As String = Nothing, Optional Uid As String = Nothing, Optional State As String = Nothing) As Long
    Sub TmtCarriersDelete(Id As Long, UName As String)
    Function TmtCarriersEnabledToDeleted(PlantId As Long) As Boolean
    Function TmtCarriersCreate(o As TMT_CARRIERS, UName As String) As TMT_CARRIERS
    Function TmtCarriersUpdate(o As TMT_CARRIERS, UName As String) As TMT_CARRIERS
    Function TmtCarriersGetCList(OwnerId As Long, Optional State As String = Nothing) As List(Of TMT_CARRIERS_VL)
    ''' <summary>
    ''' Returns full TMT_VEHICLE_TYPES entities for an owner and depot, under a CList name that
    ''' elsewhere returns _VL items.
    ''' </summary>
    Function TmtVehiculeTypesGetCList(OwnerId As Long, DepotId As Long) As List(Of TMT_VEHICLE_TYPES)

    Function TmtCarriersGetByUid(Uid As String, OwnerId As Long) As TMT_CARRIERS
    '================================================================================================================================
    '   METHODS FOR TMT_TRAFFIC_CONTROL
    '================================================================================================================================
    Function TmtTrafficControlGetByFilter(Skip As Long, Take As Long, SortExpression As String, Optional PlantId As Long = Nothing, Optional Carriers As String = Nothing, Optional Trucker As String = Nothing, Optional TrkUid As Long = Nothing, Optional Plate As String = Nothing, Optional State As String = Nothing) As List(Of VMT_TRAFFIC_CONTROL_VO1)
    ''' <summary>
    ''' Same filters as TmtTrafficControlGetByFilter; TrkUid is a Long filter, so omitting it passes
    ''' 0.
    ''' </summary>
    Function TmtTrafficControlGetCountByFilter(Optional PlantId As Long = Nothing, Optional Carriers As String = Nothing, Optional Trucker As String = Nothing, Optional TrkUid As Long = Nothing, Optional Plate As String = Nothing, Optional State As String = Nothing) As Long
    Function TmtTrafficControlCreate(o As TMT_TRAFFIC_CONTROL, UName As String) As TMT_TRAFFIC_CONTROL
    Function TmtTrafficControlUpdate(o As TMT_TRAFFIC_CONTROL, UName As String) As TMT_TRAFFIC_CONTROL
    Sub TmtTrafficControlDelete(Id As Long, UName As String)
    ''' <summary>
    ''' Returns a Short, like the customer check.
    ''' </summary>
    Function TmtTrafficControlEnabledToDeleted(CarrierId As Long) As Short
    ''' <summary>
    ''' Looks up by plate, alongside TmtTrafficControlGetByTruckerRegistred, which looks up by
    ''' trucker id; each returns one TMT_TRAFFIC_CONTROL.
    ''' </summary>
    Function TmtTrafficControlGetByPlateRegistred(Plate As String) As TMT_TRAFFIC_CONTROL
    Function TmtTrafficControlGetByTruckerRegistred(TruckerId As Long) As TMT_TRAFFIC_CONTROL
    ''' <summary>
    ''' Takes no arguments and returns a Date, so the value is determined by the implementation, not
    ''' supplied by the caller.
    ''' </summary>
    Function TmtTrafficControlGetNowDate() As Date
    ''' <summary>
    ''' Boolean check for one TrafficControlId.
    ''' </summary>
    Function TmtTrafficControlEnableToCancelChekIn(TrafficControlId As Long) As Boolean
    Function TmtTruckersGetCList(Optional State As String = Nothing) As List(Of TMT_TRUCKERS_VL)
    ''' <summary>
    ''' Uid is a Long here while TmtTruckersFind takes Uid as a String.
    ''' </summary>
    Function TmtTruckersGetByFilter(Optional Name As String = Nothing, Optional Uid As Long = Nothing, Optional State As String = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VMT_TRUCKERS_VO1)
    Function TmtTruckersGetByFilterCount(Optional Name As String = Nothing, Optional Uid As Long = Nothing, Optional State As String = Nothing) As Long
    ''' <summary>
    ''' Two single lookups sit together: this one by the Long Uid, the next by the record Id.
    ''' </summary>
    Function TmtTruckersGetByUid(Uid As Long) As TMT_TRUCKERS
    Function TmtTruckersGetById(Id As Long) As TMT_TRUCKERS
    Function TmtTruckersCreate(o As TMT_TRUCKERS, UName As String) As TMT_TRUCKERS
    Function TmtTruckersUpdate(o As TMT_TRUCKERS, UName As String) As TMT_TRUCKERS
    Sub TmtTruckersDelete(RkId As Long, UName As String)
    Function TmtTruckersEnabledToDeleted(TruckersId As Long) As Boolean
    ''' <summary>
    ''' Unpaged search by a String Uid and Name returning full TMT_TRUCKERS entities.
    ''' </summary>
    Function TmtTruckersFind(Optional Uid As String = Nothing, Optional Name As String = Nothing) As List(Of TMT_TRUCKERS)
    '================================================================================================================================
    '   METHODS FOR TLY_SUPPLY_AREAS
    '================================================================================================================================
    Function TlySupplyAreasGetCList(Optional State As String = Nothing) As List(Of TLY_SUPPLY_AREAS_VL)
    ''' <summary>
    ''' DepotId is required and SectionId and Name are optional, the same shape as the input,
    ''' picking and traffic area filters.
    ''' </summary>
    Function TlySupplyAreasGetByFilter(DepotId As Long, Optional SectionId As Long = Nothing, Optional Name As String = Nothing, Optional State As String = Nothing,
                                       Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VLY_SUPPLY_AREAS_VO1)
    ''' <summary>
    ''' Same DepotId, SectionId, Name and State filters as TlySupplyAreasGetByFilter.
    ''' </summary>
    Function TlySupplyAreasGetByFilterCount(DepotId As Long, Optional SectionId As Long = Nothing, Optional Name As String = Nothing, Optional State As String = Nothing) As Long
    Function TlySupplyAreasCreate(o As TLY_SUPPLY_AREAS, UName As String) As TLY_SUPPLY_AREAS
    Function TlySupplyAreasUpdate(o As TLY_SUPPLY_AREAS, UName As String) As TLY_SUPPLY_AREAS
    Sub TlySupplyAreasDelete(Id As Long, UName As String)
    Function TlySupplyAreasEnabledToDeleted(SupplyAreaId As Long) As Boolean
    ''' <summary>
    ''' Supply areas are looked up by Name within a section, not by code.
    ''' </summary>
    Function TlySupplyAreasGetByName(SectionId As Long, Name As String) As TLY_SUPPLY_AREAS
    '================================================================================================================================
    '   METHODS FOR TLY_INPUT_AREAS
    '================================================================================================================================
    Function TlyInputAreasGetCList(Optional State As String = Nothing) As List(Of TLY_INPUT_AREAS_VL)
    ''' <summary>
    ''' Same filter shape as the supply area filter: DepotId required, the rest Optional.
    ''' </summary>
    Function TlyInputAreasGetByFilter(DepotId As Long, Optional SectionId As Long = Nothing, Optional Name As String = Nothing,
                                      Optional State As String = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing,
                                      Optional SortExpression As String = Nothing) As List(Of VLY_INPUT_AREAS_VO1)
    ''' <summary>
    ''' Same DepotId, SectionId, Name and State filters as TlyInputAreasGetByFilter.
    ''' </summary>
    Function TlyInputAreasGetByFilterCount(DepotId As Long, Optional SectionId As Long = Nothing, Optional Name As String = Nothing,
                                           Optional State As String = Nothing) As Long
    Function TlyInputAreasCreate(o As TLY_INPUT_AREAS, UName As String) As TLY_INPUT_AREAS
    Function TlyInputAreasUpdate(o As TLY_INPUT_AREAS, UName As String) As TLY_INPUT_AREAS
    Sub TlyInputAreasDelete(Id As Long, UName As String)
    Function TlyInputAreasEnabledToDeleted(InputAreaId As Long) As Boolean
    ''' <summary>
    ''' Input areas, like supply areas, are looked up by Name within a section.
    ''' </summary>
    Function TlyInputAreasGetByName(SectionId As Long, Name As String) As TLY_INPUT_AREAS
    '================================================================================================================================
    '   METHODS FOR TLY_PICKING_AREAS
    '================================================================================================================================
    Function TlyPickingAreasGetCList(Optional State As String = Nothing) As List(Of TLY_PICKING_AREAS_VL)
    ''' <summary>
    ''' Adds a SecondRound String filter that the other area filters lack.
    ''' </summary>
    Function TlyPickingAreasGetByFilter(DepotId As Long, Optional SectionId As Long = Nothing, Optional Name As String = Nothing,
                                        Optional SecondRound As String = Nothing, Optional State As String = Nothing,
                                        Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VLY_PICKING_AREAS_VO1)
    ''' <summary>
    ''' Includes SecondRound, matching TlyPickingAreasGetByFilter.
    ''' </summary>
    Function TlyPickingAreasGetByFilterCount(DepotId As Long, Optional SectionId As Long = Nothing,
                                             Optional Name As String = Nothing, Optional SecondRound As String = Nothing,
                                             Optional State As String = Nothing) As Long
    Function TlyPickingAreasCreate(o As TLY_PICKING_AREAS, UName As String) As TLY_PICKING_AREAS
    Function TlyPickingAreasUpdate(o As TLY_PICKING_AREAS, UName As String) As TLY_PICKING_AREAS
    Sub TlyPickingAreasDelete(Id As Long, UName As String)
    Function TlyPickingAreasEnabledToDeleted(PickingAreaId As Long) As Boolean
    ''' <summary>
    ''' Picking areas are looked up by Name within a section.
    ''' </summary>
    Function TlyPickingAreasGetByName(SectionId As Long, Name As String) As TLY_PICKING_AREAS
    '================================================================================================================================
    '   METHODS FOR TLY_TRAFFIC_AREAS
    '================================================================================================================================
    Function TlyTrafficAreasGetByFilter(DepotId As Long, Optional SectionId As Long = Nothing, Optional Name As String = Nothing,
                                        Optional State As String = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing,
                                        Optional SortExpression As String = Nothing) As List(Of VLY_TRAFFIC_AREAS_VO1)
    ''' <summary>
    ''' Same DepotId, SectionId, Name and State filters as TlyTrafficAreasGetByFilter.
    ''' </summary>
    Function TlyTrafficAreasGetByFilterCount(DepotId As Long, Optional SectionId As Long = Nothing,
                                             Optional Name As String = Nothing, Optional State As String = Nothing) As Long
    Function TlyTrafficAreasCreate(o As TLY_TRAFFIC_AREAS, UName As String) As TLY_TRAFFIC_AREAS
    Function TlyTrafficAreasUpdate(o As TLY_TRAFFIC_AREAS, UName As String) As TLY_TRAFFIC_AREAS
    Sub TlyTrafficAreasDelete(Id As Long, UName As String)
    Function TlyTrafficAreasEnabledToDeleted(TrafficAreaId As Long) As Boolean
    ''' <summary>
    ''' Traffic areas use a Code within a section, unlike supply, input and picking areas, which use
    ''' Name.
    ''' </summary>
    Function TlyTrafficAreasGetByCode(SectionId As Long, Code As String) As TLY_TRAFFIC_AREAS
    ''' <summary>
    ''' Label strings for an owner and a Keys string, like GetPlatformLabels.
    ''' </summary>
    Function GetTrafficAreasLabels(OwnerId As Long, Keys As String) As List(Of String)
    '================================================================================================================================
    '   METHODS FOR TSC_USERS
    '================================================================================================================================
    Function TscUsersFind(GrpAdmin As String, Name As String) As List(Of TSC_USERS)
    ''' <summary>
    ''' Same GrpAdmin argument as TscUsersFind, without the Name filter.
    ''' </summary>
    Function TscUserGetList(GrpAdmin As String) As List(Of TSC_USERS)
    Function TscUsersGetById(UserId As Long) As TSC_USERS
    '================================================================================================================================
    '   METHODS FOR TMT_TASKTYPES_USERS
    '================================================================================================================================
    Function TscUsersFindExcept(OwnerId As Long, DepotId As Long, Optional Name As String = Nothing) As List(Of TSC_USERS)
    ''' <summary>
    ''' Returns users relative to a PrinterId, with an optional Name.
    ''' </summary>
    Function TscUsersFindExceptPrinters(PrinterId As Long, Optional Name As String = Nothing) As List(Of TSC_USERS)
    ''' <summary>
    ''' Returns task types for an owner, depot and user, with an optional Name.
    ''' </summary>
    Function TmtTaskTypesExceptByUserId(OwnerId As Long, DepotId As Long, UserId As Long,
                                        Optional Name As String = Nothing) As List(Of TMT_TASK_TYPES)
    Function TmtTaskTypesExceptByOwnerAndDepot(OwnerId As Long, DepotId As Long,
                               Optional Name As String = Nothing) As List(Of TMT_TASK_TYPES)
    ''' <summary>
    ''' OwnerId and DepotId are required; UserId and TaskTypeId are optional, so omitting them
    ''' passes 0.
    ''' </summary>
    Function TmtTaskTypesUsersGetByFilter(OwnerId As Long, DepotId As Long, Optional UserId As Long = Nothing,
        Optional TaskTypeId As Long = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VMT_TASKTYPES_USERS_VO3)
    ''' <summary>
    ''' Same OwnerId, DepotId, UserId and TaskTypeId filters as TmtTaskTypesUsersGetByFilter.
    ''' </summary>
    Function TmtTaskTypesUsersGetByFilterCount(OwnerId As Long, DepotId As Long,
         Optional UserId As Long = Nothing, Optional TaskTypeId As Long = Nothing) As Long
    ''' <summary>
    ''' Deletes by user within one owner and depot, taking all three ids before UName.
    ''' </summary>
    Sub TmtTaskTypesUsersDeletedByUserId(UserId As Long, OwnerId As Long, DepotId As Long, UName As String)
    ''' <summary>
    ''' Owner and Depot are String filters here, as in TmtOwnerDepotsGetByFilter, while TaskTypeId
    ''' is a Long.
    ''' </summary>
    Function TmtTaskTypesConfigGetByFilter(Skip As Long, Take As Long, SortExpression As String, Optional Owner As String = Nothing, Optional Depot As String = Nothing, Optional TaskTypeId As Long = Nothing) As List(Of VMT_TASKTYPES_CONFIG_VO1)
    ''' <summary>
    ''' Same Owner, Depot and TaskTypeId filters as TmtTaskTypesConfigGetByFilter.
    ''' </summary>
    Function TmtTaskTypesConfigGetCountByFilter(Optional Owner As String = Nothing, Optional Depot As String = Nothing, Optional TaskTypeId As Long = Nothing) As Long
    ''' <summary>
    ''' Filters strategies by owner, depot and a task type code String rather than a task type id.
    ''' </summary>
    Function TmtStrategiesGetByFilterCombo(OwnerId As Long, DepotId As Long, CodeTaskType As String) As List(Of TMT_STRATEGIES)
    '================================================================================================================================
    '   METHODS FOR TMT_TERMINALS
    '================================================================================================================================
    Function TmtTerminalsGetByFilter(Optional PlantId As Long = Nothing, Optional Name As String = Nothing,
        Optional TerminalTypeId As Long = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing,
        Optional SortExpression As String = Nothing) As List(Of VMT_TERMINALS_VO1)
    ''' <summary>
    ''' Same PlantId, Name and TerminalTypeId filters as TmtTerminalsGetByFilter.
    ''' </summary>
    Function TmtTerminalsGetByFilterCount(Optional PlantId As Long = Nothing,
                   Optional Name As String = Nothing, Optional TerminalTypeId As Long = Nothing) As Long
    Function TmtTerminalsCreate(o As TMT_TERMINALS, UName As String) As TMT_TERMINALS
    Sub TmtTerminalsDelete(Id As Long, UName As String)
    Function TmtTerminalsUpdate(o As TMT_TERMINALS, UName As String) As TMT_TERMINALS
    ''' <summary>
    ''' Returns TMT_TERMINAL_TYPES_VL items, while TmtTerminalTypesGetByFilter returns full
    ''' entities.
    ''' </summary>
    Function TmtTerminalTypesGetByCList(Optional State As String = Nothing) As List(Of TMT_TERMINAL_TYPES_VL)


    ''' <summary>
    ''' Name comes before PlantId here, the reverse of TmtPrintersGetByNameAndPlant.
    ''' </summary>
    Function TmtTermianlsGetByNameAndPlant(Name As String, PlantId As Long) As TMT_TERMINALS
    '================================================================================================================================
    '   METHODS FOR TIN_STATE_TYPES
    '================================================================================================================================
    Function TmtStateTypes() As List(Of TMT_STATE_TYPES_VL)
    ''' <summary>
    ''' TlyStateTypes and TlyStateTypes_AC both return TLY_STATE_TYPES_VL and take no input.
    ''' </summary>
    Function TlyStateTypes() As List(Of TLY_STATE_TYPES_VL)
    Function TlyStateTypes_AC() As List(Of TLY_STATE_TYPES_VL)
    ''' <summary>
    ''' TmtGetStatesTruckers and TmtGetYesNoList both use TMT_STATE_TYPES_VL as their item type.
    ''' </summary>
    Function TmtGetStatesTruckers() As List(Of TMT_STATE_TYPES_VL)
    Function TmtGetYesNoList() As List(Of TMT_STATE_TYPES_VL)
    Function GetTmtImteListsTypes() As List(Of TMT_ITEMLIST_TYPES_VL)
    '================================================================================================================================
    '   METHODS FOR TMT_ITEM_LISTS
    '================================================================================================================================
    Function TmtItemListsGetByFilter(OwnerId As Long, DepotId As Long, Skip As Long, Take As Long, SortExpression As String, Optional Name As String = Nothing,
                                     Optional State As String = Nothing, Optional Code As String = Nothing) As List(Of VMT_ITEM_LISTS_VO1)

    ''' <summary>
    ''' Same OwnerId, DepotId, Name, State and Code filters as TmtItemListsGetByFilter.
    ''' </summary>
    Function TmtItemListsGetCountByFilter(OwnerId As Long, DepotId As Long, Optional Name As String = Nothing,
                                          Optional State As String = Nothing, Optional Code As String = Nothing) As Long
    Function TmtItemListsCreate(o As TMT_ITEM_LISTS, UName As String) As TMT_ITEM_LISTS
    Function TmtItemListsUpdate(o As TMT_ITEM_LISTS, UName As String) As TMT_ITEM_LISTS
    ''' <summary>
    ''' Picker items for one owner and depot.
    ''' </summary>
    Function TmtItemListsGetCList(OwnerId As Long, DepotId As Long) As List(Of TMT_ITEM_LISTS_VL)
    Function TmtItemListsEnabledToDeleted(OwnerId As Long) As Boolean
    Sub TmtItemListsDelete(Id As Long, UName As String)
    ''' <summary>
    ''' Name lookup within one owner and depot; the next method does the same by Code.
    ''' </summary>
    Function TmtItemListGetByName(OwnerId As Long, DepotId As Long, Name As String) As TMT_ITEM_LISTS
    Function TmtItemListGetByCode(OwnerId As Long, DepotId As Long, Code As String) As TMT_ITEM_LISTS
    '================================================================================================================================
    '   METHODS FOR TMT_ITEMLIST_VALUES
    '================================================================================================================================
    Function Vo1ItemListValuesGetByItemListId(ItemListId As Long) As List(Of VMT_ITEMLIST_VALUES_VO1)
    ''' <summary>
    ''' Vo1ItemListValuesGetByItemListId above returns view rows for a list, while create and update
    ''' work on TMT_ITEMLIST_VALUES entities.
    ''' </summary>
    Function TmtItemListValuesCreate(o As TMT_ITEMLIST_VALUES, UName As String) As TMT_ITEMLIST_VALUES
    Function TmtItemListValuesUpdate(o As TMT_ITEMLIST_VALUES, UName As String) As TMT_ITEMLIST_VALUES
    ''' <summary>
    ''' ListId is optional, so leaving it out passes 0.
    ''' </summary>
    Function TmtItemListValuesGetByFilter(OwnerId As Long, DepotId As Long, Optional Desription As String = Nothing,
                                            Optional ListId As Long = Nothing, Optional Skip As Long = Nothing,
                                            Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VMT_ITEMLIST_VALUES_VO1)
    ''' <summary>
    ''' Same OwnerId, DepotId, Desription and ListId filters as TmtItemListValuesGetByFilter.
    ''' </summary>
    Function TmtItemListValuesGetByFilterCount(OwnerId As Long, DepotId As Long, Optional Desription As String = Nothing,
                                               Optional ListId As Long = Nothing) As Long
    ''' <summary>
    ''' Requires the ItemListId as well as owner and depot.
    ''' </summary>
    Function TmtItemListValuesGetCList(OwnerId As Long, DepotId As Long, ItemListId As Long) As List(Of TMT_ITEMLIST_VALUES_VL)
    Sub TmtItemListValuesDelete(Id As Long, UName As String)
    ''' <summary>
    ''' Takes both the list id and the value id.
    ''' </summary>
    Function TmtItemListValuesEnabledToDeleted(ListId As Long, ListValuesId As Long) As Boolean
    ''' <summary>
    ''' Value codes are checked within one list.
    ''' </summary>
    Function TmtItemListValuesGetByCodeAndList(ListId As Long, Code As String) As TMT_ITEMLIST_VALUES
    Function TmtTableNamesGetByCList() As List(Of TMT_TABLESNAME_VL)
    ''' <summary>
    ''' Takes an ObjectName String and returns TMT_COLUMNSNAME_VL items, so a caller can go from the
    ''' table list above to one table's columns.
    ''' </summary>
    Function TmtTableNamesGetCListColumns(ObjectName As String) As List(Of TMT_COLUMNSNAME_VL)
    ''' <summary>
    ''' Takes no arguments and returns TLY_PIA_VL items.
    ''' </summary>
    Function TlyRackPositionsPiaCList() As List(Of TLY_PIA_VL)

    Function TmtGetResults() As List(Of TMT_GET_RESULTS_VL)

    ''' <summary>
    ''' Takes a user name and returns plain strings rather than resource entities;
    ''' GetResourceTypesList returns TSC_RESOURCE_TYPES entities.
    ''' </summary>
    Function TscResourcesByUserList(UName As String) As List(Of String)
    Function GetResourceTypesList() As List(Of TSC_RESOURCE_TYPES)

    ''' <summary>
    ''' Returns items typed DropDownList for an owner and depot, unlike the _VL item types the other
    ''' picker lists use.
    ''' </summary>
    Function TmtQualityStatesGetQaState(OwnerId As Long, DepotId As Long) As List(Of DropDownList)
End Interface
