''' <summary>
''' The service members that follow no common pattern: lists built from the language file,
''' the stored procedures, the raw-SQL query strings and the joins of several tables.
''' </summary>
Partial Public Class ServiceMaintenance

    ''' <summary>
    ''' A context for one call. The entities it returns are plain objects (no proxies), usable
    ''' after it is disposed.
    ''' </summary>
    Private Function NewContext() As ContextMaintenance
        ' The context is built fresh for every call and each public member disposes it with Using,
        ' so no context, tracked entity or open connection is shared between calls or between
        ' threads.
        Dim Context As New ContextMaintenance
        ' With proxy creation off, queries hand back instances of the entity classes themselves
        ' rather than generated subclasses, so callers can bind, keep or compare them after the
        ' context is gone.
        Context.Configuration.ProxyCreationEnabled = False
        ' With lazy loading off, navigation properties stay Nothing unless a method fills them
        ' itself, as TlySectionsGetByIdMoreDepot does with the depot; reading one later never
        ' reaches back to a disposed context.
        Context.Configuration.LazyLoadingEnabled = False
        Return Context
    End Function

    ''' <summary>
    ''' The state codes a record can take ("A" active, "I" inactive), with their texts.
    ''' </summary>
    Public Function QueryStatesEnabled() Implements IServiceMaintenance.QueryStatesEnabled
        ' The state list is already in memory here, so the Where and ToList run as plain LINQ to
        ' Objects before the context is disposed.
        Using Context = NewContext()
            ' Any entry whose CODE is empty, such as a leading selection placeholder, is dropped,
            ' so only real state codes come back; an entry with an empty code never appears in the
            ' result.
            Return New TmtStatesDao(Context).GetTlyStateTypes().Where(Function(s) s.CODE <> "").ToList
        End Using
    End Function

    ''' <summary>
    ''' Only the active state.
    ''' </summary>
    Public Function QueryStatesActive() Implements IServiceMaintenance.QueryStatesActive
        Using Context = NewContext()
            ' Only entries whose CODE is exactly "A" survive; if the state list holds no such code
            ' the result is an empty list, not Nothing.
            Return New TmtStatesDao(Context).GetTlyStateTypes().Where(Function(s) s.CODE = "A").ToList
        End Using
    End Function

    ''' <summary>
    ''' Returns Nothing when the department id is unknown or when its country id matches no country,
    ''' since the query is an inner join.
    ''' </summary>
    Public Function TmtCountriesGetByDepartmentId(DepartmentId As Long) As TMT_COUNTRIES Implements IServiceMaintenance.TmtCountriesGetByDepartmentId
        Using Context = NewContext()
            ' The join is done in SQL and FirstOrDefault adds a row limit, so only one country row
            ' is fetched even if the join would produce more.
            Return (From d In Context.TMT_DEPARTMENTS Join c In Context.TMT_COUNTRIES On d.DEP_COUNTRY_ID Equals c.COU_ID
                    Where d.DEP_ID = DepartmentId Select c).FirstOrDefault
        End Using
    End Function

    Public Function TmtDepartmentsGetByCountry(CountryId As Long, Optional State As String = Nothing) As List(Of TMT_DEPARTMENTS_VL) Implements IServiceMaintenance.TmtDepartmentsGetByCountry
        Using Context = NewContext()
            ' The list is a drop-down source: a fixed first entry, then the live departments of
            ' the country in name order.
            Dim lst As New List(Of TMT_DEPARTMENTS_VL)
            ' The first entry comes from Util.DropDownListFirstValue: element 1 is parsed with
            ' CLng as the id and element 0 is the shown text. It is added before the query, so it
            ' stays first whatever the ordering, and CLng throws if element 1 is not numeric.
            lst.Add(New TMT_DEPARTMENTS_VL With {.DEP_ID = CLng(Util.DropDownListFirstValue()(1)), .DEP_NAME = Util.DropDownListFirstValue()(0)})
            ' State works as an exclusion, not a match: with State "I" every department whose
            ' DEP_STATE is "I" is left out, while Nothing or "" keeps all states. Only the two
            ' needed columns are selected, and ToList runs the query once before the loop.
            For Each x In (From o In Context.TMT_DEPARTMENTS
                           Where o.DEP_DELETED = "N" AndAlso o.DEP_COUNTRY_ID = CountryId AndAlso (String.IsNullOrEmpty(State) OrElse o.DEP_STATE <> State)
                           Order By o.DEP_NAME Select o.DEP_ID, o.DEP_NAME).ToList
                ' Each row is copied into a new TMT_DEPARTMENTS_VL, so the caller gets plain
                ' objects rather than entities.
                lst.Add(New TMT_DEPARTMENTS_VL With {.DEP_ID = x.DEP_ID, .DEP_NAME = x.DEP_NAME})
            Next
            Return lst
        End Using
    End Function

    ''' <summary>
    ''' The city with its department and country, or Nothing.
    ''' </summary>
    Public Function TmtCitiesGetCitDeoCou(CityId As Long) As TMT_CIT_DEP_COU Implements IServiceMaintenance.TmtCitiesGetCitDeoCou
        Using Context = NewContext()
            ' The view already carries the department and country of each city, so a single row
            ' gives every field needed; FirstOrDefault returns Nothing for an unknown city id.
            Dim x = (From c In Context.VMT_CITIES_VO1 Where c.CIT_ID = CityId Select c).FirstOrDefault
            ' Returning early avoids reading fields of a missing row.
            If x Is Nothing Then Return Nothing
            ' The view's CIT_DEP_ID is stored as DEP_ID in the result, so callers read the
            ' department id under that name.
            Return New TMT_CIT_DEP_COU With {.CIT_ID = x.CIT_ID, .CIT_NAME = x.CIT_NAME, .DEP_ID = x.CIT_DEP_ID, .DEP_NAME = x.DEP_NAME, .COU_ID = x.COU_ID, .COU_NAME = x.COU_NAME}
        End Using
    End Function

    ''' <summary>
    ''' The filter is shared by TmtCitiesFind and TmtCitiesGetCountByFind, so a page and its total
    ''' always use the same conditions. Each argument left at 0, Nothing or "" switches its test
    ''' off: CountryId 0 with DepartmentId 5 gives the cities of department 5 in any country. Names
    ''' match as a substring with both sides lowercased.
    ''' </summary>
    Private Function CitiesFound(Context As ContextMaintenance, CountryId As Long, DepartmentId As Long, CityId As Long, Name As String, StateCity As String) As IQueryable(Of VMT_CITIES_VO1)
        ' Only an IQueryable is returned, so nothing runs yet; the caller must enumerate it before
        ' the context passed in is disposed.
        Return From o In Context.VMT_CITIES_VO1
               Where (CountryId = 0 OrElse o.COU_ID = CountryId) AndAlso (DepartmentId = 0 OrElse o.CIT_DEP_ID = DepartmentId) AndAlso
                     (CityId = 0 OrElse o.CIT_ID = CityId) AndAlso (String.IsNullOrEmpty(Name) OrElse o.CIT_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                     (String.IsNullOrEmpty(StateCity) OrElse o.CIT_STATE = StateCity)
               Select o
    End Function

    ''' <summary>
    ''' A page of Range cities from CurrentIndex, with their department and country names.
    ''' </summary>
    Public Function TmtCitiesFind(CurrentIndex As Long, Range As Long, Optional CountryId As Long = Nothing, Optional DepartmentId As Long = Nothing, Optional CityId As Long = Nothing, Optional Name As String = Nothing, Optional StateCity As String = Nothing) As List(Of TMT_CITIES_V01) Implements IServiceMaintenance.TmtCitiesFind
        Using Context = NewContext()
            ' An Optional Long given as Nothing becomes 0, which CitiesFound reads as no filter.
            ' The ordering comes before Skip and Take, which Entity Framework needs for paging:
            ' CurrentIndex 40 and Range 20 give the 41st to 60th city by name. CInt throws
            ' OverflowException for a value above Int32.MaxValue.
            Dim rows = CitiesFound(Context, CountryId, DepartmentId, CityId, Name, StateCity).OrderBy(Function(o) o.CIT_NAME).Skip(CInt(CurrentIndex)).Take(CInt(Range)).ToList
            ' The rows are already fetched, so this projection into TMT_CITIES_V01 runs in memory
            ' and renames CIT_DEP_ID to DEP_ID.
            Return rows.Select(Function(o) New TMT_CITIES_V01 With {.CIT_ID = o.CIT_ID, .CIT_CODE = o.CIT_CODE, .CIT_NAME = o.CIT_NAME, .CIT_STATE = o.CIT_STATE, .DEP_ID = o.CIT_DEP_ID, .DEP_NAME = o.DEP_NAME, .COU_ID = o.COU_ID, .COU_NAME = o.COU_NAME}).ToList
        End Using
    End Function

    Public Function TmtCitiesGetCountByFind(Optional CountryId As Long = Nothing, Optional DepartmentId As Long = Nothing, Optional CityId As Long = Nothing, Optional Name As String = Nothing, Optional StateCity As String = Nothing) As Long Implements IServiceMaintenance.TmtCitiesGetCountByFind
        Using Context = NewContext()
            ' LongCount runs a COUNT in SQL with the same filter, so the total matches the rows
            ' TmtCitiesFind can page through with the same arguments.
            Return CitiesFound(Context, CountryId, DepartmentId, CityId, Name, StateCity).LongCount
        End Using
    End Function

    Public Function TmtPlantsFind(Optional CountryId As Long = Nothing, Optional DepartmentId As Long = Nothing, Optional CityId As Long = Nothing, Optional PlantId As Long = Nothing, Optional Name As String = Nothing) As List(Of TMT_PLANTS) Implements IServiceMaintenance.TmtPlantsFind
        Using Context = NewContext()
            ' Because of the inner join with the city view, a plant whose city has no row in that
            ' view is never returned, even with every filter left at 0. CityId is tested on the
            ' plant's own city column; country and department come from the view.
            Return (From p In Context.TMT_PLANTS Join c In Context.VMT_CITIES_VO1 On p.PLT_CITY_ID Equals c.CIT_ID
                    Where p.PLT_DELETED = "N" AndAlso (CountryId = 0 OrElse c.COU_ID = CountryId) AndAlso (DepartmentId = 0 OrElse c.CIT_DEP_ID = DepartmentId) AndAlso
                          (CityId = 0 OrElse p.PLT_CITY_ID = CityId) AndAlso (PlantId = 0 OrElse p.PLT_ID = PlantId) AndAlso
                          (String.IsNullOrEmpty(Name) OrElse p.PLT_NAME.ToLower.Contains(Name.ToLower))
                    Order By p.PLT_NAME Select p).ToList
        End Using
    End Function

    ''' <summary>
    ''' The depots not deleted and not inactive, after the first "select" entry.
    ''' </summary>
    Public Function TmtDepotsGetCListState() As List(Of TMT_DEPOTS_VL) Implements IServiceMaintenance.TmtDepotsGetCListState
        Using Context = NewContext()
            ' The list starts with the same placeholder entry as the department list, then the
            ' live depots in name order.
            Dim lst As New List(Of TMT_DEPOTS_VL)
            ' Element 1 of Util.DropDownListFirstValue becomes the id through CLng and element 0
            ' the text, so a non-numeric element 1 throws.
            lst.Add(New TMT_DEPOTS_VL With {.DPT_ID = CLng(Util.DropDownListFirstValue()(1)), .DPT_NAME = Util.DropDownListFirstValue()(0)})
            ' Depots marked deleted or with state "I" are left out; only id and name are selected
            ' before ToList.
            For Each x In (From o In Context.TMT_DEPOTS Where o.DPT_DELETED = "N" AndAlso o.DPT_STATE <> "I" Order By o.DPT_NAME Select o.DPT_ID, o.DPT_NAME).ToList
                lst.Add(New TMT_DEPOTS_VL With {.DPT_ID = x.DPT_ID, .DPT_NAME = x.DPT_NAME})
            Next
            Return lst
        End Using
    End Function

    ''' <summary>
    ''' Depots the owner is not linked to (live links only), by plant and name.
    ''' </summary>
    Public Function TmtDepotsFindOther(Optional OwnerId As Long = Nothing, Optional PlantId As Long = Nothing, Optional Name As String = Nothing) As List(Of TMT_DEPOTS) Implements IServiceMaintenance.TmtDepotsFindOther
        Using Context = NewContext()
            ' This query is never run on its own; it becomes a subquery of the depot query below.
            ' With OwnerId left at 0 only links stored with owner 0 are excluded.
            Dim linked = From l In Context.TMT_OWNER_DEPOTS Where l.ODP_OWNER_ID = OwnerId AndAlso l.ODP_DELETED = "N" Select l.ODP_DEPOT_ID
            ' A depot is returned when it is live, has no live link to the owner, and matches the
            ' plant (0 for any) and the name substring, compared in lower case.
            Return (From o In Context.TMT_DEPOTS
                    Where o.DPT_DELETED = "N" AndAlso Not linked.Contains(o.DPT_ID) AndAlso (PlantId = 0 OrElse o.DPT_PLANT_ID = PlantId) AndAlso
                          (String.IsNullOrEmpty(Name) OrElse o.DPT_NAME.ToLower.Contains(Name.ToLower))
                    Order By o.DPT_NAME Select o).ToList
        End Using
    End Function

    ''' <summary>
    ''' Printers of the plant other than PrinterId, by name and plant state.
    ''' </summary>
    Public Function TmtPrintersFindExcept(Optional PlantId As Long = Nothing, Optional Name As String = Nothing, Optional PrinterId As Long = Nothing, Optional State As String = Nothing) As List(Of VMT_PRINTERS_VO1) Implements IServiceMaintenance.TmtPrintersFindExcept
        Using Context = NewContext()
            ' PRT_ID <> PrinterId leaves out the given printer; with PrinterId 0 no real printer
            ' is excluded. State is tested against the plant's state (PLT_STATE), not the
            ' printer's, and "" or Nothing skips that test.
            Return (From o In Context.VMT_PRINTERS_VO1
                    Where o.PRT_DELETED = "N" AndAlso o.PRT_ID <> PrinterId AndAlso (PlantId = 0 OrElse o.PRT_PLANT_ID = PlantId) AndAlso
                          (String.IsNullOrEmpty(Name) OrElse o.PRT_NAME.ToLower.Contains(Name.ToLower)) AndAlso (String.IsNullOrEmpty(State) OrElse o.PLT_STATE = State)
                    Order By o.PRT_NAME Select o).ToList
        End Using
    End Function

    ''' <summary>
    ''' The user's default printer in the plant, or Nothing.
    ''' </summary>
    Public Function TmtPrintersGetByUser(PlantId As Long, UName As String) As TMT_PRINTERS Implements IServiceMaintenance.TmtPrintersGetByUser
        Using Context = NewContext()
            ' A printer counts only when the user's link to it is live and marked default "Y", the
            ' printer is live and belongs to the plant; the user is matched on the exact name, and
            ' Nothing comes back when nothing fits.
            Return (From pu In Context.TMT_PRINTER_USERS
                    Join u In Context.TSC_USERS On pu.PRM_USER_ID Equals u.USR_ID
                    Join p In Context.TMT_PRINTERS On pu.PRM_PRINTER_ID Equals p.PRT_ID
                    Where u.USR_NAME = UName AndAlso p.PRT_PLANT_ID = PlantId AndAlso pu.PRM_DELETED = "N" AndAlso pu.PRM_DEFAULT = "Y" AndAlso p.PRT_DELETED = "N"
                    Select p).FirstOrDefault
        End Using
    End Function

    ''' <summary>
    ''' Unlinks every user of the printer.
    ''' </summary>
    Public Sub TmtPrinterUsersDeleteByPrinterId(PrinterId As Long, UName As String) Implements IServiceMaintenance.TmtPrinterUsersDeleteByPrinterId
        Using Context = NewContext()
            ' One DAO over the same context, so every unlink below is tracked by it and saved
            ' together.
            Dim dao As New TmtPrinterUsersDao(Context)
            ' The ids are read into a list first, so the query is finished before Unlink starts
            ' changing entities in the same context; UName is passed on to each call.
            For Each pu In (From o In Context.TMT_PRINTER_USERS Where o.PRM_PRINTER_ID = PrinterId AndAlso o.PRM_DELETED = "N" Select o.PRM_ID).ToList
                dao.Unlink(pu, UName)
            Next
            ' A single SaveChanges writes all unlinks at once; if an Unlink throws before this
            ' line, none of them is saved.
            Context.SaveChanges()
        End Using
    End Sub

    Public Function TmtPrinterUsersUpdate(Id As Long, UName As String) As TMT_PRINTER_USERS Implements IServiceMaintenance.TmtPrinterUsersUpdate
        Using Context = NewContext()
            ' The DAO only changes the tracked entity; nothing reaches the database until
            ' SaveChanges below.
            Dim o = New TmtPrinterUsersDao(Context).Update(Id, UName)
            Context.SaveChanges()
            ' The entity is returned after saving and is detached once the context is disposed.
            Return o
        End Using
    End Function

    Public Function TmtItemsStatesTypes() As List(Of TMT_STATE_TYPES) Implements IServiceMaintenance.TmtItemsStatesTypes
        Using Context = NewContext()
            ' Unlike QueryStatesEnabled, nothing is filtered out: every state, including any entry
            ' with an empty code, is copied into a new TMT_STATE_TYPES.
            Return New TmtStatesDao(Context).GetTlyStateTypes().Select(Function(s) New TMT_STATE_TYPES With {.CODE = s.CODE, .DESCRIPTION = s.DESCRIPTION}).ToList
        End Using
    End Function

    ''' <summary>
    ''' The next case sequence number of the owner and depot (one more than the highest).
    ''' </summary>
    Public Function TmtCasesGetSequence(OwnerId As Long, DepotId As Long) As Long Implements IServiceMaintenance.TmtCasesGetSequence
        Using Context = NewContext()
            ' The cast to Long? makes Max over no rows return Nothing instead of failing on the
            ' NULL that SQL gives for an empty set.
            Dim last = (From o In Context.TMT_CASES Where o.CSE_OWNER_ID = OwnerId AndAlso o.CSE_DEPOT_ID = DepotId Select CType(o.CSE_SEQUENCE, Long?)).Max
            ' No case yet for the owner and depot gives 0 + 1 = 1; a highest sequence of 7 gives
            ' 8.
            Return If(last, 0) + 1
        End Using
    End Function

    Public Function TinGetUomTypes() As List(Of TIN_UOM_TYPES) Implements IServiceMaintenance.TinGetUomTypes
        Using Context = NewContext()
            ' Only id and name are read in SQL; the TIN_UOM_TYPES objects are then built in memory
            ' from those two columns, in name order and without deleted types.
            Return (From o In Context.TMT_UOM_TYPES Where o.UOT_DELETED = "N" Order By o.UOT_NAME Select o.UOT_ID, o.UOT_NAME).ToList.Select(Function(x) New TIN_UOM_TYPES With {.UOT_ID = x.UOT_ID, .UOT_NAME = x.UOT_NAME}).ToList
        End Using
    End Function

    Private Function OwnersFound(Context As ContextMaintenance, DepotId As Long, Uid As String, Name As String, Linked As Boolean) As IQueryable(Of TMT_OWNERS)
        ' Owners with a live link to the depot, kept as a subquery of the owner query rather than
        ' run separately.
        Dim inDepot = From l In Context.TMT_OWNER_DEPOTS Where l.ODP_DEPOT_ID = DepotId AndAlso l.ODP_DELETED = "N" Select l.ODP_OWNER_ID
        ' Linked True keeps owners linked to the depot and False keeps those that are not, by
        ' comparing membership with the flag. DepotId 0 switches the depot test off in both modes,
        ' so TmtOwnersFindOther with 0 returns every live owner. UID and name match as lowercase
        ' substrings.
        Return From o In Context.TMT_OWNERS
               Where o.OWN_DELETED = "N" AndAlso (DepotId = 0 OrElse inDepot.Contains(o.OWN_ID) = Linked) AndAlso
                     (String.IsNullOrEmpty(Uid) OrElse o.OWN_UID.ToLower.Contains(Uid.ToLower)) AndAlso (String.IsNullOrEmpty(Name) OrElse o.OWN_NAME.ToLower.Contains(Name.ToLower))
               Select o
    End Function

    ''' <summary>
    ''' Owners served in the depot (any depot for 0), by UID, name and state.
    ''' </summary>
    Public Function TmtOwnersFind(Optional DepotId As Long = Nothing, Optional Uid As String = Nothing, Optional Name As String = Nothing, Optional State As String = Nothing) As List(Of TMT_OWNERS) Implements IServiceMaintenance.TmtOwnersFind
        Using Context = NewContext()
            ' The state filter is added on top of the shared query, so it only narrows what
            ' OwnersFound keeps; "" or Nothing keeps every state.
            Return OwnersFound(Context, DepotId, Uid, Name, True).Where(Function(o) String.IsNullOrEmpty(State) OrElse o.OWN_STATE = State).OrderBy(Function(o) o.OWN_NAME).ToList
        End Using
    End Function

    Public Function TmtOwnersGetByDepot(DepotId As Long) As List(Of TMT_OWNERS) Implements IServiceMaintenance.TmtOwnersGetByDepot
        Using Context = NewContext()
            ' No UID or name filter, so every live owner with a live link to the depot comes back,
            ' by name; DepotId 0 gives all live owners.
            Return OwnersFound(Context, DepotId, Nothing, Nothing, True).OrderBy(Function(o) o.OWN_NAME).ToList
        End Using
    End Function

    ''' <summary>
    ''' Owners not served in the depot.
    ''' </summary>
    Public Function TmtOwnersFindOther(Optional DepotId As Long = Nothing, Optional Uid As String = Nothing, Optional Name As String = Nothing) As List(Of TMT_OWNERS) Implements IServiceMaintenance.TmtOwnersFindOther
        Using Context = NewContext()
            ' Linked False turns the depot test into an exclusion: owners with a live link to the
            ' depot are left out.
            Return OwnersFound(Context, DepotId, Uid, Name, False).OrderBy(Function(o) o.OWN_NAME).ToList
        End Using
    End Function

    ''' <summary>
    ''' Owners not yet given the dock (TMT_OWNER_PLATFORMS).
    ''' </summary>
    Public Function TmtOwnersFindPLT(Optional PlatformId As Long = Nothing, Optional Uid As String = Nothing, Optional Name As String = Nothing) As List(Of TMT_OWNERS) Implements IServiceMaintenance.TmtOwnersFindPLT
        Using Context = NewContext()
            ' Owners with a live link to the dock; with PlatformId left at 0 only links stored
            ' with dock 0 are excluded.
            Dim onDock = From l In Context.TMT_OWNER_PLATFORMS Where l.OPL_PLATFORM_ID = PlatformId AndAlso l.OPL_DELETED = "N" Select l.OPL_OWNER_ID
            ' DepotId 0 turns off the depot test in OwnersFound, so the only exclusion is the dock
            ' link, applied on top with the UID and name filters.
            Return OwnersFound(Context, 0, Uid, Name, True).Where(Function(o) Not onDock.Contains(o.OWN_ID)).OrderBy(Function(o) o.OWN_NAME).ToList
        End Using
    End Function

    ''' <summary>
    ''' Saves the owner's settings in the depot (strategies, cartonization, locations); the keys,
    ''' creation and deleted mark stay.
    ''' </summary>
    Public Function TmtOwnerDepotsUpdateParameters(o As TMT_OWNER_DEPOTS, UName As String) As TMT_OWNER_DEPOTS Implements IServiceMaintenance.TmtOwnerDepotsUpdateParameters
        Using Context = NewContext()
            ' Find looks in the context first, then in the database. An unknown ODP_ID leaves
            ' Current as Nothing, and the next line then throws NullReferenceException.
            Dim Current As TMT_OWNER_DEPOTS = Context.TMT_OWNER_DEPOTS.Find(o.ODP_ID)
            ' These values are kept before SetValues because it copies every matching scalar
            ' property from o, these included.
            Dim createdBy = Current.ODP_CREATED_BY, createdOn = Current.ODP_CREATED_ON, version = Current.ODP_VERSION, deleted = Current.ODP_DELETED
            Dim ownerId = Current.ODP_OWNER_ID, depotId = Current.ODP_DEPOT_ID
            ' SetValues copies o's properties by name onto the tracked entity, and only the ones
            ' that differ are marked modified, so only the changed columns are written.
            Context.Entry(Current).CurrentValues.SetValues(o)
            ' The stored owner and depot go back in, so a caller's object cannot move the link to
            ' another owner or depot.
            Current.ODP_OWNER_ID = ownerId : Current.ODP_DEPOT_ID = depotId
            Current.ODP_CREATED_BY = createdBy : Current.ODP_CREATED_ON = createdOn : Current.ODP_DELETED = deleted
            ' The version is counted from the stored value, not from o: a stored version 3 becomes
            ' 4 whatever o.ODP_VERSION holds.
            Current.ODP_VERSION = version + 1
            Current.ODP_MODIFIED_BY = UName
            ' The modification date is read through the same context by Util.GetCurrentDate, not
            ' from the local clock of this code.
            Current.ODP_MODIFIED_ON = Util.GetCurrentDate(Context)
            Context.SaveChanges()
            ' The saved entity is returned; it is detached once the context is disposed at the end
            ' of the block.
            Return Current
        End Using
    End Function

    Public Sub TmtOwnerDepotsUnlik(OwnerDepotId As Long, UName As String) Implements IServiceMaintenance.TmtOwnerDepotsUnlik
        Using Context = NewContext()
            Dim dao As New TmtOwnerDepotsDao(Context)
            ' The DAO only marks the link; SaveChanges on the next line writes it.
            dao.Unlink(OwnerDepotId, UName)
            Context.SaveChanges()
        End Using
    End Sub

    Public Function TmtOwnerDepotsGetByOwnerAndDepot(OwnerId As Long, DepotId As Long) As TMT_OWNER_DEPOTS Implements IServiceMaintenance.TmtOwnerDepotsGetByOwnerAndDepot
        Using Context = NewContext()
            ' The DAO works on this call's own context, so its result is fully read before the
            ' context is disposed.
            Return New TmtOwnerDepotsDao(Context).GetByOwnerAndDepot(OwnerId, DepotId)
        End Using
    End Function

    ''' <summary>
    ''' The owners served in the depot, with their UID, name and state.
    ''' </summary>
    Public Function TmtOwnerDepotsGetByDepot(DepotId As Long) As List(Of TMT_OWNER_DEPOTS_V01) Implements IServiceMaintenance.TmtOwnerDepotsGetByDepot
        Using Context = NewContext()
            ' Inner join, so a link whose owner row is missing is not listed; only the link's
            ' deleted mark is tested, not the owner's.
            Dim rows = (From od In Context.TMT_OWNER_DEPOTS Join w In Context.TMT_OWNERS On od.ODP_OWNER_ID Equals w.OWN_ID
                        Where od.ODP_DEPOT_ID = DepotId AndAlso od.ODP_DELETED = "N" Order By w.OWN_NAME
                        Select od.ODP_ID, od.ODP_OWNER_ID, od.ODP_DEPOT_ID, w.OWN_NAME, w.OWN_UID, w.OWN_STATE).ToList
            ' The projection into TMT_OWNER_DEPOTS_V01 runs in memory on the six columns already
            ' fetched.
            Return rows.Select(Function(x) New TMT_OWNER_DEPOTS_V01 With {.ODP_ID = x.ODP_ID, .ODP_OWNER_ID = x.ODP_OWNER_ID, .ODP_DEPOT_ID = x.ODP_DEPOT_ID, .OWN_NAME = x.OWN_NAME, .OWN_UID = x.OWN_UID, .OWN_STATE = x.OWN_STATE}).ToList
        End Using
    End Function

    Public Function TmtOwnerDepotsGetByOwner(OwnerId As Long) As List(Of TMT_OWNER_DEPOTS_V02) Implements IServiceMaintenance.TmtOwnerDepotsGetByOwner
        Using Context = NewContext()
            Return New TmtOwnerDepotsDao(Context).GetByOwner(OwnerId)
        End Using
    End Function

    Public Function TmtItemsGetList(OwnerID As Long) As List(Of TMT_ITEMS) Implements IServiceMaintenance.TmtItemsGetList
        Using Context = NewContext()
            ' Deleted items are left out and the rest come back ordered by SKU.
            Return (From o In Context.TMT_ITEMS Where o.MAI_OWNER_ID = OwnerID AndAlso o.MAI_DELETED = "N" Order By o.MAI_SKU Select o).ToList
        End Using
    End Function

    Public Function TmtItemsGetItemBySku(Sku As String, OwnerId As Long) As TMT_ITEMS Implements IServiceMaintenance.TmtItemsGetItemBySku
        Using Context = NewContext()
            ' The SKU must match exactly within the owner; Nothing when no live item has it.
            Return (From o In Context.TMT_ITEMS Where o.MAI_OWNER_ID = OwnerId AndAlso o.MAI_SKU = Sku AndAlso o.MAI_DELETED = "N" Select o).FirstOrDefault
        End Using
    End Function

    ''' <summary>
    ''' The ABC classes an item can be slotted in, with their texts.
    ''' </summary>
    Public Function TmtItemsSlottingClassification() As List(Of TMT_SLOTTING_CLASSIFICATION_VL) Implements IServiceMaintenance.TmtItemsSlottingClassification
        ' No placeholder here; each text comes from the key Prefix & code & "Value", for example
        ' "TmtItemsSlottingClassificationAValue".
        Return CodeList(Of TMT_SLOTTING_CLASSIFICATION_VL)({"A", "B", "C"}, "TmtItemsSlottingClassification")
    End Function

    Public Function TmtItemsGetLigthList(Skip As Long, Take As Long, OwnerID As Long) As List(Of VMT_ITEMS_VO3) Implements IServiceMaintenance.TmtItemsGetLigthList
        Using Context = NewContext()
            ' Unlike TmtItemsGetList, this view query has no deleted filter; ordering by SKU keeps
            ' the pages stable for Skip and Take.
            Dim query = From o In Context.VMT_ITEMS_VO3 Where o.MAI_OWNER_ID = OwnerID Order By o.MAI_SKU Select o
            ' Both arguments at 0 mean the whole list. Take 0 with a Skip above 0 does not reach
            ' this branch and gives an empty page.
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            ' Skip 100 and Take 50 give the 101st to 150th SKU; CInt throws OverflowException for
            ' values above Int32.MaxValue.
            Return query.Skip(CInt(Skip)).Take(CInt(Take)).ToList
        End Using
    End Function

    ''' <summary>
    ''' The item specifications (lot, serial, expiry and creation dates) with their texts.
    ''' </summary>
    Public Function TmtItemsSpecList() As List(Of TMT_SPECS_VL) Implements IServiceMaintenance.TmtItemsSpecList
        ' Texts come from keys such as "TmtItemsSpecLOTValue"; the list has four entries and no
        ' placeholder.
        Return CodeList(Of TMT_SPECS_VL)({"LOT", "SERIAL", "EXPIRY", "CREATED"}, "TmtItemsSpec")
    End Function

    Public Function TlySectionTypesGetCList() As List(Of TLY_SECTION_TYPES_VL) Implements IServiceMaintenance.TlySectionTypesGetCList
        ' WithFirst True puts the empty-code entry first, so the list holds four entries: "", "1",
        ' "2", "3".
        Return CodeList(Of TLY_SECTION_TYPES_VL)({"1", "2", "3"}, "TlySectionTypes", True)
    End Function

    ''' <summary>
    ''' Why the section cannot be deleted: one message id per kind of live row still in it (1
    ''' lanes, 2 input areas, 3 supply areas, 4 picking areas, 5 traffic areas). Empty when it can.
    ''' </summary>
    Public Function TlySectionsEnabledToDeleted(SectionId As Long) As List(Of TLY_SECTIONS_V01) Implements IServiceMaintenance.TlySectionsEnabledToDeleted
        Using Context = NewContext()
            ' The list stays empty when the section has nothing live in it, which the caller reads
            ' as "may be deleted".
            Dim lst As New List(Of TLY_SECTIONS_V01)
            ' Each Any below is its own EXISTS query; their order fixes the order of message ids,
            ' so live lanes and picking areas give {1, 4}.
            If Context.TLY_LANES.Any(Function(o) o.LAN_SECTION_ID = SectionId AndAlso o.LAN_DELETED = "N") Then lst.Add(New TLY_SECTIONS_V01 With {.MSG_ID = 1})
            If Context.TLY_INPUT_AREAS.Any(Function(o) o.INA_SECTION_ID = SectionId AndAlso o.INA_DELETED = "N") Then lst.Add(New TLY_SECTIONS_V01 With {.MSG_ID = 2})
            If Context.TLY_SUPPLY_AREAS.Any(Function(o) o.RPA_SECTION_ID = SectionId AndAlso o.RPA_DELETED = "N") Then lst.Add(New TLY_SECTIONS_V01 With {.MSG_ID = 3})
            If Context.TLY_PICKING_AREAS.Any(Function(o) o.PKA_SECTION_ID = SectionId AndAlso o.PKA_DELETED = "N") Then lst.Add(New TLY_SECTIONS_V01 With {.MSG_ID = 4})
            If Context.TLY_TRAFFIC_AREAS.Any(Function(o) o.TRA_SECTION_ID = SectionId AndAlso o.TRA_DELETED = "N") Then lst.Add(New TLY_SECTIONS_V01 With {.MSG_ID = 5})
            Return lst
        End Using
    End Function

    ''' <summary>
    ''' The section with its depot loaded.
    ''' </summary>
    Public Function TlySectionsGetByIdMoreDepot(SectionId As Long) As TLY_SECTIONS Implements IServiceMaintenance.TlySectionsGetByIdMoreDepot
        Using Context = NewContext()
            ' Find returns Nothing for an unknown id, and then Nothing is returned without further
            ' work.
            Dim s = Context.TLY_SECTIONS.Find(SectionId)
            ' With lazy loading off the depot would stay Nothing, so it is looked up by key and
            ' set by hand; an unknown depot id leaves it Nothing.
            If s IsNot Nothing Then s.TMT_DEPOTS = Context.TMT_DEPOTS.Find(s.SEC_DEPOT_ID)
            Return s
        End Using
    End Function

    Public Function TlyLaneTypesGetCList() As List(Of TLY_LANE_TYPES_VL) Implements IServiceMaintenance.TlyLaneTypesGetCList
        ' Codes "R", "P" and "T" after the empty-code entry, with texts from keys such as
        ' "TlyLaneTypesRValue".
        Return CodeList(Of TLY_LANE_TYPES_VL)({"R", "P", "T"}, "TlyLaneTypes", True)
    End Function

    ''' <summary>
    ''' All columns (""), only even ("P") or only odd ("I") columns.
    ''' </summary>
    Public Function TlyRackPositionsGetPairOddColumns() As List(Of TLY_RACK_POSITIONS_COL_VL) Implements IServiceMaintenance.TlyRackPositionsGetPairOddColumns
        ' The empty code is a real choice here, so WithFirst is not used; its text comes from the
        ' key "TlyRackPositionsColumnsValue", as Prefix & "" & "Value".
        Return CodeList(Of TLY_RACK_POSITIONS_COL_VL)({"", "P", "I"}, "TlyRackPositionsColumns")
    End Function

    ''' <summary>
    ''' The kinds of rack position (storage, picking, input, supply), after the empty entry.
    ''' </summary>
    Public Function TlyRackPositionsGetRackPosition() As List(Of TLY_RACK_POSITIONS_TYPE_VL) Implements IServiceMaintenance.TlyRackPositionsGetRackPosition
        ' WithFirst adds the empty-code entry first, giving five entries in all.
        Return CodeList(Of TLY_RACK_POSITIONS_TYPE_VL)({"A", "P", "E", "S"}, "TlyRackPositionsType", True)
    End Function

    ''' <summary>
    ''' Creates the positions of the column, height and depth ranges through
    ''' PK_MAINTENANCE.PK_CREATE_TLY_RACKPOSITIONS and returns its message ("OK" when done).
    ''' </summary>
    Public Function TlyRackPositionsCreate(ColumBegin As Decimal, ColumnEnd As Decimal, HeightBegin As Decimal, HeightEnd As Decimal, DepthBegin As Decimal, DepthEnd As Decimal, Range As Decimal, PairOdd As String, DepotId As Decimal, LaneId As Decimal, Multireferencia As String, State As String, Type As String, RackTypeId As Decimal, InputAreaId As Decimal, SupplyAreaId As Decimal, PickingAreaId As Decimal, OwnerId As Decimal, ItemId As Decimal, QtyLpns As Long, UomId As Decimal, HeightSize As Decimal, WidthSize As Decimal, DepthSize As Decimal, Pia As String, Uname As String) As String Implements IServiceMaintenance.TlyRackPositionsCreate
        Using Context = NewContext()
            ' An output parameter of type String that the procedure fills; it is read only after
            ' the call returns.
            Dim p_MSG As New ObjectParameter("P_MSG", GetType(String))
            ' The arguments must keep the procedure's order; the procedure writes the positions
            ' itself, so no SaveChanges is needed.
            Context.PK_MAINTENANCE_PK_CREATE_TLY_RACKPOSITIONS(ColumBegin, ColumnEnd, HeightBegin, HeightEnd, DepthBegin, DepthEnd, Range, PairOdd, DepotId, LaneId, Multireferencia, State, Type, RackTypeId, InputAreaId, SupplyAreaId, PickingAreaId, OwnerId, ItemId, QtyLpns, UomId, HeightSize, WidthSize, DepthSize, Pia, Uname, p_MSG)
            ' The message is handed back as text without CheckMessage, so the caller decides what
            ' to do with a value other than "OK".
            Return CStr(p_MSG.Value)
        End Using
    End Function

    ''' <summary>
    ''' How many live rack positions share the position's lane, column and height (the depths of
    ''' one multi-reference location).
    ''' </summary>
    Public Function TlyRackPositionsCountMultiference(RackPositionId As Long) As Long Implements IServiceMaintenance.TlyRackPositionsCountMultiference
        Using Context = NewContext()
            ' An unknown position id gives a count of 0.
            Dim r = Context.TLY_RACK_POSITIONS.Find(RackPositionId)
            If r Is Nothing Then Return 0
            ' The position itself is counted when it is live, so a location with one depth gives
            ' 1; deleted rows at the same lane, column and height are not counted.
            Return (From o In Context.TLY_RACK_POSITIONS Where o.RCP_LANE_ID = r.RCP_LANE_ID AndAlso o.RCP_COLUMN = r.RCP_COLUMN AndAlso o.RCP_HEIGHT = r.RCP_HEIGHT AndAlso o.RCP_DELETED = "N" Select o).LongCount
        End Using
    End Function

    ''' <summary>
    ''' Edits the listed positions through PK_MAINTENANCE.PK_EDIT_TLY_RACKPOSITIONS; returns its
    ''' code ("OK", or "1", "1A", "2", "3", "4" for the change it refused).
    ''' </summary>
    Public Function TlyRackPositionsUpdate(ListIDs As String, SP_Char As String, SP_Multireference As String, SP_State As String, SP_Type As String, SP_TypeRackPosition As Decimal, SP_InputAreaId As Decimal, SP_SupplyAreaId As Decimal, SP_PrickingAreaId As Decimal, SP_OwnerChg As String, SP_OwnerId As Decimal, SP_ItemChg As String, SP_ItemId As Decimal, SP_QtyLpnsChg As String, SP_QtyLpns As String, SP_UomId As Decimal, SP_HeightSize As Decimal, SP_WidthSize As Decimal, SP_DepthSize As Decimal, SP_PiaChg As String, SP_Pia As String, UName As String) As String Implements IServiceMaintenance.TlyRackPositionsUpdate
        Using Context = NewContext()
            ' Same output-parameter scheme as TlyRackPositionsCreate: the procedure fills P_MSG
            ' with its result code.
            Dim p_MSG As New ObjectParameter("P_MSG", GetType(String))
            ' Arguments are passed in the procedure's order; the Chg strings travel next to the
            ' values they belong to.
            Context.PK_MAINTENANCE_PK_EDIT_TLY_RACKPOSITIONS(ListIDs, SP_Char, SP_Multireference, SP_State, SP_Type, SP_TypeRackPosition, SP_InputAreaId, SP_SupplyAreaId, SP_PrickingAreaId, SP_OwnerChg, SP_OwnerId, SP_ItemChg, SP_ItemId, SP_QtyLpnsChg, SP_QtyLpns, SP_UomId, SP_HeightSize, SP_WidthSize, SP_DepthSize, SP_PiaChg, SP_Pia, UName, p_MSG)
            ' The code is returned as text, not raised, so the caller has to check for "OK".
            Return CStr(p_MSG.Value)
        End Using
    End Function

    ''' <summary>
    ''' Gives the position to the owner; False when it holds LPNs and cannot change.
    ''' </summary>
    Public Function TLyRackPositionsOwnerChange(RackPositionId As Long, OwnerId As Long) As Boolean Implements IServiceMaintenance.TLyRackPositionsOwnerChange
        Using Context = NewContext()
            Dim r = Context.TLY_RACK_POSITIONS.Find(RackPositionId)
            ' A Nothing LPN count is read as 0, so a position with no recorded LPNs can change; 2
            ' LPNs gives False. An unknown id also gives False, so False alone does not tell the
            ' two cases apart.
            If r Is Nothing OrElse If(r.RCP_LPNS, 0) > 0 Then Return False
            r.RCP_OWNER_ID = OwnerId
            ' The version is raised from the loaded value, so each change counts once.
            r.RCP_VERSION += 1
            ' Only the owner and version changed, so only these columns are updated.
            Context.SaveChanges()
            Return True
        End Using
    End Function

    ''' <summary>
    ''' Fixes the item of the position; False when it holds LPNs and cannot change.
    ''' </summary>
    Public Function TlyRackPositionsItemChange(RackPositionId As Long, ItemId As Long) As Boolean Implements IServiceMaintenance.TlyRackPositionsItemChange
        Using Context = NewContext()
            Dim r = Context.TLY_RACK_POSITIONS.Find(RackPositionId)
            ' Same guard as the owner change: a missing position or more than 0 LPNs returns False
            ' before anything is modified.
            If r Is Nothing OrElse If(r.RCP_LPNS, 0) > 0 Then Return False
            r.RCP_ITEM_ID = ItemId
            r.RCP_VERSION += 1
            ' Item id and version are written together in one SaveChanges.
            Context.SaveChanges()
            Return True
        End Using
    End Function

    ''' <summary>
    ''' One label text per position id in Keys (comma separated): its code, with the height code
    ''' for LabelType "H".
    ''' </summary>
    Public Function GetRackPositionsLabels(OwnerId As Long, LabelType As String, Keys As String) As List(Of String) Implements IServiceMaintenance.GetRackPositionsLabels
        Using Context = NewContext()
            ' Keys is turned into numbers first, so the query below uses a list of Long and
            ' becomes an IN test.
            Dim ids = IdList(Keys)
            ' Labels come out ordered by position code, not in Keys order; unknown ids are dropped
            ' and a duplicated id still gives one label. With LabelType "H", code "A01" and height
            ' code "3" give "A01 3"; any other type gives the code alone.
            Return (From o In Context.TLY_RACK_POSITIONS Where ids.Contains(o.RCP_ID) Order By o.RCP_CODE Select o).ToList.
                Select(Function(o) o.RCP_CODE & If(LabelType = "H", " " & o.RCP_HEIGHT_CODE, "")).ToList
        End Using
    End Function

    ''' <summary>
    ''' Why the dock cannot be deleted: message 1 while owners are still given it. Empty when it can.
    ''' </summary>
    Public Function TlyPlatformsEnabledToDeleted(PlatformsId As Long) As List(Of TLY_PLATFORMS_V01) Implements IServiceMaintenance.TlyPlatformsEnabledToDeleted
        Using Context = NewContext()
            Dim lst As New List(Of TLY_PLATFORMS_V01)
            ' Only live dock assignments block deletion; the list then holds the single message id
            ' 1.
            If Context.TMT_OWNER_PLATFORMS.Any(Function(o) o.OPL_PLATFORM_ID = PlatformsId AndAlso o.OPL_DELETED = "N") Then lst.Add(New TLY_PLATFORMS_V01 With {.MSG_ID = 1})
            Return lst
        End Using
    End Function

    ''' <summary>
    ''' One label text (the dock's code and description) per dock id in Keys.
    ''' </summary>
    Public Function GetPlatformLabels(OwnerId As Long, Keys As String) As List(Of String) Implements IServiceMaintenance.GetPlatformLabels
        Using Context = NewContext()
            Dim ids = IdList(Keys)
            ' Only code and description are read; the label is joined in memory as code, a space,
            ' then the description, ordered by code, with no deleted filter.
            Return (From o In Context.TLY_PLATFORMS Where ids.Contains(o.PTF_ID) Order By o.PTF_CODE Select o.PTF_CODE, o.PTF_DESCRIPTION).ToList.Select(Function(x) x.PTF_CODE & " " & x.PTF_DESCRIPTION).ToList
        End Using
    End Function

    ''' <summary>
    ''' One label text (code and description) per traffic area id in Keys.
    ''' </summary>
    Public Function GetTrafficAreasLabels(OwnerId As Long, Keys As String) As List(Of String) Implements IServiceMaintenance.GetTrafficAreasLabels
        Using Context = NewContext()
            Dim ids = IdList(Keys)
            ' Same scheme as the dock labels: unknown ids are dropped and the result is ordered by
            ' code.
            Return (From o In Context.TLY_TRAFFIC_AREAS Where ids.Contains(o.TRA_ID) Order By o.TRA_CODE Select o.TRA_CODE, o.TRA_DESCRIPTION).ToList.Select(Function(x) x.TRA_CODE & " " & x.TRA_DESCRIPTION).ToList
        End Using
    End Function

    Public Function TlyLocationStatesGetCList() As List(Of TLY_LOCATION_STATES_VL) Implements IServiceMaintenance.TlyLocationStatesGetCList
        Using Context = NewContext()
            Dim lst As New List(Of TLY_LOCATION_STATES_VL)
            ' Here the placeholder has an empty code and only element 0 of
            ' Util.DropDownListFirstValue is used, as its text.
            lst.Add(New TLY_LOCATION_STATES_VL With {.RLS_CODE = "", .RLS_NAME = Util.DropDownListFirstValue()(0)})
            ' Live location states follow in name order; only code and name are selected.
            For Each x In (From o In Context.TLY_LOCATION_STATES Where o.RLS_DELETED = "N" Order By o.RLS_NAME Select o.RLS_CODE, o.RLS_NAME).ToList
                lst.Add(New TLY_LOCATION_STATES_VL With {.RLS_CODE = x.RLS_CODE, .RLS_NAME = x.RLS_NAME})
            Next
            Return lst
        End Using
    End Function

    ''' <summary>
    ''' 0 when the customer may be deleted, 1 while it still has live stores.
    ''' </summary>
    Public Function TmtCustomersEnabledToDeleted(PlantId As Long) As Short Implements IServiceMaintenance.TmtCustomersEnabledToDeleted
        Using Context = NewContext()
            ' PlantId is compared with the store's customer id, and any live store of that
            ' customer returns 1 at once.
            If Context.TMT_STORES.Any(Function(o) o.STR_CUSTOMER_ID = PlantId AndAlso o.STR_DELETED = "N") Then Return 1
            Return 0
        End Using
    End Function

    ''' <summary>
    ''' 0 when the live store may be deleted, 1 when it is gone already.
    ''' </summary>
    Public Function TmtStoresEnabledToDeleted(StoreId As Long) As Long Implements IServiceMaintenance.TmtStoresEnabledToDeleted
        Using Context = NewContext()
            ' No live row with that id, whether unknown or already deleted, gives 1.
            Return If(Context.TMT_STORES.Any(Function(o) o.STR_ID = StoreId AndAlso o.STR_DELETED = "N"), 0, 1)
        End Using
    End Function

    ''' <summary>
    ''' One page of the owner's customers (with city, owner and number of stores) as a table, and
    ''' the total in p_count_rows.
    ''' </summary>
    Public Function TmtCustomersGetQueryString(p_owner_id As Long, p_skip As Long, p_take As Long, p_sort_expression As String, Optional ByRef p_count_rows As Long = 0, Optional p_name As String = Nothing, Optional p_contact As String = Nothing, Optional p_uid As String = Nothing, Optional p_state As String = Nothing, Optional p_code As String = Nothing) As DataTable Implements IServiceMaintenance.TmtCustomersGetQueryString
        ' Each optional filter has the form ":p IS NULL OR ...", so a parameter bound as NULL
        ' through Blank switches it off. Values are always bound, never joined into the text, and
        ' the same name appears twice in a test.
        Dim where = "c.CST_OWNER_ID = :p_owner_id" &
            " AND (:p_name IS NULL OR LOWER(c.CST_NAME) LIKE CONCAT('%', LOWER(:p_name), '%'))" &
            " AND (:p_contact IS NULL OR LOWER(c.CST_CONTACT) LIKE CONCAT('%', LOWER(:p_contact), '%'))" &
            " AND (:p_uid IS NULL OR LOWER(c.CST_UID) LIKE CONCAT('%', LOWER(:p_uid), '%'))" &
            " AND (:p_state IS NULL OR c.CST_STATE = :p_state)" &
            " AND (:p_code IS NULL OR LOWER(c.CST_CODE) LIKE CONCAT('%', LOWER(:p_code), '%'))"
        ' The subquery counts the live stores of each customer; the LEFT JOINs keep customers
        ' without a city or owner, with those columns empty.
        Dim sql = "SELECT c.*, ci.CIT_NAME, ci.CIT_STATE, w.OWN_NAME, (SELECT COUNT(*) FROM TMT_STORES s WHERE s.STR_CUSTOMER_ID = c.CST_ID AND s.STR_DELETED = 'N') AS COUNT_STORES" &
            " FROM VMT_CUSTOMERS_VO1 c LEFT JOIN TMT_CITIES ci ON ci.CIT_ID = c.CST_CITY_ID LEFT JOIN TMT_OWNERS w ON w.OWN_ID = c.CST_OWNER_ID WHERE " & where
        Dim prms As New Dictionary(Of String, Object) From {{":p_owner_id", p_owner_id}, {":p_name", Blank(p_name)}, {":p_contact", Blank(p_contact)}, {":p_uid", Blank(p_uid)}, {":p_state", Blank(p_state)}, {":p_code", Blank(p_code)}}
        ' The count reuses the same WHERE text without the joins or the page, and its single cell
        ' is converted with CLng; it runs first and reaches the caller through the ByRef argument.
        p_count_rows = CLng(QueryTable("SELECT COUNT(*) FROM VMT_CUSTOMERS_VO1 c WHERE " & where, prms).Rows(0)(0))
        ' Sorting and paging are appended last, with CST_NAME as the fallback column.
        Return QueryTable(sql & SortAndPage(p_sort_expression, "CST_NAME", p_skip, p_take), prms)
    End Function

    ''' <summary>
    ''' One page of the owner's stores (VMT_STORES_VO1) as a table, and the total in p_count_rows.
    ''' </summary>
    Public Function TmtStoresGetQueryString(p_owner_id As Long, p_skip As Long, p_take As Long, p_sort_expression As String, Optional ByRef p_count_rows As Long = 0, Optional p_name As String = Nothing, Optional p_ena13 As String = Nothing, Optional p_customerId As Long = Nothing, Optional p_code As String = Nothing, Optional p_code2 As String = Nothing) As DataTable Implements IServiceMaintenance.TmtStoresGetQueryString
        ' :p_customer_id is a Long that is never NULL, so 0 is its "no filter" value; the EAN13
        ' filter is an exact match, not a substring.
        Dim where = "CST_OWNER_ID = :p_owner_id" &
            " AND (:p_name IS NULL OR LOWER(STR_NAME) LIKE CONCAT('%', LOWER(:p_name), '%'))" &
            " AND (:p_ean13 IS NULL OR STR_EAN13 = :p_ean13)" &
            " AND (:p_customer_id = 0 OR STR_CUSTOMER_ID = :p_customer_id)" &
            " AND (:p_code IS NULL OR LOWER(STR_CODE) LIKE CONCAT('%', LOWER(:p_code), '%'))" &
            " AND (:p_code2 IS NULL OR LOWER(STR_CODE2) LIKE CONCAT('%', LOWER(:p_code2), '%'))"
        ' The customer id goes in as is, while the text filters pass through Blank so that empty
        ' text becomes NULL.
        Dim prms As New Dictionary(Of String, Object) From {{":p_owner_id", p_owner_id}, {":p_name", Blank(p_name)}, {":p_ean13", Blank(p_ena13)}, {":p_customer_id", p_customerId}, {":p_code", Blank(p_code)}, {":p_code2", Blank(p_code2)}}
        ' The total comes from the same WHERE text, so it matches the rows the page query can
        ' return.
        p_count_rows = CLng(QueryTable("SELECT COUNT(*) FROM VMT_STORES_VO1 WHERE " & where, prms).Rows(0)(0))
        ' The default order is STR_NAME when the requested sort is blank or not a plain column
        ' name.
        Return QueryTable("SELECT * FROM VMT_STORES_VO1 WHERE " & where & SortAndPage(p_sort_expression, "STR_NAME", p_skip, p_take), prms)
    End Function

    Public Sub TmtCustomersCategoriesCreate(o As VMT_CUSTOMERS_CATEGORIES_VO1, UName As String) Implements IServiceMaintenance.TmtCustomersCategoriesCreate
        Using Context = NewContext()
            Dim p_MSG As New ObjectParameter("P_MSG", GetType(String))
            ' The procedure writes the row itself, so no SaveChanges follows.
            Context.PK_MNTCE_MAIN_SP_TMT_CUSTOMERS_CAT_CREATE(o.CSTC_CODE, o.CSTC_NAME, o.CSTC_DESCRIPTION, UName, p_MSG)
            ' A message other than empty or "OK" is raised as an ApplicationException carrying
            ' that text.
            CheckMessage(p_MSG)
        End Using
    End Sub

    Public Sub TmtCustomersCategoriesDeleted(CstcId As Integer, UName As String) Implements IServiceMaintenance.TmtCustomersCategoriesDeleted
        Using Context = NewContext()
            Dim p_MSG As New ObjectParameter("P_MSG", GetType(String))
            ' The category is removed through the procedure, and its answer is checked the same
            ' way as for create.
            Context.PK_MNTCE_MAIN_SP_TMT_CUSTOMERS_CAT_DELETED(CstcId, UName, p_MSG)
            CheckMessage(p_MSG)
        End Using
    End Sub

    Public Sub TmtCustomersCategoriesUpdate(entity As VMT_CUSTOMERS_CATEGORIES_VO1, UName As String) Implements IServiceMaintenance.TmtCustomersCategoriesUpdate
        Using Context = NewContext()
            Dim p_MSG As New ObjectParameter("P_MSG", GetType(String))
            ' The id is sent first so the procedure knows which category to change.
            Context.PK_MNTCE_MAIN_SP_TMT_CUSTOMERS_CAT_UPDATE(entity.CSTC_ID, entity.CSTC_CODE, entity.CSTC_NAME, entity.CSTC_DESCRIPTION, UName, p_MSG)
            CheckMessage(p_MSG)
        End Using
    End Sub

    Public Function TmtVehiculeTypesGetCList(OwnerId As Long, DepotId As Long) As List(Of TMT_VEHICLE_TYPES) Implements IServiceMaintenance.TmtVehiculeTypesGetCList
        Using Context = NewContext()
            ' Only live types of that owner and depot, ordered by name.
            Return (From o In Context.TMT_VEHICLE_TYPES Where o.VHT_OWNER_ID = OwnerId AndAlso o.VHT_DEPOT_ID = DepotId AndAlso o.VHT_DELETED = "N" Order By o.VHT_NAME Select o).ToList
        End Using
    End Function

    ''' <summary>
    ''' 0 when the visit may be deleted, 1 once the vehicle has checked in.
    ''' </summary>
    Public Function TmtTrafficControlEnabledToDeleted(CarrierId As Long) As Short Implements IServiceMaintenance.TmtTrafficControlEnabledToDeleted
        Using Context = NewContext()
            ' Find returns Nothing for an unknown id.
            Dim o = Context.TMT_TRAFFIC_CONTROL.Find(CarrierId)
            ' 1S and 0S are Short literals matching the return type; an unknown id gives 0.
            Return If(o IsNot Nothing AndAlso o.TTC_CHECK_IN.HasValue, 1S, 0S)
        End Using
    End Function

    ''' <summary>
    ''' The open visit (not checked out) of the plate, or Nothing.
    ''' </summary>
    Public Function TmtTrafficControlGetByPlateRegistred(Plate As String) As TMT_TRAFFIC_CONTROL Implements IServiceMaintenance.TmtTrafficControlGetByPlateRegistred
        Using Context = NewContext()
            ' A visit stays open while TTC_CHECK_OUT has no value; the plate must match exactly,
            ' and with no ordering any open visit may be the one returned.
            Return (From o In Context.TMT_TRAFFIC_CONTROL Where o.TTC_PLATE = Plate AndAlso o.TTC_DELETED = "N" AndAlso Not o.TTC_CHECK_OUT.HasValue Select o).FirstOrDefault
        End Using
    End Function

    Public Function TmtTrafficControlGetByTruckerRegistred(TruckerId As Long) As TMT_TRAFFIC_CONTROL Implements IServiceMaintenance.TmtTrafficControlGetByTruckerRegistred
        Using Context = NewContext()
            ' Same open-visit test as for the plate, keyed on the trucker.
            Return (From o In Context.TMT_TRAFFIC_CONTROL Where o.TTC_TRUCKER_ID = TruckerId AndAlso o.TTC_DELETED = "N" AndAlso Not o.TTC_CHECK_OUT.HasValue Select o).FirstOrDefault
        End Using
    End Function

    Public Function TmtTrafficControlGetNowDate() As Date Implements IServiceMaintenance.TmtTrafficControlGetNowDate
        Using Context = NewContext()
            ' The date is read through a context by Util.GetCurrentDate, so the caller does not
            ' rely on the client clock.
            Return Util.GetCurrentDate(Context)
        End Using
    End Function

    ''' <summary>
    ''' The check-in may be cancelled while the vehicle has not checked out.
    ''' </summary>
    Public Function TmtTrafficControlEnableToCancelChekIn(TrafficControlId As Long) As Boolean Implements IServiceMaintenance.TmtTrafficControlEnableToCancelChekIn
        Using Context = NewContext()
            Dim o = Context.TMT_TRAFFIC_CONTROL.Find(TrafficControlId)
            ' False for an unknown id, for a visit not checked in, and for one already checked
            ' out.
            Return o IsNot Nothing AndAlso o.TTC_CHECK_IN.HasValue AndAlso Not o.TTC_CHECK_OUT.HasValue
        End Using
    End Function

    Private Function UsersVisible(Context As ContextMaintenance, GrpAdmin As String) As IQueryable(Of TSC_USERS)
        ' Ids of users with a live membership in a live group marked GRP_ADMIN "Y"; kept as a
        ' subquery.
        Dim adminIds = From m In Context.TSC_GROUP_MEMBERS Join g In Context.TSC_GROUPS On m.GRM_GROUP_ID Equals g.GRP_ID
                       Where m.GRM_DELETED = "N" AndAlso g.GRP_DELETED = "N" AndAlso g.GRP_ADMIN = "Y" Select m.GRM_MEMBER_ID
        ' GrpAdmin "Y" shows every live user; any other value, Nothing included, hides members of
        ' admin groups, so a user in an admin group is left out for GrpAdmin "N".
        Return From o In Context.TSC_USERS Where o.USR_DELETED = "N" AndAlso (GrpAdmin = "Y" OrElse Not adminIds.Contains(o.USR_ID)) Select o
    End Function

    Public Function TscUsersFind(GrpAdmin As String, Name As String) As List(Of TSC_USERS) Implements IServiceMaintenance.TscUsersFind
        Using Context = NewContext()
            ' The name filter is a lowercase substring, added on top of the admin rule; "" or
            ' Nothing lists every visible user.
            Return UsersVisible(Context, GrpAdmin).Where(Function(o) String.IsNullOrEmpty(Name) OrElse o.USR_NAME.ToLower.Contains(Name.ToLower)).OrderBy(Function(o) o.USR_NAME).ToList
        End Using
    End Function

    Public Function TscUserGetList(GrpAdmin As String) As List(Of TSC_USERS) Implements IServiceMaintenance.TscUserGetList
        Using Context = NewContext()
            ' Same visibility rule without a name filter, ordered by name.
            Return UsersVisible(Context, GrpAdmin).OrderBy(Function(o) o.USR_NAME).ToList
        End Using
    End Function

    ''' <summary>
    ''' Users that have no task type yet in the owner and depot.
    ''' </summary>
    Public Function TscUsersFindExcept(OwnerId As Long, DepotId As Long, Optional Name As String = Nothing) As List(Of TSC_USERS) Implements IServiceMaintenance.TscUsersFindExcept
        Using Context = NewContext()
            ' Users with any live task-type link in that owner and depot, kept as a subquery.
            Dim withTasks = From t In Context.TMT_TASKTYPES_USERS Where t.TTU_OWNER_ID = OwnerId AndAlso t.TTU_DEPOT_ID = DepotId AndAlso t.TTU_DELETED = "N" Select t.TTU_USER_ID
            ' A user with even one live link there is excluded; the rest are filtered by a
            ' lowercase name substring.
            Return (From o In Context.TSC_USERS Where o.USR_DELETED = "N" AndAlso Not withTasks.Contains(o.USR_ID) AndAlso (String.IsNullOrEmpty(Name) OrElse o.USR_NAME.ToLower.Contains(Name.ToLower)) Order By o.USR_NAME Select o).ToList
        End Using
    End Function

    ''' <summary>
    ''' Users not linked to the printer.
    ''' </summary>
    Public Function TscUsersFindExceptPrinters(PrinterId As Long, Optional Name As String = Nothing) As List(Of TSC_USERS) Implements IServiceMaintenance.TscUsersFindExceptPrinters
        Using Context = NewContext()
            ' Users with a live link to the printer, kept as a subquery.
            Dim linked = From t In Context.TMT_PRINTER_USERS Where t.PRM_PRINTER_ID = PrinterId AndAlso t.PRM_DELETED = "N" Select t.PRM_USER_ID
            ' Live users without such a link, with the same optional name filter.
            Return (From o In Context.TSC_USERS Where o.USR_DELETED = "N" AndAlso Not linked.Contains(o.USR_ID) AndAlso (String.IsNullOrEmpty(Name) OrElse o.USR_NAME.ToLower.Contains(Name.ToLower)) Order By o.USR_NAME Select o).ToList
        End Using
    End Function

    ''' <summary>
    ''' Task types the user does not work yet in the owner and depot.
    ''' </summary>
    Public Function TmtTaskTypesExceptByUserId(OwnerId As Long, DepotId As Long, UserId As Long, Optional Name As String = Nothing) As List(Of TMT_TASK_TYPES) Implements IServiceMaintenance.TmtTaskTypesExceptByUserId
        Using Context = NewContext()
            ' Task types the user already has live in that owner and depot.
            Dim linked = From t In Context.TMT_TASKTYPES_USERS Where t.TTU_OWNER_ID = OwnerId AndAlso t.TTU_DEPOT_ID = DepotId AndAlso t.TTU_USER_ID = UserId AndAlso t.TTU_DELETED = "N" Select t.TTU_TASKTYPE_ID
            ' Live task types outside that set, filtered by a lowercase name substring.
            Return (From o In Context.TMT_TASK_TYPES Where o.TTT_DELETED = "N" AndAlso Not linked.Contains(o.TTT_ID) AndAlso (String.IsNullOrEmpty(Name) OrElse o.TTT_NAME.ToLower.Contains(Name.ToLower)) Order By o.TTT_NAME Select o).ToList
        End Using
    End Function

    ''' <summary>
    ''' Task types not configured yet for the owner and depot (TMT_TASKTYPES_CONFIG).
    ''' </summary>
    Public Function TmtTaskTypesExceptByOwnerAndDepot(OwnerId As Long, DepotId As Long, Optional Name As String = Nothing) As List(Of TMT_TASK_TYPES) Implements IServiceMaintenance.TmtTaskTypesExceptByOwnerAndDepot
        Using Context = NewContext()
            ' Task types already configured live for the owner and depot.
            Dim linked = From t In Context.TMT_TASKTYPES_CONFIG Where t.TTC_OWNER_ID = OwnerId AndAlso t.TTC_DEPOT_ID = DepotId AndAlso t.TTC_DELETED = "N" Select t.TTC_TASKTYPE_ID
            ' Only live task types outside the configured set come back, in name order.
            Return (From o In Context.TMT_TASK_TYPES Where o.TTT_DELETED = "N" AndAlso Not linked.Contains(o.TTT_ID) AndAlso (String.IsNullOrEmpty(Name) OrElse o.TTT_NAME.ToLower.Contains(Name.ToLower)) Order By o.TTT_NAME Select o).ToList
        End Using
    End Function

    Public Sub TmtTaskTypesUsersDeletedByUserId(UserId As Long, OwnerId As Long, DepotId As Long, UName As String) Implements IServiceMaintenance.TmtTaskTypesUsersDeletedByUserId
        Using Context = NewContext()
            Dim dao As New TmtTaskTypesUsersDao(Context)
            ' The ids are read into a list before any Unlink changes the context.
            For Each id In (From t In Context.TMT_TASKTYPES_USERS Where t.TTU_OWNER_ID = OwnerId AndAlso t.TTU_DEPOT_ID = DepotId AndAlso t.TTU_USER_ID = UserId AndAlso t.TTU_DELETED = "N" Select t.TTU_ID).ToList
                dao.Unlink(id, UName)
            Next
            ' One SaveChanges writes every unlink of the user at once.
            Context.SaveChanges()
        End Using
    End Sub

    ''' <summary>
    ''' The owner's strategies in the depot for the task type with that code.
    ''' </summary>
    Public Function TmtStrategiesGetByFilterCombo(OwnerId As Long, DepotId As Long, CodeTaskType As String) As List(Of TMT_STRATEGIES) Implements IServiceMaintenance.TmtStrategiesGetByFilterCombo
        Using Context = NewContext()
            ' The inner join allows filtering on the task type's code; strategies whose task type
            ' row is missing are not returned.
            Return (From s In Context.TMT_STRATEGIES Join t In Context.TMT_TASK_TYPES On s.STR_TASK_TYPE_ID Equals t.TTT_ID
                    Where s.STR_OWNER_ID = OwnerId AndAlso s.STR_DEPOT_ID = DepotId AndAlso t.TTT_CODE = CodeTaskType AndAlso s.STR_DELETED = "N"
                    Order By s.STR_NAME Select s).ToList
        End Using
    End Function

    Public Function TmtStateTypes() As List(Of TMT_STATE_TYPES_VL) Implements IServiceMaintenance.TmtStateTypes
        Using Context = NewContext()
            ' Every state is copied into a new TMT_STATE_TYPES_VL, so callers get their own list
            ' each call.
            Return New TmtStatesDao(Context).GetTlyStateTypes().Select(Function(s) New TMT_STATE_TYPES_VL With {.CODE = s.CODE, .DESCRIPTION = s.DESCRIPTION}).ToList
        End Using
    End Function

    Public Function TlyStateTypes() As List(Of TLY_STATE_TYPES_VL) Implements IServiceMaintenance.TlyStateTypes
        Using Context = NewContext()
            ' The DAO list is returned as it comes, with nothing filtered out.
            Return New TmtStatesDao(Context).GetTlyStateTypes()
        End Using
    End Function

    ''' <summary>
    ''' The states without the empty "select" entry.
    ''' </summary>
    Public Function TlyStateTypes_AC() As List(Of TLY_STATE_TYPES_VL) Implements IServiceMaintenance.TlyStateTypes_AC
        Using Context = NewContext()
            ' Same filter as QueryStatesEnabled: entries with an empty CODE are dropped.
            Return New TmtStatesDao(Context).GetTlyStateTypes().Where(Function(s) s.CODE <> "").ToList
        End Using
    End Function

    ''' <summary>
    ''' The trucker states: the record states and blocked ("B").
    ''' </summary>
    Public Function TmtGetStatesTruckers() As List(Of TMT_STATE_TYPES_VL) Implements IServiceMaintenance.TmtGetStatesTruckers
        ' TmtStateTypes builds a new list on each call, so adding to it changes nothing shared.
        Dim lst = TmtStateTypes()
        ' "B" is appended last, after the record states; its text comes from Util.GetResxMessage.
        lst.Add(New TMT_STATE_TYPES_VL With {.CODE = "B", .DESCRIPTION = Util.GetResxMessage("TmtStateTypesBlValue")})
        Return lst
    End Function

    Public Function TmtGetYesNoList() As List(Of TMT_STATE_TYPES_VL) Implements IServiceMaintenance.TmtGetYesNoList
        ' Two entries, "Y" and "N", with texts from "TmtYesNoYValue" and "TmtYesNoNValue".
        Return CodeList(Of TMT_STATE_TYPES_VL)({"Y", "N"}, "TmtYesNo")
    End Function

    Public Function GetTmtImteListsTypes() As List(Of TMT_ITEMLIST_TYPES_VL) Implements IServiceMaintenance.GetTmtImteListsTypes
        ' The empty-code entry comes first, then "S", "N" and "D".
        Return CodeList(Of TMT_ITEMLIST_TYPES_VL)({"S", "N", "D"}, "TmtItemListsType", True)
    End Function

    Public Function Vo1ItemListValuesGetByItemListId(ItemListId As Long) As List(Of VMT_ITEMLIST_VALUES_VO1) Implements IServiceMaintenance.Vo1ItemListValuesGetByItemListId
        Using Context = NewContext()
            ' The view query has no deleted filter and is ordered by value code.
            Return (From o In Context.VMT_ITEMLIST_VALUES_VO1 Where o.ILV_LIST_ID = ItemListId Order By o.ILV_CODE Select o).ToList
        End Using
    End Function

    ''' <summary>
    ''' A value may be deleted while it is a live value of that list.
    ''' </summary>
    Public Function TmtItemListValuesEnabledToDeleted(ListId As Long, ListValuesId As Long) As Boolean Implements IServiceMaintenance.TmtItemListValuesEnabledToDeleted
        Using Context = NewContext()
            ' True only when the value exists, belongs to that list and is live; a value of
            ' another list gives False.
            Return Context.TMT_ITEMLIST_VALUES.Any(Function(o) o.ILV_ID = ListValuesId AndAlso o.ILV_LIST_ID = ListId AndAlso o.ILV_DELETED = "N")
        End Using
    End Function

    ''' <summary>
    ''' The tables of the database, for the rules editor.
    ''' </summary>
    Public Function TmtTableNamesGetByCList() As List(Of TMT_TABLESNAME_VL) Implements IServiceMaintenance.TmtTableNamesGetByCList
        Using Context = NewContext()
            ' DATABASE() limits the names to the schema of the current connection; SqlQuery fills
            ' TMT_TABLESNAME_VL by matching the column name TABLE_NAME.
            Return Context.Database.SqlQuery(Of TMT_TABLESNAME_VL)("SELECT TABLE_NAME FROM information_schema.TABLES WHERE TABLE_SCHEMA = DATABASE() ORDER BY TABLE_NAME").ToList
        End Using
    End Function

    Public Function TmtTableNamesGetCListColumns(ObjectName As String) As List(Of TMT_COLUMNSNAME_VL) Implements IServiceMaintenance.TmtTableNamesGetCListColumns
        Using Context = NewContext()
            ' The table name is passed as a parameter rather than joined into the text; the
            ' columns come back in their defined order.
            Return Context.Database.SqlQuery(Of TMT_COLUMNSNAME_VL)("SELECT COLUMN_NAME FROM information_schema.COLUMNS WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = :p0 ORDER BY ORDINAL_POSITION", ObjectName).ToList
        End Using
    End Function

    Public Function TlyRackPositionsPiaCList() As List(Of TLY_PIA_VL) Implements IServiceMaintenance.TlyRackPositionsPiaCList
        ' "Y" and "N" after the empty-code entry, with texts from "TlyRackPositionsPiaYValue" and
        ' "TlyRackPositionsPiaNValue".
        Return CodeList(Of TLY_PIA_VL)({"Y", "N"}, "TlyRackPositionsPia", True)
    End Function

    ''' <summary>
    ''' The page sizes offered (50, 100, 200, all).
    ''' </summary>
    Public Function TmtGetResults() As List(Of TMT_GET_RESULTS_VL) Implements IServiceMaintenance.TmtGetResults
        ' The resource set is disposed at End Using, so all four texts are read inside the block.
        Using res As New Resources.ResXResourceSet(My.Resources.langFile)
            ' CODE "0" goes with the all-values text; SortAndPage likewise treats a Take of 0 as
            ' no limit.
            Return New List(Of TMT_GET_RESULTS_VL) From {
                New TMT_GET_RESULTS_VL With {.CODE = "50", .DESCRIPTION = res.GetString("Ddl50ValuesName")},
                New TMT_GET_RESULTS_VL With {.CODE = "100", .DESCRIPTION = res.GetString("Ddl100ValuesName")},
                New TMT_GET_RESULTS_VL With {.CODE = "200", .DESCRIPTION = res.GetString("Ddl200ValuesName")},
                New TMT_GET_RESULTS_VL With {.CODE = "0", .DESCRIPTION = res.GetString("DdlAllValuesName")}}
        End Using
    End Function

    ''' <summary>
    ''' The names of the resources the user's groups are given.
    ''' </summary>
    Public Function TscResourcesByUserList(UName As String) As List(Of String) Implements IServiceMaintenance.TscResourcesByUserList
        Using Context = NewContext()
            ' Four inner joins run from user to membership to granted group to resource. Distinct
            ' keeps a resource given to two of the user's groups from appearing twice.
            Return (From u In Context.TSC_USERS
                    Join m In Context.TSC_GROUP_MEMBERS On m.GRM_MEMBER_ID Equals u.USR_ID
                    Join gr In Context.TSC_GROUP_RESOURCES On gr.GRR_GROUP_ID Equals m.GRM_GROUP_ID
                    Join r In Context.TSC_RESOURCES On r.RSC_ID Equals gr.GRR_RESOURCE_ID
                    Where u.USR_NAME = UName AndAlso u.USR_DELETED = "N" AndAlso m.GRM_DELETED = "N" AndAlso gr.GRR_DELETED = "N" AndAlso r.RSC_DELETED = "N"
                    Select r.RSC_NAME).Distinct.ToList
        End Using
    End Function

    Public Function GetResourceTypesList() As List(Of TSC_RESOURCE_TYPES) Implements IServiceMaintenance.GetResourceTypesList
        Using Context = NewContext()
            ' All resource types come back ordered by name; there is no deleted filter here.
            Return (From o In Context.TSC_RESOURCE_TYPES Order By o.RST_NAME Select o).ToList
        End Using
    End Function

    ''' <summary>
    ''' The quality states, as value and text, after the first "select" entry (TMT_QA_STATES keeps
    ''' them for every owner and depot alike).
    ''' </summary>
    Public Function TmtQualityStatesGetQaState(OwnerId As Long, DepotId As Long) As List(Of DropDownList) Implements IServiceMaintenance.TmtQualityStatesGetQaState
        Using Context = NewContext()
            ' A drop-down source: the placeholder first, then the quality states in name order.
            Dim lst As New List(Of DropDownList)
            ' Element 1 of Util.DropDownListFirstValue is parsed with CLng as the value and
            ' element 0 is shown; CLng throws if element 1 is not numeric.
            lst.Add(New DropDownList With {.Value = CLng(Util.DropDownListFirstValue()(1)), .Display = Util.DropDownListFirstValue()(0)})
            For Each x In (From o In Context.VMT_QUALITY_STATES_VO1 Order By o.QST_NAME Select o.QST_ID, o.QST_NAME).ToList
                ' QST_ID goes through CLng so every value has the same Long type as the
                ' placeholder.
                lst.Add(New DropDownList With {.Value = CLng(x.QST_ID), .Display = x.QST_NAME})
            Next
            Return lst
        End Using
    End Function

    ''' <summary>
    ''' The live case with that code. TMT_CASES keeps no owner or depot, so the code alone decides.
    ''' </summary>
    Public Function TmtCasesGetByCode(OwnerId As Long, DepotId As Long, Code As String) As VMT_CASES_VO1 Implements IServiceMaintenance.TmtCasesGetByCode
        Using Context = NewContext()
            ' The match ignores case by lowercasing both sides; FirstOrDefault gives Nothing when
            ' no case has the code.
            Return (From o In Context.VMT_CASES_VO1 Where o.CSE_CODE.ToLower = Code.ToLower Select o).FirstOrDefault
        End Using
    End Function

    ''' <summary>
    ''' The live dock with that code. TLY_PLATFORMS keeps no dock area, so the code alone decides.
    ''' </summary>
    Public Function TlyPlatformsGetByCodeAndPlatformArea(PlatformAreasId As Long, Code As String) As TLY_PLATFORMS Implements IServiceMaintenance.TlyPlatformsGetByCodeAndPlatformArea
        Using Context = NewContext()
            ' Only live docks, matched on code without regard to case.
            Return (From o In Context.TLY_PLATFORMS Where o.PTF_DELETED = "N" AndAlso o.PTF_CODE.ToLower = Code.ToLower Select o).FirstOrDefault
        End Using
    End Function

    ''' <summary>
    ''' The live traffic area with that code. TLY_TRAFFIC_AREAS keeps the depot, not the section, so
    ''' the code alone decides.
    ''' </summary>
    Public Function TlyTrafficAreasGetByCode(SectionId As Long, Code As String) As TLY_TRAFFIC_AREAS Implements IServiceMaintenance.TlyTrafficAreasGetByCode
        Using Context = NewContext()
            ' Only live traffic areas, matched on code without regard to case; Nothing when none
            ' fits.
            Return (From o In Context.TLY_TRAFFIC_AREAS Where o.TRA_DELETED = "N" AndAlso o.TRA_CODE.ToLower = Code.ToLower Select o).FirstOrDefault
        End Using
    End Function

    #Region "Helpers"
    ''' <summary>
    ''' A CODE/DESCRIPTION list whose texts are the language keys Prefix, code, "Value"; WithFirst
    ''' puts the empty "select" entry first.
    ''' </summary>
    Private Function CodeList(Of T As New)(Codes As String(), Prefix As String, Optional WithFirst As Boolean = False) As List(Of T)
        Dim lst As New List(Of T)
        ' T must have public CODE and DESCRIPTION properties; without them the lookup gives
        ' Nothing and SetValue throws.
        Dim pc = GetType(T).GetProperty("CODE"), pd = GetType(T).GetProperty("DESCRIPTION")
        Using res As New Resources.ResXResourceSet(My.Resources.langFile)
            ' With WithFirst the placeholder goes in before any code, so it is always first.
            If WithFirst Then
                Dim f As New T
                ' The placeholder has an empty CODE and the text of "DdlFirstValueName".
                pc.SetValue(f, "") : pd.SetValue(f, res.GetString("DdlFirstValueName"))
                lst.Add(f)
            End If
            For Each c In Codes
                Dim o As New T
                ' The key is Prefix & code & "Value"; for Prefix "TlyLaneTypes" and code "R" it is
                ' "TlyLaneTypesRValue", and a missing key leaves DESCRIPTION Nothing.
                pc.SetValue(o, c) : pd.SetValue(o, res.GetString(Prefix & c & "Value"))
                lst.Add(o)
            Next
        End Using
        ' Entries keep the order of Codes, after the optional placeholder.
        Return lst
    End Function

    ''' <summary>
    ''' An empty filter text as NULL, which the queries read as "no filter".
    ''' </summary>
    Private Function Blank(Value As String) As Object
        ' CObj gives both branches of If the type Object; DBNull rather than Nothing makes the
        ' provider send SQL NULL, so "" turns ":p_name IS NULL" true and the filter off.
        Return If(String.IsNullOrEmpty(Value), CObj(DBNull.Value), Value)
    End Function

    Private Function IdList(Keys As String) As List(Of Long)
        ' Nothing is read as "" and gives an empty list; "5, 7;;9" gives {5, 7, 9}. A blank entry
        ' such as " " survives the split, trims to "" and makes CLng throw, as does any
        ' non-numeric entry.
        Return If(Keys, "").Split(New Char() {","c, ";"c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(k) CLng(k.Trim)).ToList
    End Function

    ''' <summary>
    ''' A procedure's P_MSG other than empty or "OK" is its refusal, raised as an error.
    ''' </summary>
    Private Sub CheckMessage(p_MSG As ObjectParameter)
        ' Nothing and DBNull both count as "", so a procedure that sets no message raises nothing.
        Dim msg = If(p_MSG.Value Is Nothing OrElse IsDBNull(p_MSG.Value), "", CStr(p_MSG.Value))
        ' "OK" passes; any other text, such as a refusal, is thrown with that text as the
        ' exception message.
        If msg <> "" AndAlso msg <> "OK" Then Throw New ApplicationException(msg)
    End Sub

    ''' <summary>
    ''' " ORDER BY ... LIMIT ..." for a page: Sort is a column name and an optional direction
    ''' (checked, as it is joined into the text); Take 0 means every row.
    ''' </summary>
    Private Function SortAndPage(Sort As String, DefaultColumn As String, Skip As Long, Take As Long) As String
        ' A blank Sort falls back to the default column; anything else is trimmed first.
        Dim s = If(String.IsNullOrWhiteSpace(Sort), DefaultColumn, Sort.Trim)
        ' One identifier, optionally followed by one space and a direction, passes; "CST_CODE
        ' desc" is kept, while commas, dots, quotes or a second space send it back to the default
        ' column.
        If Not Text.RegularExpressions.Regex.IsMatch(s, "^[A-Za-z_][A-Za-z0-9_]*( (ASC|DESC|Asc|Desc|asc|desc))?$") Then s = DefaultColumn
        Dim r = " ORDER BY " & s
        ' Take 50 and Skip 100 give " ORDER BY CST_NAME LIMIT 50 OFFSET 100"; Take 0 or less adds
        ' no limit, and Skip is then ignored.
        If Take > 0 Then r &= " LIMIT " & Take & " OFFSET " & Skip
        Return r
    End Function

    ''' <summary>
    ''' Runs a query with named parameters on a context's connection and returns its rows.
    ''' </summary>
    Private Function QueryTable(Sql As String, Prms As Dictionary(Of String, Object)) As DataTable
        Using Context = NewContext()
            ' The context's own connection is used, so the query reaches the same database as the
            ' entity queries.
            Dim cn = Context.Database.Connection
            ' The connection is opened by hand because the command runs outside Entity Framework.
            cn.Open()
            Using cmd = cn.CreateCommand()
                ' Named binding is needed because the WHERE text uses each name twice and in any
                ' order; the cast throws InvalidCastException if the command is not an
                ' OracleCommand.
                CType(cmd, Oracle.DataAccess.Client.OracleCommand).BindByName = True
                cmd.CommandText = Sql
                For Each kv In Prms
                    Dim p = cmd.CreateParameter()
                    ' The dictionary keys carry the leading colon used in the SQL text, and the
                    ' parameter name is set without it.
                    p.ParameterName = kv.Key.TrimStart(":"c)
                    ' DBNull values from Blank bind as NULL, which the IS NULL tests read as no
                    ' filter.
                    p.Value = kv.Value
                    cmd.Parameters.Add(p)
                Next
                Dim dt As New DataTable
                Using rd = cmd.ExecuteReader()
                    ' Load reads every row and builds the columns from the result set before the
                    ' reader is closed.
                    dt.Load(rd)
                End Using
                ' The DataTable holds its own copy of the rows, so it can be returned after the
                ' command and the context are disposed.
                Return dt
            End Using
        End Using
    End Function
#End Region

End Class
