''' <summary>
''' The maintenance service: each call opens its own ContextMaintenance, works through it and
''' saves; the lists and filters follow the DAOs' rules (soft-deleted rows left out, a 0 id or an
''' empty text leaves its filter off).
''' </summary>
Partial Public Class ServiceMaintenance
    Implements IServiceMaintenance

    ''' <summary>
    ''' Builds a drop-down list of countries: the entry from Util.DropDownListFirstValue comes
    ''' first, then every non-deleted country ordered by name. State works as an exclusion, not a
    ''' match. When it has text, countries whose COU_STATE equals it are left out. Nothing or an
    ''' empty string keeps every state.
    ''' </summary>
    Public Function TmtCountriesGetCList(Optional State As String = Nothing) As List(Of TMT_COUNTRIES_VL) Implements IServiceMaintenance.TmtCountriesGetCList
        Using Context = NewContext()
            Dim lst As New List(Of TMT_COUNTRIES_VL)
            ' The first entry's id is element 1 of the array from Util.DropDownListFirstValue,
            ' passed through CLng, so that element must be numeric text or CLng throws. Element 0
            ' becomes the name. The helper is called once for each of the two fields.
            lst.Add(New TMT_COUNTRIES_VL With {.COU_ID = CLng(Util.DropDownListFirstValue()(1)), .COU_NAME = Util.DropDownListFirstValue()(0)})
            ' Only COU_ID and COU_NAME are selected, so two columns come back instead of whole
            ' entities. Example: with State "X" and countries A (state "X") and B (state "Z"), the
            ' result is the first entry followed by B only.
            Dim query = From o In Context.TMT_COUNTRIES
                        Where o.COU_DELETED = "N" AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.COU_STATE <> State)
                        Order By o.COU_NAME
                        Select o.COU_ID, o.COU_NAME
            ' The query runs here, while Context is still open; enumerating after End Using would
            ' hit a disposed context. Each row is copied into a TMT_COUNTRIES_VL, so nothing
            ' tracked by the context is returned.
            For Each x In query
                lst.Add(New TMT_COUNTRIES_VL With {.COU_ID = x.COU_ID, .COU_NAME = x.COU_NAME})
            Next
            Return lst
        End Using
    End Function

    ''' <summary>
    ''' Paged country search on the TMT_COUNTRIES table itself, with its own COU_DELETED = "N" test.
    ''' Name is a case-insensitive substring test on COU_NAME and State an exact match.
    ''' TmtCountriesGetByFilterCount repeats these conditions, so a grid can pair one page with the
    ''' total.
    ''' </summary>
    Public Function TmtCountriesGetByFilter(Name As String, State As String, Skip As Long, Take As Long, SortExpression As String) As List(Of TMT_COUNTRIES) Implements IServiceMaintenance.TmtCountriesGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.TMT_COUNTRIES
                        Where o.COU_DELETED = "N" AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.COU_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.COU_STATE = State)
                        Order By o.COU_CODE
                        Select o
            ' When SortExpression has text, the query goes through Util.OrderBy and the result
            ' replaces it. The COU_CODE order written above is therefore in force only when no
            ' sort expression is given.
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            ' Skip and Take both zero means no paging, and the whole filtered list is returned.
            ' ToList runs the query before the Using block disposes the context.
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            ' Paging comes after sorting. Example: Skip 20, Take 10 returns rows 21 to 30 of the
            ' ordered result. Skip 5 with Take 0 also reaches this line, and Take(0) then yields
            ' an empty list.
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts the rows that match exactly the conditions of TmtCountriesGetByFilter. Change both
    ''' together, or the total shown for paging stops agreeing with the pages. The Order By does not
    ''' change the count.
    ''' </summary>
    Public Function TmtCountriesGetByFilterCount(Name As String, State As String) As Long Implements IServiceMaintenance.TmtCountriesGetByFilterCount
        Using Context = NewContext()
            Dim query = From o In Context.TMT_COUNTRIES
                        Where o.COU_DELETED = "N" AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.COU_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.COU_STATE = State)
                        Order By o.COU_CODE
                        Select o
            ' LongCount runs as a count in the database, so no rows are loaded. It returns a Long,
            ' the same type as Skip and Take.
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Primary-key lookup through DbSet.Find, with no deleted-flag test. A soft-deleted country is
    ''' still returned, and Nothing comes back when no row has the id.
    ''' </summary>
    Public Function TmtCountriesGetById(CountryId As Long) As TMT_COUNTRIES Implements IServiceMaintenance.TmtCountriesGetById
        Using Context = NewContext()
            Return Context.TMT_COUNTRIES.Find(CountryId)
        End Using
    End Function

    ''' <summary>
    ''' Finds a non-deleted country whose code equals Code when both sides are lowered. Example:
    ''' "ab" matches a stored "AB" but not "ABC". Returns the first such row or Nothing, which suits
    ''' a duplicate check before create or update.
    ''' </summary>
    Public Function TmtCountriesGetByCode(Code As String) As TMT_COUNTRIES Implements IServiceMaintenance.TmtCountriesGetByCode
        Using Context = NewContext()
            Dim query = From o In Context.TMT_COUNTRIES Where o.COU_DELETED = "N" AndAlso o.COU_CODE.ToLower = Code.ToLower Select o
            Return query.FirstOrDefault
        End Using
    End Function

    ''' <summary>
    ''' Inserts a country. The id comes from the TMT_COUNTRIES_SEQ sequence through
    ''' Util.GetSequence, so any id the caller set is overwritten. COU_DELETED is forced to "N" so
    ''' the row appears in the lists. The instance passed in is returned, now holding its new id.
    ''' </summary>
    Public Function TmtCountriesCreate(o As TMT_COUNTRIES, UName As String) As TMT_COUNTRIES Implements IServiceMaintenance.TmtCountriesCreate
        Using Context = NewContext()
            o.COU_ID = Util.GetSequence("TMT_COUNTRIES_SEQ", Context)
            Dim Now As Date = Util.GetCurrentDate(Context)
            o.COU_DELETED = "N"
            Context.TMT_COUNTRIES.Add(o)
            Context.SaveChanges()
            Return o
        End Using
    End Function

    ''' <summary>
    ''' Loads the stored row by o.COU_ID and copies only code, name and state onto it. Every other
    ''' column, the deleted flag included, keeps its stored value. If no row has that id, Find
    ''' returns Nothing and the first assignment throws a NullReferenceException.
    ''' </summary>
    Public Function TmtCountriesUpdate(o As TMT_COUNTRIES, UName As String) As TMT_COUNTRIES Implements IServiceMaintenance.TmtCountriesUpdate
        Using Context = NewContext()
            Dim Current As TMT_COUNTRIES = Context.TMT_COUNTRIES.Find(o.COU_ID)
            Current.COU_CODE = o.COU_CODE
            Current.COU_NAME = o.COU_NAME
            Current.COU_STATE = o.COU_STATE
            ' Current was loaded by this context and is tracked by it, so SaveChanges writes the
            ' assignments without any Attach. The tracked instance is returned.
            Context.SaveChanges()
            Return Current
        End Using
    End Function

    ''' <summary>
    ''' Soft delete: COU_DELETED becomes "Y" and the row stays, so code lookups and lists that test
    ''' for "N" stop showing it while Find by id still returns it. Nothing is checked here;
    ''' TmtCountriesEnabledToDeleted is the separate check.
    ''' </summary>
    Public Sub TmtCountriesDelete(Id As Long, UName As String) Implements IServiceMaintenance.TmtCountriesDelete
        Using Context = NewContext()
            Dim Current As TMT_COUNTRIES = Context.TMT_COUNTRIES.Find(Id)
            Current.COU_DELETED = "Y"
            Context.SaveChanges()
        End Using
    End Sub

    ''' <summary>
    ''' Returns False when any non-deleted department still points at the country through
    ''' DEP_COUNTRY_ID, and True otherwise. Any becomes an existence query, so no department rows
    ''' are loaded.
    ''' </summary>
    Public Function TmtCountriesEnabledToDeleted(CountryId As Long) As Boolean Implements IServiceMaintenance.TmtCountriesEnabledToDeleted
        Using Context = NewContext()
            If Context.TMT_DEPARTMENTS.Any(Function(o) o.DEP_COUNTRY_ID = CountryId AndAlso o.DEP_DELETED = "N") Then Return False
            Return True
        End Using
    End Function

    ''' <summary>
    ''' Paged department search over the VMT_DEPARTMENTS_VO1 view. An omitted Optional Long arrives
    ''' as 0, which disables the country condition. No deleted-flag test is written here, so the
    ''' view's rows are filtered as they are. Default order is DEP_CODE unless SortExpression is
    ''' given.
    ''' </summary>
    Public Function TmtDepartmentsGetByFilter(Optional CountryId As Long = Nothing, Optional Name As String = Nothing, Optional State As String = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VMT_DEPARTMENTS_VO1) Implements IServiceMaintenance.TmtDepartmentsGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_DEPARTMENTS_VO1
                        Where (CountryId = 0 OrElse o.DEP_COUNTRY_ID = CountryId) AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.DEP_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.DEP_STATE = State)
                        Order By o.DEP_CODE
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            ' With the defaults, Skip and Take are both 0, so leaving out the paging arguments
            ' returns every matching department.
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Count companion of TmtDepartmentsGetByFilter, with the same three conditions on the same
    ''' view, so totals and pages agree.
    ''' </summary>
    Public Function TmtDepartmentsGetByFilterCount(Optional CountryId As Long = Nothing, Optional Name As String = Nothing, Optional State As String = Nothing) As Long Implements IServiceMaintenance.TmtDepartmentsGetByFilterCount
        Using Context = NewContext()
            Dim query = From o In Context.VMT_DEPARTMENTS_VO1
                        Where (CountryId = 0 OrElse o.DEP_COUNTRY_ID = CountryId) AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.DEP_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.DEP_STATE = State)
                        Order By o.DEP_CODE
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Find by primary key. It returns soft-deleted departments as well, and Nothing when the id
    ''' does not exist.
    ''' </summary>
    Public Function TmtDepartmentsGetById(DepartmentId As Long) As TMT_DEPARTMENTS Implements IServiceMaintenance.TmtDepartmentsGetById
        Using Context = NewContext()
            Return Context.TMT_DEPARTMENTS.Find(DepartmentId)
        End Using
    End Function

    ''' <summary>
    ''' Looks for a non-deleted department with this code inside one country, comparing lowered
    ''' text. The same code under two different countries is not a match here, so codes only need to
    ''' be unique within a country.
    ''' </summary>
    Public Function TmtDepartmentsGetByCodeAndCountry(CountryId As Long, Code As String) As TMT_DEPARTMENTS Implements IServiceMaintenance.TmtDepartmentsGetByCodeAndCountry
        Using Context = NewContext()
            Dim query = From o In Context.TMT_DEPARTMENTS Where o.DEP_DELETED = "N" AndAlso o.DEP_COUNTRY_ID = CountryId AndAlso o.DEP_CODE.ToLower = Code.ToLower Select o
            Return query.FirstOrDefault
        End Using
    End Function

    ''' <summary>
    ''' Inserts a department with its id taken from TMT_DEPARTMENTS_SEQ and DEP_DELETED set to "N".
    ''' The other values are written as the caller supplied them. The same instance is returned with
    ''' its id filled in.
    ''' </summary>
    Public Function TmtDepartmentsCreate(o As TMT_DEPARTMENTS, UName As String) As TMT_DEPARTMENTS Implements IServiceMaintenance.TmtDepartmentsCreate
        Using Context = NewContext()
            o.DEP_ID = Util.GetSequence("TMT_DEPARTMENTS_SEQ", Context)
            Dim Now As Date = Util.GetCurrentDate(Context)
            o.DEP_DELETED = "N"
            Context.TMT_DEPARTMENTS.Add(o)
            Context.SaveChanges()
            Return o
        End Using
    End Function

    ''' <summary>
    ''' Copies code, name, abbreviation, country and state onto the stored department, so moving a
    ''' department to another country is done here through DEP_COUNTRY_ID. An unknown DEP_ID makes
    ''' Find return Nothing and the first assignment throw.
    ''' </summary>
    Public Function TmtDepartmentsUpdate(o As TMT_DEPARTMENTS, UName As String) As TMT_DEPARTMENTS Implements IServiceMaintenance.TmtDepartmentsUpdate
        Using Context = NewContext()
            Dim Current As TMT_DEPARTMENTS = Context.TMT_DEPARTMENTS.Find(o.DEP_ID)
            Current.DEP_CODE = o.DEP_CODE
            Current.DEP_NAME = o.DEP_NAME
            Current.DEP_ABBR = o.DEP_ABBR
            Current.DEP_COUNTRY_ID = o.DEP_COUNTRY_ID
            Current.DEP_STATE = o.DEP_STATE
            Context.SaveChanges()
            Return Current
        End Using
    End Function

    ''' <summary>
    ''' Marks the department deleted with DEP_DELETED = "Y". The row and its references stay, and no
    ''' other column changes.
    ''' </summary>
    Public Sub TmtDepartmentsDelete(Id As Long, UName As String) Implements IServiceMaintenance.TmtDepartmentsDelete
        Using Context = NewContext()
            Dim Current As TMT_DEPARTMENTS = Context.TMT_DEPARTMENTS.Find(Id)
            Current.DEP_DELETED = "Y"
            Context.SaveChanges()
        End Using
    End Sub

    ''' <summary>
    ''' Returns True whatever id is passed. The context is opened, but no query runs and the
    ''' parameter is never read.
    ''' </summary>
    Public Function TmtDepartmentsEnabledToDeleted(CountryId As Long) As Boolean Implements IServiceMaintenance.TmtDepartmentsEnabledToDeleted
        Using Context = NewContext()
            Return True
        End Using
    End Function

    ''' <summary>
    ''' City drop-down: the Util.DropDownListFirstValue entry, then non-deleted cities, limited to
    ''' one department when DepartmentId is not 0, ordered by name. State defaults to "I", so a call
    ''' without it leaves out cities whose CIT_STATE is "I". Pass Nothing or an empty string to keep
    ''' every state.
    ''' </summary>
    Public Function TmtCitiesGetCList(Optional DepartmentId As Long = Nothing, Optional State As String = "I") As List(Of TMT_CITIES_VL) Implements IServiceMaintenance.TmtCitiesGetCList
        Using Context = NewContext()
            Dim lst As New List(Of TMT_CITIES_VL)
            lst.Add(New TMT_CITIES_VL With {.CIT_ID = CLng(Util.DropDownListFirstValue()(1)), .CIT_NAME = Util.DropDownListFirstValue()(0)})
            ' Example: TmtCitiesGetCList(5) lists the cities with CIT_DEP_ID 5 whose state is not
            ' "I". TmtCitiesGetCList(0, Nothing) lists every non-deleted city.
            Dim query = From o In Context.TMT_CITIES
                        Where o.CIT_DELETED = "N" AndAlso
                              (DepartmentId = 0 OrElse o.CIT_DEP_ID = DepartmentId) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.CIT_STATE <> State)
                        Order By o.CIT_NAME
                        Select o.CIT_ID, o.CIT_NAME
            ' Enumerating inside the Using block runs the query on the open context. Each
            ' anonymous row becomes a TMT_CITIES_VL with the same id and name.
            For Each x In query
                lst.Add(New TMT_CITIES_VL With {.CIT_ID = x.CIT_ID, .CIT_NAME = x.CIT_NAME})
            Next
            Return lst
        End Using
    End Function

    ''' <summary>
    ''' Paged city search over VMT_CITIES_VO1. It filters by country through the view's COU_ID, by
    ''' department, by name substring, by exact state and by code substring. Code uses Contains, so
    ''' "10" matches both "A101" and "X10", unlike the exact comparison in TmtCitiesGetByCode.
    ''' </summary>
    Public Function TmtCitiesGetByFilter(Optional CountryId As Long = Nothing, Optional DepartmentId As Long = Nothing, Optional Name As String = Nothing, Optional State As String = Nothing, Optional Code As String = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VMT_CITIES_VO1) Implements IServiceMaintenance.TmtCitiesGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_CITIES_VO1
                        Where (CountryId = 0 OrElse o.COU_ID = CountryId) AndAlso
                              (DepartmentId = 0 OrElse o.CIT_DEP_ID = DepartmentId) AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.CIT_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.CIT_STATE = State) AndAlso
                              (String.IsNullOrEmpty(Code) OrElse o.CIT_CODE.ToLower.Contains(Code.ToLower))
                        Order By o.CIT_CODE
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same five conditions as TmtCitiesGetByFilter, so it must change along with
    ''' that method.
    ''' </summary>
    Public Function TmtCitiesGetByFilterCount(Optional CountryId As Long = Nothing, Optional DepartmentId As Long = Nothing, Optional Name As String = Nothing, Optional State As String = Nothing, Optional Code As String = Nothing) As Long Implements IServiceMaintenance.TmtCitiesGetByFilterCount
        Using Context = NewContext()
            Dim query = From o In Context.VMT_CITIES_VO1
                        Where (CountryId = 0 OrElse o.COU_ID = CountryId) AndAlso
                              (DepartmentId = 0 OrElse o.CIT_DEP_ID = DepartmentId) AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.CIT_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.CIT_STATE = State) AndAlso
                              (String.IsNullOrEmpty(Code) OrElse o.CIT_CODE.ToLower.Contains(Code.ToLower))
                        Order By o.CIT_CODE
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Exact, case-insensitive code match among non-deleted cities of every department. Returns the
    ''' first hit or Nothing. TmtCitiesGetByCodeAndDepartment is the variant scoped to one
    ''' department.
    ''' </summary>
    Public Function TmtCitiesGetByCode(Code As String) As TMT_CITIES Implements IServiceMaintenance.TmtCitiesGetByCode
        Using Context = NewContext()
            Dim query = From o In Context.TMT_CITIES Where o.CIT_DELETED = "N" AndAlso o.CIT_CODE.ToLower = Code.ToLower Select o
            Return query.FirstOrDefault
        End Using
    End Function

    ''' <summary>
    ''' Find by primary key on TMT_CITIES. Soft-deleted rows are included, and Nothing is returned
    ''' for an unknown id.
    ''' </summary>
    Public Function TmtCitiesGetById(CityId As Long) As TMT_CITIES Implements IServiceMaintenance.TmtCitiesGetById
        Using Context = NewContext()
            Return Context.TMT_CITIES.Find(CityId)
        End Using
    End Function

    ''' <summary>
    ''' Exact, case-insensitive code match restricted to non-deleted cities of one department.
    ''' Returns the first row or Nothing, so it only shows whether the code is taken in that
    ''' department.
    ''' </summary>
    Public Function TmtCitiesGetByCodeAndDepartment(DepartmentId As Long, Code As String) As TMT_CITIES Implements IServiceMaintenance.TmtCitiesGetByCodeAndDepartment
        Using Context = NewContext()
            Dim query = From o In Context.TMT_CITIES Where o.CIT_DELETED = "N" AndAlso o.CIT_DEP_ID = DepartmentId AndAlso o.CIT_CODE.ToLower = Code.ToLower Select o
            Return query.FirstOrDefault
        End Using
    End Function

    ''' <summary>
    ''' Inserts a city and fills the audit columns itself. The id comes from TMT_CITIES_SEQ;
    ''' CREATED_BY and MODIFIED_BY get UName; CREATED_ON and MODIFIED_ON share one date; the version
    ''' starts at 1 and the deleted flag at "N". Values the caller put in those columns are
    ''' overwritten.
    ''' </summary>
    Public Function TmtCitiesCreate(o As TMT_CITIES, UName As String) As TMT_CITIES Implements IServiceMaintenance.TmtCitiesCreate
        Using Context = NewContext()
            o.CIT_ID = Util.GetSequence("TMT_CITIES_SEQ", Context)
            ' The date is read once from Util.GetCurrentDate(Context) into the local Now, so a new
            ' row gets identical created and modified times. This local hides Visual Basic's own
            ' Now inside the method.
            Dim Now As Date = Util.GetCurrentDate(Context)
            o.CIT_CREATED_BY = UName
            o.CIT_CREATED_ON = Now
            o.CIT_MODIFIED_BY = UName
            o.CIT_MODIFIED_ON = Now
            o.CIT_VERSION = 1
            o.CIT_DELETED = "N"
            Context.TMT_CITIES.Add(o)
            Context.SaveChanges()
            Return o
        End Using
    End Function

    ''' <summary>
    ''' Copies code, name, department, state and zip code, then stamps MODIFIED_BY and MODIFIED_ON.
    ''' CREATED columns and CIT_DELETED stay as stored. An unknown CIT_ID makes Find return Nothing
    ''' and the first assignment throw.
    ''' </summary>
    Public Function TmtCitiesUpdate(o As TMT_CITIES, UName As String) As TMT_CITIES Implements IServiceMaintenance.TmtCitiesUpdate
        Using Context = NewContext()
            Dim Current As TMT_CITIES = Context.TMT_CITIES.Find(o.CIT_ID)
            Current.CIT_CODE = o.CIT_CODE
            Current.CIT_NAME = o.CIT_NAME
            Current.CIT_DEP_ID = o.CIT_DEP_ID
            Current.CIT_STATE = o.CIT_STATE
            Current.CIT_ZIP_CODE = o.CIT_ZIP_CODE
            Current.CIT_MODIFIED_BY = UName
            Current.CIT_MODIFIED_ON = Util.GetCurrentDate(Context)
            ' The version grows by one on every update and on soft delete. Example: a city created
            ' at version 1, edited twice and then deleted ends at version 4.
            Current.CIT_VERSION += 1
            Context.SaveChanges()
            Return Current
        End Using
    End Function

    ''' <summary>
    ''' Soft delete that also stamps MODIFIED_BY, MODIFIED_ON and the version, unlike
    ''' TmtCountriesDelete, which only flips the flag.
    ''' </summary>
    Public Sub TmtCitiesDelete(Id As Long, UName As String) Implements IServiceMaintenance.TmtCitiesDelete
        Using Context = NewContext()
            Dim Current As TMT_CITIES = Context.TMT_CITIES.Find(Id)
            Current.CIT_DELETED = "Y"
            Current.CIT_MODIFIED_BY = UName
            Current.CIT_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.CIT_VERSION += 1
            Context.SaveChanges()
        End Using
    End Sub

    ''' <summary>
    ''' The parameter, named DeparmentId, is compared with the city columns of stores, customers,
    ''' truckers and providers. Only non-deleted rows count. The checks run in that order, and the
    ''' first table with a reference returns False without querying the rest.
    ''' </summary>
    Public Function TmtCitiesEnabledToDeleted(DeparmentId As Long) As Boolean Implements IServiceMaintenance.TmtCitiesEnabledToDeleted
        Using Context = NewContext()
            If Context.TMT_STORES.Any(Function(o) o.STR_CITY_ID = DeparmentId AndAlso o.STR_DELETED = "N") Then Return False
            If Context.TMT_CUSTOMERS.Any(Function(o) o.CST_CITY_ID = DeparmentId AndAlso o.CST_DELETED = "N") Then Return False
            If Context.TMT_TRUCKERS.Any(Function(o) o.TRK_CITY_ID = DeparmentId AndAlso o.TRK_DELETED = "N") Then Return False
            If Context.TMT_PROVIDERS.Any(Function(o) o.PRV_CITY_ID = DeparmentId AndAlso o.PRV_DELETED = "N") Then Return False
            Return True
        End Using
    End Function

    ''' <summary>
    ''' Find on the VMT_CITIES_VO1 view by its key, giving the view's row for one city id. Nothing
    ''' is returned when the key is absent.
    ''' </summary>
    Public Function VmtCitiesGetById(CityId As Long) As VMT_CITIES_VO1 Implements IServiceMaintenance.VmtCitiesGetById
        Using Context = NewContext()
            Return Context.VMT_CITIES_VO1.Find(CityId)
        End Using
    End Function

    ''' <summary>
    ''' Plant drop-down: non-deleted plants, limited to one city when CityId is not 0, ordered by
    ''' name. State excludes plants whose PLT_STATE equals it; Nothing or empty keeps every state.
    ''' </summary>
    Public Function TmtPlantsGetByCList(Optional CityId As Long = Nothing, Optional State As String = Nothing) As List(Of TMT_PLANTS_VL) Implements IServiceMaintenance.TmtPlantsGetByCList
        Using Context = NewContext()
            Dim lst As New List(Of TMT_PLANTS_VL)
            lst.Add(New TMT_PLANTS_VL With {.PLT_ID = CLng(Util.DropDownListFirstValue()(1)), .PLT_NAME = Util.DropDownListFirstValue()(0)})
            Dim query = From o In Context.TMT_PLANTS
                        Where o.PLT_DELETED = "N" AndAlso
                              (CityId = 0 OrElse o.PLT_CITY_ID = CityId) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.PLT_STATE <> State)
                        Order By o.PLT_NAME
                        Select o.PLT_ID, o.PLT_NAME
            For Each x In query
                lst.Add(New TMT_PLANTS_VL With {.PLT_ID = x.PLT_ID, .PLT_NAME = x.PLT_NAME})
            Next
            Return lst
        End Using
    End Function

    ''' <summary>
    ''' Paged plant search over VMT_PLANTS_VO1, with its own PLT_DELETED = "N" test. Country,
    ''' department and city ids narrow the rows when non-zero. Name and contact are substring tests,
    ''' and state is exact. Default order is PLT_CODE.
    ''' </summary>
    Public Function TmtPlantsGetByFilter(Optional CountryId As Long = Nothing, Optional DepartmentId As Long = Nothing, Optional CityId As Long = Nothing, Optional Name As String = Nothing, Optional Contact As String = Nothing, Optional State As String = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VMT_PLANTS_VO1) Implements IServiceMaintenance.TmtPlantsGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_PLANTS_VO1
                        Where o.PLT_DELETED = "N" AndAlso
                              (CountryId = 0 OrElse o.COU_ID = CountryId) AndAlso
                              (DepartmentId = 0 OrElse o.DEP_ID = DepartmentId) AndAlso
                              (CityId = 0 OrElse o.PLT_CITY_ID = CityId) AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.PLT_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Contact) OrElse o.PLT_CONTACT.ToLower.Contains(Contact.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.PLT_STATE = State)
                        Order By o.PLT_CODE
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same seven conditions as TmtPlantsGetByFilter, the deleted test included, so
    ''' totals agree with pages.
    ''' </summary>
    Public Function TmtPlantsGetByFilterCount(Optional CountryId As Long = Nothing, Optional DepartmentId As Long = Nothing, Optional CityId As Long = Nothing, Optional Name As String = Nothing, Optional Contact As String = Nothing, Optional State As String = Nothing) As Long Implements IServiceMaintenance.TmtPlantsGetByFilterCount
        Using Context = NewContext()
            Dim query = From o In Context.VMT_PLANTS_VO1
                        Where o.PLT_DELETED = "N" AndAlso
                              (CountryId = 0 OrElse o.COU_ID = CountryId) AndAlso
                              (DepartmentId = 0 OrElse o.DEP_ID = DepartmentId) AndAlso
                              (CityId = 0 OrElse o.PLT_CITY_ID = CityId) AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.PLT_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Contact) OrElse o.PLT_CONTACT.ToLower.Contains(Contact.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.PLT_STATE = State)
                        Order By o.PLT_CODE
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Find by primary key. Soft-deleted plants are returned too, and Nothing when the id is
    ''' unknown.
    ''' </summary>
    Public Function TmtPlantsGetById(PlantId As Long) As TMT_PLANTS Implements IServiceMaintenance.TmtPlantsGetById
        Using Context = NewContext()
            Return Context.TMT_PLANTS.Find(PlantId)
        End Using
    End Function

    ''' <summary>
    ''' Inserts a plant. Its id comes from TMT_PLANTS_SEQ, and the creator and modifier are both
    ''' UName with one date read once from the database helper. The version starts at 1 and the
    ''' deleted flag at "N".
    ''' </summary>
    Public Function TmtPlantsCreate(o As TMT_PLANTS, UName As String) As TMT_PLANTS Implements IServiceMaintenance.TmtPlantsCreate
        Using Context = NewContext()
            o.PLT_ID = Util.GetSequence("TMT_PLANTS_SEQ", Context)
            Dim Now As Date = Util.GetCurrentDate(Context)
            o.PLT_CREATED_BY = UName
            o.PLT_CREATED_ON = Now
            o.PLT_MODIFIED_BY = UName
            o.PLT_MODIFIED_ON = Now
            o.PLT_VERSION = 1
            o.PLT_DELETED = "N"
            Context.TMT_PLANTS.Add(o)
            Context.SaveChanges()
            Return o
        End Using
    End Function

    ''' <summary>
    ''' Copies code, name, contact, city, address, both phones, email and state onto the stored
    ''' plant. It then stamps the modifier and date and adds one to PLT_VERSION. The created columns
    ''' and PLT_DELETED are untouched.
    ''' </summary>
    Public Function TmtPlantsUpdate(o As TMT_PLANTS, UName As String) As TMT_PLANTS Implements IServiceMaintenance.TmtPlantsUpdate
        Using Context = NewContext()
            Dim Current As TMT_PLANTS = Context.TMT_PLANTS.Find(o.PLT_ID)
            Current.PLT_CODE = o.PLT_CODE
            Current.PLT_NAME = o.PLT_NAME
            Current.PLT_CONTACT = o.PLT_CONTACT
            Current.PLT_CITY_ID = o.PLT_CITY_ID
            Current.PLT_ADDRESS = o.PLT_ADDRESS
            Current.PLT_PHONE1 = o.PLT_PHONE1
            Current.PLT_PHONE2 = o.PLT_PHONE2
            Current.PLT_EMAIL = o.PLT_EMAIL
            Current.PLT_STATE = o.PLT_STATE
            Current.PLT_MODIFIED_BY = UName
            Current.PLT_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.PLT_VERSION += 1
            Context.SaveChanges()
            Return Current
        End Using
    End Function

    ''' <summary>
    ''' Soft delete with an audit stamp: PLT_DELETED becomes "Y", the modifier and date are set, and
    ''' the version grows by one.
    ''' </summary>
    Public Sub TmtPlantsDelete(Id As Long, UName As String) Implements IServiceMaintenance.TmtPlantsDelete
        Using Context = NewContext()
            Dim Current As TMT_PLANTS = Context.TMT_PLANTS.Find(Id)
            Current.PLT_DELETED = "Y"
            Current.PLT_MODIFIED_BY = UName
            Current.PLT_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.PLT_VERSION += 1
            Context.SaveChanges()
        End Using
    End Sub

    ''' <summary>
    ''' Exact, case-insensitive code lookup among non-deleted plants of one city, returning the
    ''' first match or Nothing. Plant codes are therefore checked per city.
    ''' </summary>
    Public Function TmtPlantsGetByCodeAndCity(CityId As Long, Code As String) As TMT_PLANTS Implements IServiceMaintenance.TmtPlantsGetByCodeAndCity
        Using Context = NewContext()
            Dim query = From o In Context.TMT_PLANTS Where o.PLT_DELETED = "N" AndAlso o.PLT_CITY_ID = CityId AndAlso o.PLT_CODE.ToLower = Code.ToLower Select o
            Return query.FirstOrDefault
        End Using
    End Function

    ''' <summary>
    ''' False if a non-deleted traffic-control record or printer refers to the plant, True
    ''' otherwise. Traffic control is queried first, and a hit there skips the printer query.
    ''' </summary>
    Public Function TmtPlantsEnabledToDeleted(PlantId As Long) As Boolean Implements IServiceMaintenance.TmtPlantsEnabledToDeleted
        Using Context = NewContext()
            If Context.TMT_TRAFFIC_CONTROL.Any(Function(o) o.TTC_PLANT_ID = PlantId AndAlso o.TTC_DELETED = "N") Then Return False
            If Context.TMT_PRINTERS.Any(Function(o) o.PRT_PLANT_ID = PlantId AndAlso o.PRT_DELETED = "N") Then Return False
            Return True
        End Using
    End Function

    ''' <summary>
    ''' Depot drop-down with no parameters: every non-deleted depot ordered by name, after the
    ''' Util.DropDownListFirstValue entry.
    ''' </summary>
    Public Function TmtDepotsGetCList() As List(Of TMT_DEPOTS_VL) Implements IServiceMaintenance.TmtDepotsGetCList
        Using Context = NewContext()
            Dim lst As New List(Of TMT_DEPOTS_VL)
            lst.Add(New TMT_DEPOTS_VL With {.DPT_ID = CLng(Util.DropDownListFirstValue()(1)), .DPT_NAME = Util.DropDownListFirstValue()(0)})
            Dim query = From o In Context.TMT_DEPOTS
                        Where o.DPT_DELETED = "N"
                        Order By o.DPT_NAME
                        Select o.DPT_ID, o.DPT_NAME
            For Each x In query
                lst.Add(New TMT_DEPOTS_VL With {.DPT_ID = x.DPT_ID, .DPT_NAME = x.DPT_NAME})
            Next
            Return lst
        End Using
    End Function

    ''' <summary>
    ''' Unpaged list of whole non-deleted depot entities ordered by DPT_CODE. ToList runs the query
    ''' inside the Using block so the list exists after the context is gone.
    ''' </summary>
    Public Function TmtDepotsGetList() As List(Of TMT_DEPOTS) Implements IServiceMaintenance.TmtDepotsGetList
        Using Context = NewContext()
            Return (From o In Context.TMT_DEPOTS
                    Where o.DPT_DELETED = "N"
                    Order By o.DPT_CODE
                    Select o).ToList
        End Using
    End Function

    ''' <summary>
    ''' Find by primary key on TMT_DEPOTS. It does the same lookup as TmtDepotById, so both return
    ''' soft-deleted rows, and Nothing for an unknown key.
    ''' </summary>
    Public Function TmtDepotsGetByKey(Key As Long) As TMT_DEPOTS Implements IServiceMaintenance.TmtDepotsGetByKey
        Using Context = NewContext()
            Return Context.TMT_DEPOTS.Find(Key)
        End Using
    End Function

    ''' <summary>
    ''' Same Find as TmtDepotsGetByKey under another name.
    ''' </summary>
    Public Function TmtDepotById(DepotId As Long) As TMT_DEPOTS Implements IServiceMaintenance.TmtDepotById
        Using Context = NewContext()
            Return Context.TMT_DEPOTS.Find(DepotId)
        End Using
    End Function

    ''' <summary>
    ''' Paged depot search over VMT_DEPOTS_VO1: plant id when non-zero, name substring, exact state,
    ''' default order by DPT_CODE. No deleted-flag test is written here.
    ''' </summary>
    Public Function TmtDepotsGetByFilter(Optional PlantId As Long = Nothing, Optional Name As String = Nothing, Optional State As String = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VMT_DEPOTS_VO1) Implements IServiceMaintenance.TmtDepotsGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_DEPOTS_VO1
                        Where (PlantId = 0 OrElse o.DPT_PLANT_ID = PlantId) AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.DPT_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.DPT_STATE = State)
                        Order By o.DPT_CODE
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Count companion of TmtDepotsGetByFilter, with the same three conditions.
    ''' </summary>
    Public Function TmtDepotsGetByFilterCount(Optional PlantId As Long = Nothing, Optional Name As String = Nothing, Optional State As String = Nothing) As Long Implements IServiceMaintenance.TmtDepotsGetByFilterCount
        Using Context = NewContext()
            Dim query = From o In Context.VMT_DEPOTS_VO1
                        Where (PlantId = 0 OrElse o.DPT_PLANT_ID = PlantId) AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.DPT_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.DPT_STATE = State)
                        Order By o.DPT_CODE
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Exact, case-insensitive code lookup among non-deleted depots of one plant. Returns the first
    ''' match or Nothing.
    ''' </summary>
    Public Function TmtDepotsGetByCodeAndPlant(PlantId As Long, Code As String) As TMT_DEPOTS Implements IServiceMaintenance.TmtDepotsGetByCodeAndPlant
        Using Context = NewContext()
            Dim query = From o In Context.TMT_DEPOTS Where o.DPT_DELETED = "N" AndAlso o.DPT_PLANT_ID = PlantId AndAlso o.DPT_CODE.ToLower = Code.ToLower Select o
            Return query.FirstOrDefault
        End Using
    End Function

    ''' <summary>
    ''' Inserts a depot with its id from TMT_DEPOTS_SEQ and audit columns set from UName and one
    ''' database date. The version starts at 1 and DPT_DELETED at "N".
    ''' </summary>
    Public Function TmtDepotsCreate(o As TMT_DEPOTS, UName As String) As TMT_DEPOTS Implements IServiceMaintenance.TmtDepotsCreate
        Using Context = NewContext()
            o.DPT_ID = Util.GetSequence("TMT_DEPOTS_SEQ", Context)
            Dim Now As Date = Util.GetCurrentDate(Context)
            o.DPT_CREATED_BY = UName
            o.DPT_CREATED_ON = Now
            o.DPT_MODIFIED_BY = UName
            o.DPT_MODIFIED_ON = Now
            o.DPT_VERSION = 1
            o.DPT_DELETED = "N"
            Context.TMT_DEPOTS.Add(o)
            Context.SaveChanges()
            Return o
        End Using
    End Function

    ''' <summary>
    ''' Copies code, name, plant and state, then stamps the modifier and date and adds one to the
    ''' version. A depot can move to another plant through DPT_PLANT_ID here.
    ''' </summary>
    Public Function TmtDepotsUpdate(o As TMT_DEPOTS, UName As String) As TMT_DEPOTS Implements IServiceMaintenance.TmtDepotsUpdate
        Using Context = NewContext()
            Dim Current As TMT_DEPOTS = Context.TMT_DEPOTS.Find(o.DPT_ID)
            Current.DPT_CODE = o.DPT_CODE
            Current.DPT_NAME = o.DPT_NAME
            Current.DPT_PLANT_ID = o.DPT_PLANT_ID
            Current.DPT_STATE = o.DPT_STATE
            Current.DPT_MODIFIED_BY = UName
            Current.DPT_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.DPT_VERSION += 1
            Context.SaveChanges()
            Return Current
        End Using
    End Function

    ''' <summary>
    ''' Soft delete with an audit stamp and a version increment.
    ''' </summary>
    Public Sub TmtDepotsDelete(Id As Long, UName As String) Implements IServiceMaintenance.TmtDepotsDelete
        Using Context = NewContext()
            Dim Current As TMT_DEPOTS = Context.TMT_DEPOTS.Find(Id)
            Current.DPT_DELETED = "Y"
            Current.DPT_MODIFIED_BY = UName
            Current.DPT_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.DPT_VERSION += 1
            Context.SaveChanges()
        End Using
    End Sub

    ''' <summary>
    ''' Seventeen existence checks, one per table that carries a depot id, each counting only
    ''' non-deleted rows. They run in the listed order, and the first hit returns False without
    ''' querying later tables. A new table that references depots needs its own line before Return
    ''' True.
    ''' </summary>
    Public Function TmtDepotsEnabledToDeleted(DepotId As Long) As Boolean Implements IServiceMaintenance.TmtDepotsEnabledToDeleted
        Using Context = NewContext()
            If Context.TMT_VEHICLE_TYPES.Any(Function(o) o.VHT_DEPOT_ID = DepotId AndAlso o.VHT_DELETED = "N") Then Return False
            If Context.TMT_TASKTYPES_USERS.Any(Function(o) o.TTU_DEPOT_ID = DepotId AndAlso o.TTU_DELETED = "N") Then Return False
            If Context.TMT_TASKTYPES_CONFIG.Any(Function(o) o.TTC_DEPOT_ID = DepotId AndAlso o.TTC_DELETED = "N") Then Return False
            If Context.TLY_SECTIONS.Any(Function(o) o.SEC_DEPOT_ID = DepotId AndAlso o.SEC_DELETED = "N") Then Return False
            If Context.TMT_INBOUND_TYPES.Any(Function(o) o.IBT_DEPOT_ID = DepotId AndAlso o.IBT_DELETED = "N") Then Return False
            If Context.TIB_INBOUND_ORDERS.Any(Function(o) o.IBO_DEPOT_ID = DepotId AndAlso o.IBO_DELETED = "N") Then Return False
            If Context.TIN_LPNS.Any(Function(o) o.LPN_DEPOT_ID = DepotId AndAlso o.LPN_DELETED = "N") Then Return False
            If Context.TLY_RACK_POSITIONS.Any(Function(o) o.RCP_DEPOT_ID = DepotId AndAlso o.RCP_DELETED = "N") Then Return False
            If Context.TLY_TRAFFIC_AREAS.Any(Function(o) o.TRA_DEPOT_ID = DepotId AndAlso o.TRA_DELETED = "N") Then Return False
            If Context.TMT_ITEMLIST_VALUES.Any(Function(o) o.ILV_DEPOT_ID = DepotId AndAlso o.ILV_DELETED = "N") Then Return False
            If Context.TLY_PLATFORMS.Any(Function(o) o.PTF_DEPOT_ID = DepotId AndAlso o.PTF_DELETED = "N") Then Return False
            If Context.TMT_OWNER_DEPOTS.Any(Function(o) o.ODP_DEPOT_ID = DepotId AndAlso o.ODP_DELETED = "N") Then Return False
            If Context.TLY_PLATFORMS_AREAS.Any(Function(o) o.PTA_DEPOT_ID = DepotId AndAlso o.PTA_DELETED = "N") Then Return False
            If Context.TMT_ITEM_LISTS.Any(Function(o) o.ILS_DEPOT_ID = DepotId AndAlso o.ILS_DELETED = "N") Then Return False
            If Context.TMT_STRATEGIES.Any(Function(o) o.STR_DEPOT_ID = DepotId AndAlso o.STR_DELETED = "N") Then Return False
            If Context.TMT_OUTBOUND_TYPES.Any(Function(o) o.OBT_DEPOT_ID = DepotId AndAlso o.OBT_DELETED = "N") Then Return False
            If Context.TMT_INCIDENT_TYPES.Any(Function(o) o.TIT_DEPOT_ID = DepotId AndAlso o.TIT_DELETED = "N") Then Return False
            Return True
        End Using
    End Function

    ''' <summary>
    ''' Unpaged search on the TMT_DEPOTS table: non-deleted depots, one plant when PlantId is not 0,
    ''' name as a case-insensitive substring, ordered by code. It returns entities, not view rows.
    ''' </summary>
    Public Function TmtDepotsFind(Optional PlantId As Long = Nothing, Optional Name As String = Nothing) As List(Of TMT_DEPOTS) Implements IServiceMaintenance.TmtDepotsFind
        Using Context = NewContext()
            Return (From o In Context.TMT_DEPOTS
                    Where o.DPT_DELETED = "N" AndAlso
                          (PlantId = 0 OrElse o.DPT_PLANT_ID = PlantId) AndAlso
                          (String.IsNullOrEmpty(Name) OrElse o.DPT_NAME.ToLower.Contains(Name.ToLower))
                    Order By o.DPT_CODE
                    Select o).ToList
        End Using
    End Function

    ''' <summary>
    ''' Printer drop-down: non-deleted printers, limited to one plant when PlantId is not 0, ordered
    ''' by PRT_NAME. There is no state parameter here.
    ''' </summary>
    Public Function TmtPrintersGetCList(Optional PlantId As Long = Nothing) As List(Of TMT_PRINTERS_VL) Implements IServiceMaintenance.TmtPrintersGetCList
        Using Context = NewContext()
            Dim lst As New List(Of TMT_PRINTERS_VL)
            lst.Add(New TMT_PRINTERS_VL With {.PRT_ID = CLng(Util.DropDownListFirstValue()(1)), .PRT_NAME = Util.DropDownListFirstValue()(0)})
            Dim query = From o In Context.TMT_PRINTERS
                        Where o.PRT_DELETED = "N" AndAlso
                              (PlantId = 0 OrElse o.PRT_PLANT_ID = PlantId)
                        Order By o.PRT_NAME
                        Select o.PRT_ID, o.PRT_NAME
            For Each x In query
                lst.Add(New TMT_PRINTERS_VL With {.PRT_ID = x.PRT_ID, .PRT_NAME = x.PRT_NAME})
            Next
            Return lst
        End Using
    End Function

    ''' <summary>
    ''' Find by primary key on TMT_PRINTERS. Soft-deleted printers come back too.
    ''' </summary>
    Public Function TmtPrintersGetById(Id As Long) As TMT_PRINTERS Implements IServiceMaintenance.TmtPrintersGetById
        Using Context = NewContext()
            Return Context.TMT_PRINTERS.Find(Id)
        End Using
    End Function

    ''' <summary>
    ''' Paged printer search over VMT_PRINTERS_VO1 with its own PRT_DELETED test, a plant id and a
    ''' name substring. Default order is PRT_NAME rather than a code column.
    ''' </summary>
    Public Function TmtPrintersGetByFilter(Optional PlantId As Long = Nothing, Optional Name As String = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VMT_PRINTERS_VO1) Implements IServiceMaintenance.TmtPrintersGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_PRINTERS_VO1
                        Where o.PRT_DELETED = "N" AndAlso
                              (PlantId = 0 OrElse o.PRT_PLANT_ID = PlantId) AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.PRT_NAME.ToLower.Contains(Name.ToLower))
                        Order By o.PRT_NAME
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same three conditions as TmtPrintersGetByFilter.
    ''' </summary>
    Public Function TmtPrintersGetByFilterCount(Optional PlantId As Long = Nothing, Optional Name As String = Nothing) As Long Implements IServiceMaintenance.TmtPrintersGetByFilterCount
        Using Context = NewContext()
            Dim query = From o In Context.VMT_PRINTERS_VO1
                        Where o.PRT_DELETED = "N" AndAlso
                              (PlantId = 0 OrElse o.PRT_PLANT_ID = PlantId) AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.PRT_NAME.ToLower.Contains(Name.ToLower))
                        Order By o.PRT_NAME
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Same search as TmtPrintersGetByFilter but over VMT_PRINTERS_VO2, adding PrinterId. When
    ''' PrinterId is non-zero, at most the rows of that one printer remain, so a caller can page the
    ''' view's rows for a single printer.
    ''' </summary>
    Public Function TmtPrintersGetByFilter2(Optional PlantId As Long = Nothing, Optional PrinterId As Long = Nothing, Optional Name As String = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VMT_PRINTERS_VO2) Implements IServiceMaintenance.TmtPrintersGetByFilter2
        Using Context = NewContext()
            Dim query = From o In Context.VMT_PRINTERS_VO2
                        Where o.PRT_DELETED = "N" AndAlso
                              (PlantId = 0 OrElse o.PRT_PLANT_ID = PlantId) AndAlso
                              (PrinterId = 0 OrElse o.PRT_ID = PrinterId) AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.PRT_NAME.ToLower.Contains(Name.ToLower))
                        Order By o.PRT_NAME
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Count companion of TmtPrintersGetByFilter2, with the same four conditions.
    ''' </summary>
    Public Function TmtPrintersGetByFilter2Count(Optional PlantId As Long = Nothing, Optional PrinterId As Long = Nothing, Optional Name As String = Nothing) As Long Implements IServiceMaintenance.TmtPrintersGetByFilter2Count
        Using Context = NewContext()
            Dim query = From o In Context.VMT_PRINTERS_VO2
                        Where o.PRT_DELETED = "N" AndAlso
                              (PlantId = 0 OrElse o.PRT_PLANT_ID = PlantId) AndAlso
                              (PrinterId = 0 OrElse o.PRT_ID = PrinterId) AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.PRT_NAME.ToLower.Contains(Name.ToLower))
                        Order By o.PRT_NAME
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Exact, case-insensitive name lookup among non-deleted printers of one plant. Printers are
    ''' matched by name here, not by a code. Returns the first hit or Nothing.
    ''' </summary>
    Public Function TmtPrintersGetByNameAndPlant(PlantId As Long, Name As String) As TMT_PRINTERS Implements IServiceMaintenance.TmtPrintersGetByNameAndPlant
        Using Context = NewContext()
            Dim query = From o In Context.TMT_PRINTERS Where o.PRT_DELETED = "N" AndAlso o.PRT_PLANT_ID = PlantId AndAlso o.PRT_NAME.ToLower = Name.ToLower Select o
            Return query.FirstOrDefault
        End Using
    End Function

    ''' <summary>
    ''' Inserts a printer with its id from TMT_PRINTERS_SEQ, audit columns from UName and one
    ''' database date, version 1 and deleted flag "N".
    ''' </summary>
    Public Function TmtPrintersCreate(o As TMT_PRINTERS, UName As String) As TMT_PRINTERS Implements IServiceMaintenance.TmtPrintersCreate
        Using Context = NewContext()
            o.PRT_ID = Util.GetSequence("TMT_PRINTERS_SEQ", Context)
            Dim Now As Date = Util.GetCurrentDate(Context)
            o.PRT_CREATED_BY = UName
            o.PRT_CREATED_ON = Now
            o.PRT_MODIFIED_BY = UName
            o.PRT_MODIFIED_ON = Now
            o.PRT_VERSION = 1
            o.PRT_DELETED = "N"
            Context.TMT_PRINTERS.Add(o)
            Context.SaveChanges()
            Return o
        End Using
    End Function

    ''' <summary>
    ''' Copies name, description, port, plant and process code, then stamps the modifier and date
    ''' and adds one to the version. Created columns and the deleted flag keep their stored values.
    ''' </summary>
    Public Function TmtPrintersUpdate(o As TMT_PRINTERS, UName As String) As TMT_PRINTERS Implements IServiceMaintenance.TmtPrintersUpdate
        Using Context = NewContext()
            Dim Current As TMT_PRINTERS = Context.TMT_PRINTERS.Find(o.PRT_ID)
            Current.PRT_NAME = o.PRT_NAME
            Current.PRT_DESCRIPTION = o.PRT_DESCRIPTION
            Current.PRT_PORT = o.PRT_PORT
            Current.PRT_PLANT_ID = o.PRT_PLANT_ID
            Current.PRT_PROCESS_CODE = o.PRT_PROCESS_CODE
            Current.PRT_MODIFIED_BY = UName
            Current.PRT_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.PRT_VERSION += 1
            Context.SaveChanges()
            Return Current
        End Using
    End Function

    ''' <summary>
    ''' Soft delete with an audit stamp and a version increment.
    ''' </summary>
    Public Sub TmtPrintersDelete(Id As Long, UName As String) Implements IServiceMaintenance.TmtPrintersDelete
        Using Context = NewContext()
            Dim Current As TMT_PRINTERS = Context.TMT_PRINTERS.Find(Id)
            Current.PRT_DELETED = "Y"
            Current.PRT_MODIFIED_BY = UName
            Current.PRT_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.PRT_VERSION += 1
            Context.SaveChanges()
        End Using
    End Sub

    ''' <summary>
    ''' False while any non-deleted TMT_PRINTER_USERS row has PRM_PRINTER_ID equal to the printer,
    ''' True otherwise.
    ''' </summary>
    Public Function TmtPrintersEnabledToDeleted(PrinterId As Long) As Boolean Implements IServiceMaintenance.TmtPrintersEnabledToDeleted
        Using Context = NewContext()
            If Context.TMT_PRINTER_USERS.Any(Function(o) o.PRM_PRINTER_ID = PrinterId AndAlso o.PRM_DELETED = "N") Then Return False
            Return True
        End Using
    End Function

    ''' <summary>
    ''' Inserts one TMT_PRINTER_USERS row. Its id comes from TMT_PRINTER_USERS_SEQ, it gets the
    ''' usual audit stamp, and its version starts at 1 with PRM_DELETED "N". These rows are what
    ''' TmtPrintersEnabledToDeleted looks for.
    ''' </summary>
    Public Function TmtPrinterUsersCreate(o As TMT_PRINTER_USERS, UName As String) As TMT_PRINTER_USERS Implements IServiceMaintenance.TmtPrinterUsersCreate
        Using Context = NewContext()
            o.PRM_ID = Util.GetSequence("TMT_PRINTER_USERS_SEQ", Context)
            Dim Now As Date = Util.GetCurrentDate(Context)
            o.PRM_CREATED_BY = UName
            o.PRM_CREATED_ON = Now
            o.PRM_MODIFIED_BY = UName
            o.PRM_MODIFIED_ON = Now
            o.PRM_VERSION = 1
            o.PRM_DELETED = "N"
            Context.TMT_PRINTER_USERS.Add(o)
            Context.SaveChanges()
            Return o
        End Using
    End Function

    ''' <summary>
    ''' Item-type drop-down for one owner (0 lists every owner), ordered by description. State
    ''' excludes item types whose ITT_STATE equals it. The id and description go into
    ''' TMT_ITEM_TYPES_VL.
    ''' </summary>
    Public Function TmtItemTypesGetCList(OwnerId As Long, Optional State As String = Nothing) As List(Of TMT_ITEM_TYPES_VL) Implements IServiceMaintenance.TmtItemTypesGetCList
        Using Context = NewContext()
            Dim lst As New List(Of TMT_ITEM_TYPES_VL)
            lst.Add(New TMT_ITEM_TYPES_VL With {.ITT_ID = CLng(Util.DropDownListFirstValue()(1)), .ITT_DESCRIPTION = Util.DropDownListFirstValue()(0)})
            Dim query = From o In Context.TMT_ITEM_TYPES
                        Where o.ITT_DELETED = "N" AndAlso
                              (OwnerId = 0 OrElse o.ITT_OWNER_ID = OwnerId) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.ITT_STATE <> State)
                        Order By o.ITT_DESCRIPTION
                        Select o.ITT_ID, o.ITT_DESCRIPTION
            For Each x In query
                lst.Add(New TMT_ITEM_TYPES_VL With {.ITT_ID = x.ITT_ID, .ITT_DESCRIPTION = x.ITT_DESCRIPTION})
            Next
            Return lst
        End Using
    End Function

    ''' <summary>
    ''' Unpaged list of whole non-deleted item types for an owner, or for all owners when OwnerID is
    ''' 0, ordered by ITT_CODE.
    ''' </summary>
    Public Function TmtItemTypesGetList(OwnerID As Long) As List(Of TMT_ITEM_TYPES) Implements IServiceMaintenance.TmtItemTypesGetList
        Using Context = NewContext()
            Return (From o In Context.TMT_ITEM_TYPES
                    Where o.ITT_DELETED = "N" AndAlso
                          (OwnerID = 0 OrElse o.ITT_OWNER_ID = OwnerID)
                    Order By o.ITT_CODE
                    Select o).ToList
        End Using
    End Function

    ''' <summary>
    ''' Find by primary key. Soft-deleted item types are returned as well.
    ''' </summary>
    Public Function TmtItemTypesGetById(Id As Long) As TMT_ITEM_TYPES Implements IServiceMaintenance.TmtItemTypesGetById
        Using Context = NewContext()
            Return Context.TMT_ITEM_TYPES.Find(Id)
        End Using
    End Function

    ''' <summary>
    ''' Paged item-type search over VMT_ITEM_TYPES_VO1: description substring, exact state, owner
    ''' id. No deleted-flag test is written here. Default order is ITT_CODE.
    ''' </summary>
    Public Function TmtItemTypesGetByFilter(Optional Description As String = Nothing, Optional State As String = Nothing, Optional OwnerId As Long = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VMT_ITEM_TYPES_VO1) Implements IServiceMaintenance.TmtItemTypesGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_ITEM_TYPES_VO1
                        Where (String.IsNullOrEmpty(Description) OrElse o.ITT_DESCRIPTION.ToLower.Contains(Description.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.ITT_STATE = State) AndAlso
                              (OwnerId = 0 OrElse o.ITT_OWNER_ID = OwnerId)
                        Order By o.ITT_CODE
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same three conditions as TmtItemTypesGetByFilter.
    ''' </summary>
    Public Function TmtItemTypesGetByFilterCount(Optional Description As String = Nothing, Optional State As String = Nothing, Optional OwnerId As Long = Nothing) As Long Implements IServiceMaintenance.TmtItemTypesGetByFilterCount
        Using Context = NewContext()
            Dim query = From o In Context.VMT_ITEM_TYPES_VO1
                        Where (String.IsNullOrEmpty(Description) OrElse o.ITT_DESCRIPTION.ToLower.Contains(Description.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.ITT_STATE = State) AndAlso
                              (OwnerId = 0 OrElse o.ITT_OWNER_ID = OwnerId)
                        Order By o.ITT_CODE
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Exact, case-insensitive code lookup among non-deleted item types of one owner. The same code
    ''' may exist under different owners.
    ''' </summary>
    Public Function TmtItemTypesGetByCodeAndOwner(Code As String, OwnerId As Long) As TMT_ITEM_TYPES Implements IServiceMaintenance.TmtItemTypesGetByCodeAndOwner
        Using Context = NewContext()
            Dim query = From o In Context.TMT_ITEM_TYPES Where o.ITT_DELETED = "N" AndAlso o.ITT_CODE.ToLower = Code.ToLower AndAlso o.ITT_OWNER_ID = OwnerId Select o
            Return query.FirstOrDefault
        End Using
    End Function

    ''' <summary>
    ''' Inserts an item type with its id from TMT_ITEM_TYPES_SEQ, the audit stamp, version 1 and
    ''' deleted flag "N".
    ''' </summary>
    Public Function TmtItemTypesCreate(o As TMT_ITEM_TYPES, UName As String) As TMT_ITEM_TYPES Implements IServiceMaintenance.TmtItemTypesCreate
        Using Context = NewContext()
            o.ITT_ID = Util.GetSequence("TMT_ITEM_TYPES_SEQ", Context)
            Dim Now As Date = Util.GetCurrentDate(Context)
            o.ITT_CREATED_BY = UName
            o.ITT_CREATED_ON = Now
            o.ITT_MODIFIED_BY = UName
            o.ITT_MODIFIED_ON = Now
            o.ITT_VERSION = 1
            o.ITT_DELETED = "N"
            Context.TMT_ITEM_TYPES.Add(o)
            Context.SaveChanges()
            Return o
        End Using
    End Function

    ''' <summary>
    ''' Copies code, description, owner, state and the flag columns listed below. ITT_CREATED_DATE
    ''' is copied from o like any data field; it is a separate column from ITT_CREATED_ON, which
    ''' only the create method sets.
    ''' </summary>
    Public Function TmtItemTypesUpdate(o As TMT_ITEM_TYPES, UName As String) As TMT_ITEM_TYPES Implements IServiceMaintenance.TmtItemTypesUpdate
        Using Context = NewContext()
            Dim Current As TMT_ITEM_TYPES = Context.TMT_ITEM_TYPES.Find(o.ITT_ID)
            Current.ITT_CODE = o.ITT_CODE
            Current.ITT_DESCRIPTION = o.ITT_DESCRIPTION
            Current.ITT_OWNER_ID = o.ITT_OWNER_ID
            Current.ITT_STATE = o.ITT_STATE
            Current.ITT_CREATED_DATE = o.ITT_CREATED_DATE
            Current.ITT_LOT = o.ITT_LOT
            Current.ITT_EXPIRY_DATE = o.ITT_EXPIRY_DATE
            Current.ITT_SERIAL = o.ITT_SERIAL
            Current.ITT_WEIGHING = o.ITT_WEIGHING
            Current.ITT_ITEM_OUTBOUND_SERIAL = o.ITT_ITEM_OUTBOUND_SERIAL
            Current.ITT_MODIFIED_BY = UName
            Current.ITT_MODIFIED_ON = Util.GetCurrentDate(Context)
            ' The version grows by one per update, together with the MODIFIED stamp set just
            ' above.
            Current.ITT_VERSION += 1
            Context.SaveChanges()
            Return Current
        End Using
    End Function

    ''' <summary>
    ''' Soft delete with an audit stamp and a version increment.
    ''' </summary>
    Public Sub TmtItemTypesDelete(Id As Long, UName As String) Implements IServiceMaintenance.TmtItemTypesDelete
        Using Context = NewContext()
            Dim Current As TMT_ITEM_TYPES = Context.TMT_ITEM_TYPES.Find(Id)
            Current.ITT_DELETED = "Y"
            Current.ITT_MODIFIED_BY = UName
            Current.ITT_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.ITT_VERSION += 1
            Context.SaveChanges()
        End Using
    End Sub

    ''' <summary>
    ''' False when a non-deleted item in TMT_ITEMS has MAI_ITEMTYPE_ID equal to the item type, True
    ''' otherwise.
    ''' </summary>
    Public Function TmtItemTypesEnabledToDeleted(ItemTypeId As Long) As Boolean Implements IServiceMaintenance.TmtItemTypesEnabledToDeleted
        Using Context = NewContext()
            If Context.TMT_ITEMS.Any(Function(o) o.MAI_ITEMTYPE_ID = ItemTypeId AndAlso o.MAI_DELETED = "N") Then Return False
            Return True
        End Using
    End Function

    ''' <summary>
    ''' Same conditions as TmtItemTypesGetByCodeAndOwner with the parameters in the other order:
    ''' non-deleted, this owner, exact lowered code. Returns the first row or Nothing.
    ''' </summary>
    Public Function TmtItemTypesGetByCode(OwnerId As Long, Code As String) As TMT_ITEM_TYPES Implements IServiceMaintenance.TmtItemTypesGetByCode
        Using Context = NewContext()
            Dim query = From o In Context.TMT_ITEM_TYPES Where o.ITT_DELETED = "N" AndAlso o.ITT_OWNER_ID = OwnerId AndAlso o.ITT_CODE.ToLower = Code.ToLower Select o
            Return query.FirstOrDefault
        End Using
    End Function

    ''' <summary>
    ''' Paged case search over VMT_CASES_VO1. OwnerId and DepotId are required arguments, yet 0
    ''' still disables each. Description and Code are substring tests, and State is exact. Default
    ''' order is CSE_CODE.
    ''' </summary>
    Public Function TmtCasesGetByFilter(OwnerId As Long, DepotId As Long, Skip As Long, Take As Long, SortExpression As String, Optional Description As String = Nothing, Optional Code As String = Nothing, Optional State As String = Nothing) As List(Of VMT_CASES_VO1) Implements IServiceMaintenance.TmtCasesGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_CASES_VO1
                        Where (OwnerId = 0 OrElse o.CSE_OWNER_ID = OwnerId) AndAlso
                              (DepotId = 0 OrElse o.CSE_DEPOT_ID = DepotId) AndAlso
                              (String.IsNullOrEmpty(Description) OrElse o.CSE_DESCRIPTION.ToLower.Contains(Description.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Code) OrElse o.CSE_CODE.ToLower.Contains(Code.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.CSE_STATE = State)
                        Order By o.CSE_CODE
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same five conditions as TmtCasesGetByFilter. Note that the name puts Count
    ''' before ByFilter.
    ''' </summary>
    Public Function TmtCasesGetCountByFilter(OwnerId As Long, DepotId As Long, Optional Description As String = Nothing, Optional Code As String = Nothing, Optional State As String = Nothing) As Long Implements IServiceMaintenance.TmtCasesGetCountByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_CASES_VO1
                        Where (OwnerId = 0 OrElse o.CSE_OWNER_ID = OwnerId) AndAlso
                              (DepotId = 0 OrElse o.CSE_DEPOT_ID = DepotId) AndAlso
                              (String.IsNullOrEmpty(Description) OrElse o.CSE_DESCRIPTION.ToLower.Contains(Description.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Code) OrElse o.CSE_CODE.ToLower.Contains(Code.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.CSE_STATE = State)
                        Order By o.CSE_CODE
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Inserts a case with its id from TMT_CASES_SEQ, the audit stamp, version 1 and deleted flag
    ''' "N".
    ''' </summary>
    Public Function TmtCasesCreate(o As TMT_CASES, UName As String) As TMT_CASES Implements IServiceMaintenance.TmtCasesCreate
        Using Context = NewContext()
            o.CSE_ID = Util.GetSequence("TMT_CASES_SEQ", Context)
            Dim Now As Date = Util.GetCurrentDate(Context)
            o.CSE_CREATED_BY = UName
            o.CSE_CREATED_ON = Now
            o.CSE_MODIFIED_BY = UName
            o.CSE_MODIFIED_ON = Now
            o.CSE_VERSION = 1
            o.CSE_DELETED = "N"
            Context.TMT_CASES.Add(o)
            Context.SaveChanges()
            Return o
        End Using
    End Function

    ''' <summary>
    ''' Copies code, description, width, height, depth, volume, type, unit of measure and state.
    ''' CSE_VOLUME is stored as given and not computed here from the three dimensions, so the caller
    ''' keeps them consistent. Then the modifier is stamped and the version grows.
    ''' </summary>
    Public Function TmtCasesUpdate(o As TMT_CASES, UName As String) As TMT_CASES Implements IServiceMaintenance.TmtCasesUpdate
        Using Context = NewContext()
            Dim Current As TMT_CASES = Context.TMT_CASES.Find(o.CSE_ID)
            Current.CSE_CODE = o.CSE_CODE
            Current.CSE_DESCRIPTION = o.CSE_DESCRIPTION
            Current.CSE_WIDTH = o.CSE_WIDTH
            Current.CSE_HEIGHT = o.CSE_HEIGHT
            Current.CSE_DEPTH = o.CSE_DEPTH
            Current.CSE_VOLUME = o.CSE_VOLUME
            Current.CSE_TYPE = o.CSE_TYPE
            Current.CSE_UOM_ID = o.CSE_UOM_ID
            Current.CSE_STATE = o.CSE_STATE
            Current.CSE_MODIFIED_BY = UName
            Current.CSE_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.CSE_VERSION += 1
            Context.SaveChanges()
            Return Current
        End Using
    End Function

    ''' <summary>
    ''' Sets CSE_DELETED to "Y" only. Unlike most deletes in this class, no modifier, date or
    ''' version is changed.
    ''' </summary>
    Public Sub TmtCasesDelete(CasesId As Long, UName As String) Implements IServiceMaintenance.TmtCasesDelete
        Using Context = NewContext()
            Dim Current As TMT_CASES = Context.TMT_CASES.Find(CasesId)
            Current.CSE_DELETED = "Y"
            Context.SaveChanges()
        End Using
    End Sub

    ''' <summary>
    ''' Returns True whatever id is passed; no query runs.
    ''' </summary>
    Public Function TmtCasesEnabledToDeleted(CaseId As Long) As Boolean Implements IServiceMaintenance.TmtCasesEnabledToDeleted
        Using Context = NewContext()
            Return True
        End Using
    End Function

    ''' <summary>
    ''' Unit-of-measure drop-down for one owner (0 for all), ordered by description. State excludes
    ''' units whose UOM_STATE equals it.
    ''' </summary>
    Public Function TinUomsGetCList(OwnerId As Long, Optional State As String = Nothing) As List(Of TIN_UOMS_VL) Implements IServiceMaintenance.TinUomsGetCList
        Using Context = NewContext()
            Dim lst As New List(Of TIN_UOMS_VL)
            lst.Add(New TIN_UOMS_VL With {.UOM_ID = CLng(Util.DropDownListFirstValue()(1)), .UOM_DESCRIPTION = Util.DropDownListFirstValue()(0)})
            Dim query = From o In Context.TIN_UOMS
                        Where o.UOM_DELETED = "N" AndAlso
                              (OwnerId = 0 OrElse o.UOM_OWNER_ID = OwnerId) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.UOM_STATE <> State)
                        Order By o.UOM_DESCRIPTION
                        Select o.UOM_ID, o.UOM_DESCRIPTION
            For Each x In query
                lst.Add(New TIN_UOMS_VL With {.UOM_ID = x.UOM_ID, .UOM_DESCRIPTION = x.UOM_DESCRIPTION})
            Next
            Return lst
        End Using
    End Function

    ''' <summary>
    ''' Unpaged list of whole non-deleted units for an owner, or for all owners when OwnerId is 0,
    ''' ordered by UOM_CODE.
    ''' </summary>
    Public Function TinUomsGetList(OwnerId As Long) As List(Of TIN_UOMS) Implements IServiceMaintenance.TinUomsGetList
        Using Context = NewContext()
            Return (From o In Context.TIN_UOMS
                    Where o.UOM_DELETED = "N" AndAlso
                          (OwnerId = 0 OrElse o.UOM_OWNER_ID = OwnerId)
                    Order By o.UOM_CODE
                    Select o).ToList
        End Using
    End Function

    ''' <summary>
    ''' Find by primary key on TIN_UOMS. Soft-deleted units are included.
    ''' </summary>
    Public Function TinUomsGetByKey(Key As Long) As TIN_UOMS Implements IServiceMaintenance.TinUomsGetByKey
        Using Context = NewContext()
            Return Context.TIN_UOMS.Find(Key)
        End Using
    End Function

    ''' <summary>
    ''' Paged unit search over VIN_UOMS_VO1. OwnerId is required but 0 disables it. UomType matches
    ''' UOM_TYPE_ID exactly unless it is 0. Description is a substring test and State exact.
    ''' </summary>
    Public Function TinUomsGetByFilter(OwnerId As Long, Optional Description As String = Nothing, Optional UomType As Long = Nothing, Optional State As String = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VIN_UOMS_VO1) Implements IServiceMaintenance.TinUomsGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VIN_UOMS_VO1
                        Where (OwnerId = 0 OrElse o.UOM_OWNER_ID = OwnerId) AndAlso
                              (String.IsNullOrEmpty(Description) OrElse o.UOM_DESCRIPTION.ToLower.Contains(Description.ToLower)) AndAlso
                              (UomType = 0 OrElse o.UOM_TYPE_ID = UomType) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.UOM_STATE = State)
                        Order By o.UOM_CODE
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same four conditions as TinUomsGetByFilter.
    ''' </summary>
    Public Function TinUomsGetByFilterCount(OwnerId As Long, Optional Description As String = Nothing, Optional UomType As Long = Nothing, Optional State As String = Nothing) As Long Implements IServiceMaintenance.TinUomsGetByFilterCount
        Using Context = NewContext()
            Dim query = From o In Context.VIN_UOMS_VO1
                        Where (OwnerId = 0 OrElse o.UOM_OWNER_ID = OwnerId) AndAlso
                              (String.IsNullOrEmpty(Description) OrElse o.UOM_DESCRIPTION.ToLower.Contains(Description.ToLower)) AndAlso
                              (UomType = 0 OrElse o.UOM_TYPE_ID = UomType) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.UOM_STATE = State)
                        Order By o.UOM_CODE
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Inserts a unit with its id from TIN_UOMS_SEQ, the audit stamp, version 1 and deleted flag
    ''' "N".
    ''' </summary>
    Public Function TinUomsCreate(o As TIN_UOMS, UName As String) As TIN_UOMS Implements IServiceMaintenance.TinUomsCreate
        Using Context = NewContext()
            o.UOM_ID = Util.GetSequence("TIN_UOMS_SEQ", Context)
            Dim Now As Date = Util.GetCurrentDate(Context)
            o.UOM_CREATED_BY = UName
            o.UOM_CREATED_ON = Now
            o.UOM_MODIFIED_BY = UName
            o.UOM_MODIFIED_ON = Now
            o.UOM_VERSION = 1
            o.UOM_DELETED = "N"
            Context.TIN_UOMS.Add(o)
            Context.SaveChanges()
            Return o
        End Using
    End Function

    ''' <summary>
    ''' Copies code, description, owner and state, then stamps the modifier and adds one to the
    ''' version. UOM_TYPE_ID is not among the copied columns, so it keeps its stored value.
    ''' </summary>
    Public Function TinUomsUpdate(o As TIN_UOMS, UName As String) As TIN_UOMS Implements IServiceMaintenance.TinUomsUpdate
        Using Context = NewContext()
            Dim Current As TIN_UOMS = Context.TIN_UOMS.Find(o.UOM_ID)
            Current.UOM_CODE = o.UOM_CODE
            Current.UOM_DESCRIPTION = o.UOM_DESCRIPTION
            Current.UOM_OWNER_ID = o.UOM_OWNER_ID
            Current.UOM_STATE = o.UOM_STATE
            Current.UOM_MODIFIED_BY = UName
            Current.UOM_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.UOM_VERSION += 1
            Context.SaveChanges()
            Return Current
        End Using
    End Function

    ''' <summary>
    ''' Soft delete with an audit stamp and a version increment.
    ''' </summary>
    Public Sub TinUomsDelete(UomId As Long, UName As String) Implements IServiceMaintenance.TinUomsDelete
        Using Context = NewContext()
            Dim Current As TIN_UOMS = Context.TIN_UOMS.Find(UomId)
            Current.UOM_DELETED = "Y"
            Current.UOM_MODIFIED_BY = UName
            Current.UOM_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.UOM_VERSION += 1
            Context.SaveChanges()
        End Using
    End Sub

    ''' <summary>
    ''' False when a non-deleted LPN item or rack position still uses the unit, True otherwise. LPN
    ''' items are checked first.
    ''' </summary>
    Public Function TinUomsEnabledToDeleted(UomId As Long) As Boolean Implements IServiceMaintenance.TinUomsEnabledToDeleted
        Using Context = NewContext()
            If Context.TIN_LPNITEMS.Any(Function(o) o.LPI_UOM_ID = UomId AndAlso o.LPI_DELETED = "N") Then Return False
            If Context.TLY_RACK_POSITIONS.Any(Function(o) o.RCP_UOM_ID = UomId AndAlso o.RCP_DELETED = "N") Then Return False
            Return True
        End Using
    End Function

    ''' <summary>
    ''' Exact, case-insensitive code lookup among non-deleted units of one owner. Returns the first
    ''' match or Nothing.
    ''' </summary>
    Public Function TinUomsGetByCode(OwnerId As Long, Code As String) As TIN_UOMS Implements IServiceMaintenance.TinUomsGetByCode
        Using Context = NewContext()
            Dim query = From o In Context.TIN_UOMS Where o.UOM_DELETED = "N" AndAlso o.UOM_OWNER_ID = OwnerId AndAlso o.UOM_CODE.ToLower = Code.ToLower Select o
            Return query.FirstOrDefault
        End Using
    End Function

    ''' <summary>
    ''' Drop-down of every non-deleted unit type ordered by name, with no filter parameters.
    ''' </summary>
    Public Function TmtUomTypesGetCList() As List(Of TMT_UOM_TYPES_VL) Implements IServiceMaintenance.TmtUomTypesGetCList
        Using Context = NewContext()
            Dim lst As New List(Of TMT_UOM_TYPES_VL)
            lst.Add(New TMT_UOM_TYPES_VL With {.UOT_ID = CLng(Util.DropDownListFirstValue()(1)), .UOT_NAME = Util.DropDownListFirstValue()(0)})
            Dim query = From o In Context.TMT_UOM_TYPES
                        Where o.UOT_DELETED = "N"
                        Order By o.UOT_NAME
                        Select o.UOT_ID, o.UOT_NAME
            For Each x In query
                lst.Add(New TMT_UOM_TYPES_VL With {.UOT_ID = x.UOT_ID, .UOT_NAME = x.UOT_NAME})
            Next
            Return lst
        End Using
    End Function

    ''' <summary>
    ''' Drop-down of every non-deleted owner ordered by name, after the Util.DropDownListFirstValue
    ''' entry.
    ''' </summary>
    Public Function TmtOwnersGetCList() As List(Of TMT_OWNERS_VL) Implements IServiceMaintenance.TmtOwnersGetCList
        Using Context = NewContext()
            Dim lst As New List(Of TMT_OWNERS_VL)
            lst.Add(New TMT_OWNERS_VL With {.OWN_ID = CLng(Util.DropDownListFirstValue()(1)), .OWN_NAME = Util.DropDownListFirstValue()(0)})
            Dim query = From o In Context.TMT_OWNERS
                        Where o.OWN_DELETED = "N"
                        Order By o.OWN_NAME
                        Select o.OWN_ID, o.OWN_NAME
            For Each x In query
                lst.Add(New TMT_OWNERS_VL With {.OWN_ID = x.OWN_ID, .OWN_NAME = x.OWN_NAME})
            Next
            Return lst
        End Using
    End Function

    ''' <summary>
    ''' Find by primary key on TMT_OWNERS. Soft-deleted owners are included.
    ''' </summary>
    Public Function TmtOwnersGetById(OwnerId As Long) As TMT_OWNERS Implements IServiceMaintenance.TmtOwnersGetById
        Using Context = NewContext()
            Return Context.TMT_OWNERS.Find(OwnerId)
        End Using
    End Function

    ''' <summary>
    ''' Paged owner search over VMT_OWNERS_VO1 on name, contact and id-text substrings plus exact
    ''' state. The view's CIT_CODE gives the default order. No deleted-flag test is written here.
    ''' </summary>
    Public Function TmtOwnersGetByFilter(Skip As Long, Take As Long, SortExpression As String, Optional Name As String = Nothing, Optional Contact As String = Nothing, Optional Uid As String = Nothing, Optional State As String = Nothing) As List(Of VMT_OWNERS_VO1) Implements IServiceMaintenance.TmtOwnersGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_OWNERS_VO1
                        Where (String.IsNullOrEmpty(Name) OrElse o.OWN_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Contact) OrElse o.OWN_CONTACT.ToLower.Contains(Contact.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Uid) OrElse o.OWN_UID.ToLower.Contains(Uid.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.OWN_STATE = State)
                        Order By o.CIT_CODE
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same four conditions as TmtOwnersGetByFilter.
    ''' </summary>
    Public Function TmtOwnersGetCountByFilter(Optional Name As String = Nothing, Optional Contact As String = Nothing, Optional Uid As String = Nothing, Optional State As String = Nothing) As Long Implements IServiceMaintenance.TmtOwnersGetCountByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_OWNERS_VO1
                        Where (String.IsNullOrEmpty(Name) OrElse o.OWN_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Contact) OrElse o.OWN_CONTACT.ToLower.Contains(Contact.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Uid) OrElse o.OWN_UID.ToLower.Contains(Uid.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.OWN_STATE = State)
                        Order By o.CIT_CODE
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Soft delete with an audit stamp and a version increment. TmtOwnersEnabledToDeleted is the
    ''' separate check for references.
    ''' </summary>
    Public Sub TmtOwnersDelete(Id As Long, UName As String) Implements IServiceMaintenance.TmtOwnersDelete
        Using Context = NewContext()
            Dim Current As TMT_OWNERS = Context.TMT_OWNERS.Find(Id)
            Current.OWN_DELETED = "Y"
            Current.OWN_MODIFIED_BY = UName
            Current.OWN_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.OWN_VERSION += 1
            Context.SaveChanges()
        End Using
    End Sub

    ''' <summary>
    ''' Twenty existence checks over every table that carries an owner id, each counting only
    ''' non-deleted rows. They run top to bottom and stop at the first hit. Because each is a
    ''' separate round trip, an owner with no references costs twenty queries.
    ''' </summary>
    Public Function TmtOwnersEnabledToDeleted(OwnerId As Long) As Boolean Implements IServiceMaintenance.TmtOwnersEnabledToDeleted
        Using Context = NewContext()
            If Context.TMT_VEHICLE_TYPES.Any(Function(o) o.VHT_OWNER_ID = OwnerId AndAlso o.VHT_DELETED = "N") Then Return False
            If Context.TMT_TASKTYPES_USERS.Any(Function(o) o.TTU_OWNER_ID = OwnerId AndAlso o.TTU_DELETED = "N") Then Return False
            If Context.TMT_ITEMS.Any(Function(o) o.MAI_OWNER_ID = OwnerId AndAlso o.MAI_DELETED = "N") Then Return False
            If Context.TMT_TASKTYPES_CONFIG.Any(Function(o) o.TTC_OWNER_ID = OwnerId AndAlso o.TTC_DELETED = "N") Then Return False
            If Context.TMT_INBOUND_TYPES.Any(Function(o) o.IBT_OWNER_ID = OwnerId AndAlso o.IBT_DELETED = "N") Then Return False
            If Context.TIB_INBOUND_ORDERS.Any(Function(o) o.IBO_OWNER_ID = OwnerId AndAlso o.IBO_DELETED = "N") Then Return False
            If Context.TMT_ITEM_TYPES.Any(Function(o) o.ITT_OWNER_ID = OwnerId AndAlso o.ITT_DELETED = "N") Then Return False
            If Context.TIN_LPNS.Any(Function(o) o.LPN_OWNER_ID = OwnerId AndAlso o.LPN_DELETED = "N") Then Return False
            If Context.TLY_RACK_POSITIONS.Any(Function(o) o.RCP_OWNER_ID = OwnerId AndAlso o.RCP_DELETED = "N") Then Return False
            If Context.TMT_CARRIERS.Any(Function(o) o.CRR_OWNER_ID = OwnerId AndAlso o.CRR_DELETED = "N") Then Return False
            If Context.TMT_CUSTOMERS.Any(Function(o) o.CST_OWNER_ID = OwnerId AndAlso o.CST_DELETED = "N") Then Return False
            If Context.TIN_UOMS.Any(Function(o) o.UOM_OWNER_ID = OwnerId AndAlso o.UOM_DELETED = "N") Then Return False
            If Context.TMT_ITEMLIST_VALUES.Any(Function(o) o.ILV_OWNER_ID = OwnerId AndAlso o.ILV_DELETED = "N") Then Return False
            If Context.TMT_OWNER_PLATFORMS.Any(Function(o) o.OPL_OWNER_ID = OwnerId AndAlso o.OPL_DELETED = "N") Then Return False
            If Context.TMT_OWNER_DEPOTS.Any(Function(o) o.ODP_OWNER_ID = OwnerId AndAlso o.ODP_DELETED = "N") Then Return False
            If Context.TMT_ITEM_LISTS.Any(Function(o) o.ILS_OWNER_ID = OwnerId AndAlso o.ILS_DELETED = "N") Then Return False
            If Context.TMT_STRATEGIES.Any(Function(o) o.STR_OWNER_ID = OwnerId AndAlso o.STR_DELETED = "N") Then Return False
            If Context.TMT_OUTBOUND_TYPES.Any(Function(o) o.OBT_OWNER_ID = OwnerId AndAlso o.OBT_DELETED = "N") Then Return False
            If Context.TMT_PROVIDERS.Any(Function(o) o.PRV_OWNER_ID = OwnerId AndAlso o.PRV_DELETED = "N") Then Return False
            If Context.TMT_INCIDENT_TYPES.Any(Function(o) o.TIT_OWNER_ID = OwnerId AndAlso o.TIT_DELETED = "N") Then Return False
            Return True
        End Using
    End Function

    ''' <summary>
    ''' Paged search of owner-depot settings over VMT_OWNER_DEPOTS_VO1. Owner and depot are matched
    ''' by name substrings, not ids. EnableCartonize is a substring test on
    ''' ODP_ENABLE_CARTONIZACION. Default order is owner name.
    ''' </summary>
    Public Function TmtOwnerDepotsGetByFilter(Skip As Long, Take As Long, SortExpression As String, Optional Owner As String = Nothing, Optional Depot As String = Nothing, Optional EnableCartonize As String = Nothing) As List(Of VMT_OWNER_DEPOTS_VO1) Implements IServiceMaintenance.TmtOwnerDepotsGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_OWNER_DEPOTS_VO1
                        Where (String.IsNullOrEmpty(Owner) OrElse o.OWN_NAME.ToLower.Contains(Owner.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Depot) OrElse o.DPT_NAME.ToLower.Contains(Depot.ToLower)) AndAlso
                              (String.IsNullOrEmpty(EnableCartonize) OrElse o.ODP_ENABLE_CARTONIZACION.ToLower.Contains(EnableCartonize.ToLower))
                        Order By o.OWN_NAME
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same three conditions as TmtOwnerDepotsGetByFilter.
    ''' </summary>
    Public Function TmtOwnerDepotsGetCountByFilter(Optional Owner As String = Nothing, Optional Depot As String = Nothing, Optional EnableCartonize As String = Nothing) As Long Implements IServiceMaintenance.TmtOwnerDepotsGetCountByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_OWNER_DEPOTS_VO1
                        Where (String.IsNullOrEmpty(Owner) OrElse o.OWN_NAME.ToLower.Contains(Owner.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Depot) OrElse o.DPT_NAME.ToLower.Contains(Depot.ToLower)) AndAlso
                              (String.IsNullOrEmpty(EnableCartonize) OrElse o.ODP_ENABLE_CARTONIZACION.ToLower.Contains(EnableCartonize.ToLower))
                        Order By o.OWN_NAME
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Inserts an owner-depot row with its id from TMT_OWNER_DEPOTS_SEQ, the audit stamp, version 1
    ''' and deleted flag "N".
    ''' </summary>
    Public Function TmtOwnerDepotsCreate(o As TMT_OWNER_DEPOTS, UName As String) As TMT_OWNER_DEPOTS Implements IServiceMaintenance.TmtOwnerDepotsCreate
        Using Context = NewContext()
            o.ODP_ID = Util.GetSequence("TMT_OWNER_DEPOTS_SEQ", Context)
            Dim Now As Date = Util.GetCurrentDate(Context)
            o.ODP_CREATED_BY = UName
            o.ODP_CREATED_ON = Now
            o.ODP_MODIFIED_BY = UName
            o.ODP_MODIFIED_ON = Now
            o.ODP_VERSION = 1
            o.ODP_DELETED = "N"
            Context.TMT_OWNER_DEPOTS.Add(o)
            Context.SaveChanges()
            Return o
        End Using
    End Function

    ''' <summary>
    ''' Copies every configuration column listed below from o onto the stored row, the owner and
    ''' depot ids included, so the caller must send the full set. Any column left unset on o
    ''' overwrites the stored value. The modifier is stamped and the version grows at the end.
    ''' </summary>
    Public Function TmtOwnerDepotsUpdate(o As TMT_OWNER_DEPOTS, UName As String) As TMT_OWNER_DEPOTS Implements IServiceMaintenance.TmtOwnerDepotsUpdate
        Using Context = NewContext()
            Dim Current As TMT_OWNER_DEPOTS = Context.TMT_OWNER_DEPOTS.Find(o.ODP_ID)
            Current.ODP_OWNER_ID = o.ODP_OWNER_ID
            Current.ODP_DEPOT_ID = o.ODP_DEPOT_ID
            Current.ODP_PUTAWAY_PREGENERATE = o.ODP_PUTAWAY_PREGENERATE
            Current.ODP_PUTAWAY_REG_INTERVAL = o.ODP_PUTAWAY_REG_INTERVAL
            Current.ODP_PUTAWAY_STRATEGY_ID = o.ODP_PUTAWAY_STRATEGY_ID
            Current.ODP_PICKING_STRATEGY_ID = o.ODP_PICKING_STRATEGY_ID
            Current.ODP_ENABLE_CARTONIZACION = o.ODP_ENABLE_CARTONIZACION
            Current.ODP_CARTONIZE_SALES_ORDERS = o.ODP_CARTONIZE_SALES_ORDERS
            Current.ODP_CARTONIZE_MANUFACTURING = o.ODP_CARTONIZE_MANUFACTURING
            Current.ODP_SKIPTASK_WAIT_MINUTES = o.ODP_SKIPTASK_WAIT_MINUTES
            Current.ODP_EXPN_MARGIN = o.ODP_EXPN_MARGIN
            Current.ODP_INBOUND_PRINT_LPN = o.ODP_INBOUND_PRINT_LPN
            Current.ODP_UNDLV_LOCATION_TYPE = o.ODP_UNDLV_LOCATION_TYPE
            Current.ODP_UNDLV_LOCATION_ID = o.ODP_UNDLV_LOCATION_ID
            Current.ODP_UNDLV_LOCATION = o.ODP_UNDLV_LOCATION
            Current.ODP_REPLENISH_TASKS = o.ODP_REPLENISH_TASKS
            Current.ODP_PALLET_STRATEGY_ID = o.ODP_PALLET_STRATEGY_ID
            Current.ODP_DELIVERY_STRATEGY_ID = o.ODP_DELIVERY_STRATEGY_ID
            Current.ODP_CRSDOCK_LOCATION_TYPE = o.ODP_CRSDOCK_LOCATION_TYPE
            Current.ODP_CRSDOCK_LOCATION_ID = o.ODP_CRSDOCK_LOCATION_ID
            Current.ODP_CRSDOCK_LOCATION = o.ODP_CRSDOCK_LOCATION
            Current.ODP_PCL = o.ODP_PCL
            Current.ODP_CXS = o.ODP_CXS
            Current.ODP_OTT_ID = o.ODP_OTT_ID
            Current.ODP_ENABLE_PICK_CFT = o.ODP_ENABLE_PICK_CFT
            Current.ODP_ENABLE_PALLET_CFT = o.ODP_ENABLE_PALLET_CFT
            Current.ODP_PROCESSORDER_TYPE_ID = o.ODP_PROCESSORDER_TYPE_ID
            Current.ODP_PROCESSTAGE_TYPE = o.ODP_PROCESSTAGE_TYPE
            Current.ODP_PROCESSSTAGE_TYPE_ID = o.ODP_PROCESSSTAGE_TYPE_ID
            Current.ODP_PROCESSTAGE = o.ODP_PROCESSTAGE
            Current.ODP_MODIFIED_BY = UName
            Current.ODP_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.ODP_VERSION += 1
            Context.SaveChanges()
            Return Current
        End Using
    End Function

    ''' <summary>
    ''' Item drop-down built from the VMT_ITEMS_VO1 view. Where True places no condition, so every
    ''' row the view returns is listed, ordered by description.
    ''' </summary>
    Public Function TmtItemsGetCList() As List(Of TMT_ITEMS_VL) Implements IServiceMaintenance.TmtItemsGetCList
        Using Context = NewContext()
            Dim lst As New List(Of TMT_ITEMS_VL)
            lst.Add(New TMT_ITEMS_VL With {.MAI_ID = CLng(Util.DropDownListFirstValue()(1)), .MAI_DESCRIPTION = Util.DropDownListFirstValue()(0)})
            Dim query = From o In Context.VMT_ITEMS_VO1
                        Where True
                        Order By o.MAI_DESCRIPTION
                        Select o.MAI_ID, o.MAI_DESCRIPTION
            For Each x In query
                lst.Add(New TMT_ITEMS_VL With {.MAI_ID = x.MAI_ID, .MAI_DESCRIPTION = x.MAI_DESCRIPTION})
            Next
            Return lst
        End Using
    End Function

    ''' <summary>
    ''' Find on the VMT_ITEMS_VO1 view by key, returning a view row rather than a TMT_ITEMS entity,
    ''' or Nothing.
    ''' </summary>
    Public Function TmtItemsGetByKey(Key As Long) As VMT_ITEMS_VO1 Implements IServiceMaintenance.TmtItemsGetByKey
        Using Context = NewContext()
            Return Context.VMT_ITEMS_VO1.Find(Key)
        End Using
    End Function

    ''' <summary>
    ''' Returns every non-deleted item of the owner whose SKU equals Sku in lowered form, as a list.
    ''' An empty list means the SKU is free, and more than one entry means it is duplicated.
    ''' </summary>
    Public Function TmtItemsGetBySku(Sku As String, OwnerId As Long) As List(Of TMT_ITEMS) Implements IServiceMaintenance.TmtItemsGetBySku
        Using Context = NewContext()
            Dim query = From o In Context.TMT_ITEMS Where o.MAI_DELETED = "N" AndAlso o.MAI_SKU.ToLower = Sku.ToLower AndAlso o.MAI_OWNER_ID = OwnerId Select o
            Return query.ToList
        End Using
    End Function

    ''' <summary>
    ''' Exact, case-insensitive match on MAI_SKU2 among non-deleted items of one owner. Unlike
    ''' TmtItemsGetBySku, it returns only the first match or Nothing.
    ''' </summary>
    Public Function TmtItemsGetBySku2(Sku2 As String, OwnerId As Long) As TMT_ITEMS Implements IServiceMaintenance.TmtItemsGetBySku2
        Using Context = NewContext()
            Dim query = From o In Context.TMT_ITEMS Where o.MAI_DELETED = "N" AndAlso o.MAI_SKU2.ToLower = Sku2.ToLower AndAlso o.MAI_OWNER_ID = OwnerId Select o
            Return query.FirstOrDefault
        End Using
    End Function

    ''' <summary>
    ''' Paged item search over VMT_ITEMS_VO1. Price 0 leaves the price filter off; any other value
    ''' needs exact Decimal equality, so 10 matches a stored 10.00 but not 10.5. SKU, SKU2 and
    ''' description are substring tests.
    ''' </summary>
    Public Function TmtItemsGetByFilter(OwnerId As Long, Skip As Long, Take As Long, SortExpression As String, Optional Sku As String = Nothing, Optional Description As String = Nothing, Optional ItemTypeId As Long = Nothing, Optional Price As Decimal = Nothing, Optional Sku2 As String = Nothing) As List(Of VMT_ITEMS_VO1) Implements IServiceMaintenance.TmtItemsGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_ITEMS_VO1
                        Where (OwnerId = 0 OrElse o.MAI_OWNER_ID = OwnerId) AndAlso
                              (String.IsNullOrEmpty(Sku) OrElse o.MAI_SKU.ToLower.Contains(Sku.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Description) OrElse o.MAI_DESCRIPTION.ToLower.Contains(Description.ToLower)) AndAlso
                              (ItemTypeId = 0 OrElse o.MAI_ITEMTYPE_ID = ItemTypeId) AndAlso
                              (Price = 0 OrElse o.MAI_PRICE = Price) AndAlso
                              (String.IsNullOrEmpty(Sku2) OrElse o.MAI_SKU2.ToLower.Contains(Sku2.ToLower))
                        Order By o.MAI_DESCRIPTION
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same six conditions as TmtItemsGetByFilter, Price included.
    ''' </summary>
    Public Function TmtItemsGetCountByFilter(OwnerId As Long, Optional Sku As String = Nothing, Optional Description As String = Nothing, Optional ItemTypeId As Long = Nothing, Optional Price As Decimal = Nothing, Optional Sku2 As String = Nothing) As Long Implements IServiceMaintenance.TmtItemsGetCountByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_ITEMS_VO1
                        Where (OwnerId = 0 OrElse o.MAI_OWNER_ID = OwnerId) AndAlso
                              (String.IsNullOrEmpty(Sku) OrElse o.MAI_SKU.ToLower.Contains(Sku.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Description) OrElse o.MAI_DESCRIPTION.ToLower.Contains(Description.ToLower)) AndAlso
                              (ItemTypeId = 0 OrElse o.MAI_ITEMTYPE_ID = ItemTypeId) AndAlso
                              (Price = 0 OrElse o.MAI_PRICE = Price) AndAlso
                              (String.IsNullOrEmpty(Sku2) OrElse o.MAI_SKU2.ToLower.Contains(Sku2.ToLower))
                        Order By o.MAI_DESCRIPTION
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Section drop-down with no parameters: every non-deleted section ordered by description.
    ''' </summary>
    Public Function TlySectionsGetCList() As List(Of TLY_SECTIONS_VL) Implements IServiceMaintenance.TlySectionsGetCList
        Using Context = NewContext()
            Dim lst As New List(Of TLY_SECTIONS_VL)
            lst.Add(New TLY_SECTIONS_VL With {.SEC_ID = CLng(Util.DropDownListFirstValue()(1)), .SEC_DESCRIPTION = Util.DropDownListFirstValue()(0)})
            Dim query = From o In Context.TLY_SECTIONS
                        Where o.SEC_DELETED = "N"
                        Order By o.SEC_DESCRIPTION
                        Select o.SEC_ID, o.SEC_DESCRIPTION
            For Each x In query
                lst.Add(New TLY_SECTIONS_VL With {.SEC_ID = x.SEC_ID, .SEC_DESCRIPTION = x.SEC_DESCRIPTION})
            Next
            Return lst
        End Using
    End Function

    ''' <summary>
    ''' Overload of TlySectionsGetCList limited to one depot when DepotId is not 0. Sections whose
    ''' SEC_STATE equals State are excluded.
    ''' </summary>
    Public Function TlySectionsGetCList(DepotId As Long, Optional State As String = Nothing) As List(Of TLY_SECTIONS_VL) Implements IServiceMaintenance.TlySectionsGetCList
        Using Context = NewContext()
            Dim lst As New List(Of TLY_SECTIONS_VL)
            lst.Add(New TLY_SECTIONS_VL With {.SEC_ID = CLng(Util.DropDownListFirstValue()(1)), .SEC_DESCRIPTION = Util.DropDownListFirstValue()(0)})
            Dim query = From o In Context.TLY_SECTIONS
                        Where o.SEC_DELETED = "N" AndAlso
                              (DepotId = 0 OrElse o.SEC_DEPOT_ID = DepotId) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.SEC_STATE <> State)
                        Order By o.SEC_DESCRIPTION
                        Select o.SEC_ID, o.SEC_DESCRIPTION
            For Each x In query
                lst.Add(New TLY_SECTIONS_VL With {.SEC_ID = x.SEC_ID, .SEC_DESCRIPTION = x.SEC_DESCRIPTION})
            Next
            Return lst
        End Using
    End Function

    ''' <summary>
    ''' Paged section search over VLY_SECTIONS_VO1. The Long Type is compared as text through CStr
    ''' against SEC_TYPE, so Type 2 matches "2" but not "02". Type 0 leaves the condition off.
    ''' </summary>
    Public Function TlySectionsGetByFilter(Optional Description As String = Nothing, Optional Type As Long = Nothing, Optional State As String = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VLY_SECTIONS_VO1) Implements IServiceMaintenance.TlySectionsGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VLY_SECTIONS_VO1
                        Where (String.IsNullOrEmpty(Description) OrElse o.SEC_DESCRIPTION.ToLower.Contains(Description.ToLower)) AndAlso
                              (Type = 0 OrElse o.SEC_TYPE = CStr(Type)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.SEC_STATE = State)
                        Order By o.SEC_CODE
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same three conditions as TlySectionsGetByFilter, the CStr comparison
    ''' included.
    ''' </summary>
    Public Function TlySectionsGetByFilterCount(Optional Description As String = Nothing, Optional Type As Long = Nothing, Optional State As String = Nothing) As Long Implements IServiceMaintenance.TlySectionsGetByFilterCount
        Using Context = NewContext()
            Dim query = From o In Context.VLY_SECTIONS_VO1
                        Where (String.IsNullOrEmpty(Description) OrElse o.SEC_DESCRIPTION.ToLower.Contains(Description.ToLower)) AndAlso
                              (Type = 0 OrElse o.SEC_TYPE = CStr(Type)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.SEC_STATE = State)
                        Order By o.SEC_CODE
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Find by primary key on TLY_SECTIONS. Soft-deleted sections are included.
    ''' </summary>
    Public Function TlySectionsGetById(SectionID As Long) As TLY_SECTIONS Implements IServiceMaintenance.TlySectionsGetById
        Using Context = NewContext()
            Return Context.TLY_SECTIONS.Find(SectionID)
        End Using
    End Function

    ''' <summary>
    ''' Inserts a section with its id from TLY_SECTIONS_SEQ, the audit stamp, version 1 and deleted
    ''' flag "N".
    ''' </summary>
    Public Function TlySectionsCreate(o As TLY_SECTIONS, UName As String) As TLY_SECTIONS Implements IServiceMaintenance.TlySectionsCreate
        Using Context = NewContext()
            o.SEC_ID = Util.GetSequence("TLY_SECTIONS_SEQ", Context)
            Dim Now As Date = Util.GetCurrentDate(Context)
            o.SEC_CREATED_BY = UName
            o.SEC_CREATED_ON = Now
            o.SEC_MODIFIED_BY = UName
            o.SEC_MODIFIED_ON = Now
            o.SEC_VERSION = 1
            o.SEC_DELETED = "N"
            Context.TLY_SECTIONS.Add(o)
            Context.SaveChanges()
            Return o
        End Using
    End Function

    ''' <summary>
    ''' Copies code, description, depot, type, order and state, then stamps the modifier and adds
    ''' one to the version.
    ''' </summary>
    Public Function TlySectionsUpdate(o As TLY_SECTIONS, UName As String) As TLY_SECTIONS Implements IServiceMaintenance.TlySectionsUpdate
        Using Context = NewContext()
            Dim Current As TLY_SECTIONS = Context.TLY_SECTIONS.Find(o.SEC_ID)
            Current.SEC_CODE = o.SEC_CODE
            Current.SEC_DESCRIPTION = o.SEC_DESCRIPTION
            Current.SEC_DEPOT_ID = o.SEC_DEPOT_ID
            Current.SEC_TYPE = o.SEC_TYPE
            Current.SEC_ORDER = o.SEC_ORDER
            Current.SEC_STATE = o.SEC_STATE
            Current.SEC_MODIFIED_BY = UName
            Current.SEC_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.SEC_VERSION += 1
            Context.SaveChanges()
            Return Current
        End Using
    End Function

    ''' <summary>
    ''' Soft delete with an audit stamp and a version increment.
    ''' </summary>
    Public Sub TlySectionsDelete(Id As Long, UName As String) Implements IServiceMaintenance.TlySectionsDelete
        Using Context = NewContext()
            Dim Current As TLY_SECTIONS = Context.TLY_SECTIONS.Find(Id)
            Current.SEC_DELETED = "Y"
            Current.SEC_MODIFIED_BY = UName
            Current.SEC_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.SEC_VERSION += 1
            Context.SaveChanges()
        End Using
    End Sub

    ''' <summary>
    ''' Exact, case-insensitive code lookup among non-deleted sections of one depot. Returns the
    ''' first match or Nothing.
    ''' </summary>
    Public Function TlySectionsGetByCodeAndDepot(DepotId As Long, Code As String) As TLY_SECTIONS Implements IServiceMaintenance.TlySectionsGetByCodeAndDepot
        Using Context = NewContext()
            Dim query = From o In Context.TLY_SECTIONS Where o.SEC_DELETED = "N" AndAlso o.SEC_DEPOT_ID = DepotId AndAlso o.SEC_CODE.ToLower = Code.ToLower Select o
            Return query.FirstOrDefault
        End Using
    End Function

    ''' <summary>
    ''' Lane drop-down limited to one section when SectionId is not 0, ordered by description. Lanes
    ''' whose LAN_STATE equals State are excluded.
    ''' </summary>
    Public Function TlyLanesGetCList(Optional SectionId As Long = Nothing, Optional State As String = Nothing) As List(Of TLY_LANES_VL) Implements IServiceMaintenance.TlyLanesGetCList
        Using Context = NewContext()
            Dim lst As New List(Of TLY_LANES_VL)
            lst.Add(New TLY_LANES_VL With {.LAN_ID = CLng(Util.DropDownListFirstValue()(1)), .LAN_DESCRIPTION = Util.DropDownListFirstValue()(0)})
            Dim query = From o In Context.TLY_LANES
                        Where o.LAN_DELETED = "N" AndAlso
                              (SectionId = 0 OrElse o.LAN_SECTION_ID = SectionId) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.LAN_STATE <> State)
                        Order By o.LAN_DESCRIPTION
                        Select o.LAN_ID, o.LAN_DESCRIPTION
            For Each x In query
                lst.Add(New TLY_LANES_VL With {.LAN_ID = x.LAN_ID, .LAN_DESCRIPTION = x.LAN_DESCRIPTION})
            Next
            Return lst
        End Using
    End Function

    ''' <summary>
    ''' Inserts a lane with its id from TLY_LANES_SEQ, the audit stamp, version 1 and deleted flag
    ''' "N".
    ''' </summary>
    Public Function TlyLanesCreate(o As TLY_LANES, UName As String) As TLY_LANES Implements IServiceMaintenance.TlyLanesCreate
        Using Context = NewContext()
            o.LAN_ID = Util.GetSequence("TLY_LANES_SEQ", Context)
            Dim Now As Date = Util.GetCurrentDate(Context)
            o.LAN_CREATED_BY = UName
            o.LAN_CREATED_ON = Now
            o.LAN_MODIFIED_BY = UName
            o.LAN_MODIFIED_ON = Now
            o.LAN_VERSION = 1
            o.LAN_DELETED = "N"
            Context.TLY_LANES.Add(o)
            Context.SaveChanges()
            Return o
        End Using
    End Function

    ''' <summary>
    ''' Copies code, description, section, state, type and order, then stamps the modifier and adds
    ''' one to the version.
    ''' </summary>
    Public Function TlyLanesUpdate(o As TLY_LANES, UName As String) As TLY_LANES Implements IServiceMaintenance.TlyLanesUpdate
        Using Context = NewContext()
            Dim Current As TLY_LANES = Context.TLY_LANES.Find(o.LAN_ID)
            Current.LAN_CODE = o.LAN_CODE
            Current.LAN_DESCRIPTION = o.LAN_DESCRIPTION
            Current.LAN_SECTION_ID = o.LAN_SECTION_ID
            Current.LAN_STATE = o.LAN_STATE
            Current.LAN_TYPE = o.LAN_TYPE
            Current.LAN_ORDER = o.LAN_ORDER
            Current.LAN_MODIFIED_BY = UName
            Current.LAN_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.LAN_VERSION += 1
            Context.SaveChanges()
            Return Current
        End Using
    End Function

    ''' <summary>
    ''' Paged lane search over VLY_LANES_VO1. The depot is matched through the view's DPT_ID column,
    ''' so lanes are found by depot without a section. Type and State are exact matches, and
    ''' Description is a substring test.
    ''' </summary>
    Public Function TlyLanesGetByFilter(DepotId As Long, Optional Description As String = Nothing, Optional SectionId As Long = Nothing, Optional Type As String = Nothing, Optional State As String = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VLY_LANES_VO1) Implements IServiceMaintenance.TlyLanesGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VLY_LANES_VO1
                        Where o.LAN_DELETED = "N" AndAlso
                              (DepotId = 0 OrElse o.DPT_ID = DepotId) AndAlso
                              (String.IsNullOrEmpty(Description) OrElse o.LAN_DESCRIPTION.ToLower.Contains(Description.ToLower)) AndAlso
                              (SectionId = 0 OrElse o.LAN_SECTION_ID = SectionId) AndAlso
                              (String.IsNullOrEmpty(Type) OrElse o.LAN_TYPE = Type) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.LAN_STATE = State)
                        Order By o.LAN_CODE
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same six conditions as TlyLanesGetByFilter, the deleted test included.
    ''' </summary>
    Public Function TlyLanesGetByFilterCount(DepotId As Long, Optional Description As String = Nothing, Optional SectionId As Long = Nothing, Optional Type As String = Nothing, Optional State As String = Nothing) As Long Implements IServiceMaintenance.TlyLanesGetByFilterCount
        Using Context = NewContext()
            Dim query = From o In Context.VLY_LANES_VO1
                        Where o.LAN_DELETED = "N" AndAlso
                              (DepotId = 0 OrElse o.DPT_ID = DepotId) AndAlso
                              (String.IsNullOrEmpty(Description) OrElse o.LAN_DESCRIPTION.ToLower.Contains(Description.ToLower)) AndAlso
                              (SectionId = 0 OrElse o.LAN_SECTION_ID = SectionId) AndAlso
                              (String.IsNullOrEmpty(Type) OrElse o.LAN_TYPE = Type) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.LAN_STATE = State)
                        Order By o.LAN_CODE
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Soft delete with an audit stamp and a version increment.
    ''' </summary>
    Public Sub TlyLanesDelete(Id As Long, UName As String) Implements IServiceMaintenance.TlyLanesDelete
        Using Context = NewContext()
            Dim Current As TLY_LANES = Context.TLY_LANES.Find(Id)
            Current.LAN_DELETED = "Y"
            Current.LAN_MODIFIED_BY = UName
            Current.LAN_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.LAN_VERSION += 1
            Context.SaveChanges()
        End Using
    End Sub

    ''' <summary>
    ''' False when a non-deleted rack position sits in the lane, True otherwise.
    ''' </summary>
    Public Function TlyLanesEnabledToDeleted(LaneId As Long) As Boolean Implements IServiceMaintenance.TlyLanesEnabledToDeleted
        Using Context = NewContext()
            If Context.TLY_RACK_POSITIONS.Any(Function(o) o.RCP_LANE_ID = LaneId AndAlso o.RCP_DELETED = "N") Then Return False
            Return True
        End Using
    End Function

    ''' <summary>
    ''' Exact, case-insensitive code lookup among non-deleted lanes of one section. Returns the
    ''' first match or Nothing.
    ''' </summary>
    Public Function TlyLanesGetByCodeAndSection(SectionId As Long, Code As String) As TLY_LANES Implements IServiceMaintenance.TlyLanesGetByCodeAndSection
        Using Context = NewContext()
            Dim query = From o In Context.TLY_LANES Where o.LAN_DELETED = "N" AndAlso o.LAN_SECTION_ID = SectionId AndAlso o.LAN_CODE.ToLower = Code.ToLower Select o
            Return query.FirstOrDefault
        End Using
    End Function

    ''' <summary>
    ''' Paged rack-position search over VLY_RACK_POSITIONS_VO1 with thirteen optional conditions
    ''' plus the deleted test. Numeric ones such as column, height and depth match exactly and are
    ''' off at 0. Code and TypeRack are substring tests, and State and Pia are exact matches.
    ''' </summary>
    Public Function TlyRackPositionsByFilter(DepotId As Long, Skip As Long, Take As Long, SortExpression As String, Optional Code As String = Nothing, Optional SectionId As Long = Nothing, Optional LaneId As Long = Nothing, Optional Column As Long = Nothing, Optional Height As Long = Nothing, Optional PairOdd As String = Nothing, Optional Depth As Long = Nothing, Optional TypeRack As String = Nothing, Optional State As String = Nothing, Optional OwnerId As Long = Nothing, Optional ItemId As Long = Nothing, Optional Pia As String = Nothing) As List(Of VLY_RACK_POSITIONS_VO1) Implements IServiceMaintenance.TlyRackPositionsByFilter
        Using Context = NewContext()
            ' PairOdd: empty or "T" keeps every column, "P" keeps columns with remainder 0 when
            ' divided by 2, and "I" keeps remainder 1. Example: column 7 gives 7 Mod 2 = 1, so it
            ' passes with "I" and fails with "P". Any other text matches no row, because none of
            ' the branches is true.
            Dim query = From o In Context.VLY_RACK_POSITIONS_VO1
                        Where o.RCP_DELETED = "N" AndAlso
                              (DepotId = 0 OrElse o.SEC_DEPOT_ID = DepotId) AndAlso
                              (String.IsNullOrEmpty(Code) OrElse o.RCP_CODE.ToLower.Contains(Code.ToLower)) AndAlso
                              (SectionId = 0 OrElse o.LAN_SECTION_ID = SectionId) AndAlso
                              (LaneId = 0 OrElse o.RCP_LANE_ID = LaneId) AndAlso
                              (Column = 0 OrElse o.RCP_COLUMN = Column) AndAlso
                              (Height = 0 OrElse o.RCP_HEIGHT = Height) AndAlso
                              (String.IsNullOrEmpty(PairOdd) OrElse PairOdd = "T" OrElse (PairOdd = "P" AndAlso o.RCP_COLUMN Mod 2 = 0) OrElse (PairOdd = "I" AndAlso o.RCP_COLUMN Mod 2 = 1)) AndAlso
                              (Depth = 0 OrElse o.RCP_DEPTH = Depth) AndAlso
                              (String.IsNullOrEmpty(TypeRack) OrElse o.RCP_TYPE.ToLower.Contains(TypeRack.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.RCP_STATE = State) AndAlso
                              (OwnerId = 0 OrElse o.RCP_OWNER_ID = OwnerId) AndAlso
                              (ItemId = 0 OrElse o.RCP_ITEM_ID = ItemId) AndAlso
                              (String.IsNullOrEmpty(Pia) OrElse o.RCP_PIA = Pia)
                        Order By o.RCP_CODE
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same conditions as TlyRackPositionsByFilter, the PairOdd logic included, so
    ''' the two must be changed together.
    ''' </summary>
    Public Function TlyRackPositionsCountByFilter(DepotId As Long, Optional Code As String = Nothing, Optional SectionId As Long = Nothing, Optional LaneId As Long = Nothing, Optional Column As Long = Nothing, Optional Height As Long = Nothing, Optional PairOdd As String = Nothing, Optional Depth As Long = Nothing, Optional TypeRack As String = Nothing, Optional State As String = Nothing, Optional OwnerId As Long = Nothing, Optional ItemId As Long = Nothing, Optional Pia As String = Nothing) As Long Implements IServiceMaintenance.TlyRackPositionsCountByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VLY_RACK_POSITIONS_VO1
                        Where o.RCP_DELETED = "N" AndAlso
                              (DepotId = 0 OrElse o.SEC_DEPOT_ID = DepotId) AndAlso
                              (String.IsNullOrEmpty(Code) OrElse o.RCP_CODE.ToLower.Contains(Code.ToLower)) AndAlso
                              (SectionId = 0 OrElse o.LAN_SECTION_ID = SectionId) AndAlso
                              (LaneId = 0 OrElse o.RCP_LANE_ID = LaneId) AndAlso
                              (Column = 0 OrElse o.RCP_COLUMN = Column) AndAlso
                              (Height = 0 OrElse o.RCP_HEIGHT = Height) AndAlso
                              (String.IsNullOrEmpty(PairOdd) OrElse PairOdd = "T" OrElse (PairOdd = "P" AndAlso o.RCP_COLUMN Mod 2 = 0) OrElse (PairOdd = "I" AndAlso o.RCP_COLUMN Mod 2 = 1)) AndAlso
                              (Depth = 0 OrElse o.RCP_DEPTH = Depth) AndAlso
                              (String.IsNullOrEmpty(TypeRack) OrElse o.RCP_TYPE.ToLower.Contains(TypeRack.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.RCP_STATE = State) AndAlso
                              (OwnerId = 0 OrElse o.RCP_OWNER_ID = OwnerId) AndAlso
                              (ItemId = 0 OrElse o.RCP_ITEM_ID = ItemId) AndAlso
                              (String.IsNullOrEmpty(Pia) OrElse o.RCP_PIA = Pia)
                        Order By o.RCP_CODE
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Find by primary key on TLY_LANES. Soft-deleted lanes are included.
    ''' </summary>
    Public Function TlyLanesGetById(LaneId As Long) As TLY_LANES Implements IServiceMaintenance.TlyLanesGetById
        Using Context = NewContext()
            Return Context.TLY_LANES.Find(LaneId)
        End Using
    End Function

    ''' <summary>
    ''' Returns True whatever id is passed; no query runs.
    ''' </summary>
    Public Function TlyRackPositionsEnabledToDeleted(RackPositionId As Long) As Boolean Implements IServiceMaintenance.TlyRackPositionsEnabledToDeleted
        Using Context = NewContext()
            Return True
        End Using
    End Function

    ''' <summary>
    ''' Soft delete of a rack position with an audit stamp and a version increment.
    ''' </summary>
    Public Sub TlyRackPositionsDelete(Id As Long, UName As String) Implements IServiceMaintenance.TlyRackPositionsDelete
        Using Context = NewContext()
            Dim Current As TLY_RACK_POSITIONS = Context.TLY_RACK_POSITIONS.Find(Id)
            Current.RCP_DELETED = "Y"
            Current.RCP_MODIFIED_BY = UName
            Current.RCP_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.RCP_VERSION += 1
            Context.SaveChanges()
        End Using
    End Sub

    ''' <summary>
    ''' Platform-area drop-down. State defaults to "I", so platform areas whose PTA_STATE is "I" are
    ''' left out unless the caller passes Nothing or an empty string.
    ''' </summary>
    Public Function TlyPlatformsAreasGetCList(Optional State As String = "I") As List(Of TLY_PLATFORMS_AREAS_VL) Implements IServiceMaintenance.TlyPlatformsAreasGetCList
        Using Context = NewContext()
            Dim lst As New List(Of TLY_PLATFORMS_AREAS_VL)
            lst.Add(New TLY_PLATFORMS_AREAS_VL With {.PTA_ID = CLng(Util.DropDownListFirstValue()(1)), .PTA_DESCRIPTION = Util.DropDownListFirstValue()(0)})
            Dim query = From o In Context.TLY_PLATFORMS_AREAS
                        Where o.PTA_DELETED = "N" AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.PTA_STATE <> State)
                        Order By o.PTA_DESCRIPTION
                        Select o.PTA_ID, o.PTA_DESCRIPTION
            For Each x In query
                lst.Add(New TLY_PLATFORMS_AREAS_VL With {.PTA_ID = x.PTA_ID, .PTA_DESCRIPTION = x.PTA_DESCRIPTION})
            Next
            Return lst
        End Using
    End Function

    ''' <summary>
    ''' Paged platform-area search over VLY_PLATFORMS_AREAS_VO1: description substring, exact state
    ''' and its own PTA_DELETED test. Default order is PTA_CODE.
    ''' </summary>
    Public Function TlyPlatformsAreasGetByFilter(Optional Description As String = Nothing, Optional State As String = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VLY_PLATFORMS_AREAS_VO1) Implements IServiceMaintenance.TlyPlatformsAreasGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VLY_PLATFORMS_AREAS_VO1
                        Where o.PTA_DELETED = "N" AndAlso
                              (String.IsNullOrEmpty(Description) OrElse o.PTA_DESCRIPTION.ToLower.Contains(Description.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.PTA_STATE = State)
                        Order By o.PTA_CODE
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same three conditions as TlyPlatformsAreasGetByFilter.
    ''' </summary>
    Public Function TlyPlatformsAreasGetByFilterCount(Optional Description As String = Nothing, Optional State As String = Nothing) As Long Implements IServiceMaintenance.TlyPlatformsAreasGetByFilterCount
        Using Context = NewContext()
            Dim query = From o In Context.VLY_PLATFORMS_AREAS_VO1
                        Where o.PTA_DELETED = "N" AndAlso
                              (String.IsNullOrEmpty(Description) OrElse o.PTA_DESCRIPTION.ToLower.Contains(Description.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.PTA_STATE = State)
                        Order By o.PTA_CODE
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Inserts a platform area with its id from TLY_PLATFORMS_AREAS_SEQ, the audit stamp, version 1
    ''' and deleted flag "N".
    ''' </summary>
    Public Function TlyPlatformsAreasCreate(o As TLY_PLATFORMS_AREAS, UName As String) As TLY_PLATFORMS_AREAS Implements IServiceMaintenance.TlyPlatformsAreasCreate
        Using Context = NewContext()
            o.PTA_ID = Util.GetSequence("TLY_PLATFORMS_AREAS_SEQ", Context)
            Dim Now As Date = Util.GetCurrentDate(Context)
            o.PTA_CREATED_BY = UName
            o.PTA_CREATED_ON = Now
            o.PTA_MODIFIED_BY = UName
            o.PTA_MODIFIED_ON = Now
            o.PTA_VERSION = 1
            o.PTA_DELETED = "N"
            Context.TLY_PLATFORMS_AREAS.Add(o)
            Context.SaveChanges()
            Return o
        End Using
    End Function

    ''' <summary>
    ''' Copies code, description, depot and state, then stamps the modifier and adds one to the
    ''' version.
    ''' </summary>
    Public Function TlyPlatformsAreasUpdate(o As TLY_PLATFORMS_AREAS, UName As String) As TLY_PLATFORMS_AREAS Implements IServiceMaintenance.TlyPlatformsAreasUpdate
        Using Context = NewContext()
            Dim Current As TLY_PLATFORMS_AREAS = Context.TLY_PLATFORMS_AREAS.Find(o.PTA_ID)
            Current.PTA_CODE = o.PTA_CODE
            Current.PTA_DESCRIPTION = o.PTA_DESCRIPTION
            Current.PTA_DEPOT_ID = o.PTA_DEPOT_ID
            Current.PTA_STATE = o.PTA_STATE
            Current.PTA_MODIFIED_BY = UName
            Current.PTA_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.PTA_VERSION += 1
            Context.SaveChanges()
            Return Current
        End Using
    End Function

    ''' <summary>
    ''' Soft delete with an audit stamp and a version increment.
    ''' </summary>
    Public Sub TlyPlatformsAreasDelete(Id As Long, UName As String) Implements IServiceMaintenance.TlyPlatformsAreasDelete
        Using Context = NewContext()
            Dim Current As TLY_PLATFORMS_AREAS = Context.TLY_PLATFORMS_AREAS.Find(Id)
            Current.PTA_DELETED = "Y"
            Current.PTA_MODIFIED_BY = UName
            Current.PTA_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.PTA_VERSION += 1
            Context.SaveChanges()
        End Using
    End Sub

    ''' <summary>
    ''' Returns every non-deleted platform area of the depot whose code matches ignoring case, as a
    ''' list. The caller decides from the count whether the code is taken.
    ''' </summary>
    Public Function TlyPlatformsAreasGetByCode(DepotId As Long, Code As String) As List(Of TLY_PLATFORMS_AREAS) Implements IServiceMaintenance.TlyPlatformsAreasGetByCode
        Using Context = NewContext()
            Dim query = From o In Context.TLY_PLATFORMS_AREAS Where o.PTA_DELETED = "N" AndAlso o.PTA_DEPOT_ID = DepotId AndAlso o.PTA_CODE.ToLower = Code.ToLower Select o
            Return query.ToList
        End Using
    End Function

    ''' <summary>
    ''' Returns True whatever id is passed; no query runs.
    ''' </summary>
    Public Function TlyPlatformsAreasEnabledToDeleted(PlatformsAreasId As Long) As Boolean Implements IServiceMaintenance.TlyPlatformsAreasEnabledToDeleted
        Using Context = NewContext()
            Return True
        End Using
    End Function

    ''' <summary>
    ''' Paged platform search over VLY_PLATFORMS_VO1. Every parameter is required here, but an empty
    ''' description or state and a depot of 0 still switch those conditions off.
    ''' </summary>
    Public Function TlyPlatformsGetByFilter(Description As String, State As String, DepotId As Long, Skip As Long, Take As Long, SortExpression As String) As List(Of VLY_PLATFORMS_VO1) Implements IServiceMaintenance.TlyPlatformsGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VLY_PLATFORMS_VO1
                        Where o.PTF_DELETED = "N" AndAlso
                              (String.IsNullOrEmpty(Description) OrElse o.PTF_DESCRIPTION.ToLower.Contains(Description.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.PTF_STATE = State) AndAlso
                              (DepotId = 0 OrElse o.DPT_ID = DepotId)
                        Order By o.PTF_CODE
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same four conditions as TlyPlatformsGetByFilter.
    ''' </summary>
    Public Function TlyPlatformsGetByFilterCount(Description As String, State As String, DepotId As Long) As Long Implements IServiceMaintenance.TlyPlatformsGetByFilterCount
        Using Context = NewContext()
            Dim query = From o In Context.VLY_PLATFORMS_VO1
                        Where o.PTF_DELETED = "N" AndAlso
                              (String.IsNullOrEmpty(Description) OrElse o.PTF_DESCRIPTION.ToLower.Contains(Description.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.PTF_STATE = State) AndAlso
                              (DepotId = 0 OrElse o.DPT_ID = DepotId)
                        Order By o.PTF_CODE
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Sets PTF_DELETED to "Y" and returns the tracked row. Id is declared ByRef but only read, so
    ''' the caller's variable is unchanged. No modifier, date or version is touched.
    ''' </summary>
    Public Function TlyPlatformsDelete(ByRef Id As Long, UName As String) Implements IServiceMaintenance.TlyPlatformsDelete
        Using Context = NewContext()
            Dim Current As TLY_PLATFORMS = Context.TLY_PLATFORMS.Find(Id)
            Current.PTF_DELETED = "Y"
            Context.SaveChanges()
            Return Current
        End Using
    End Function

    ''' <summary>
    ''' Rack-type drop-down of non-deleted types ordered by description. Types whose RCT_STATE
    ''' equals State are excluded.
    ''' </summary>
    Public Function TlyRackTypesGetCList(Optional State As String = Nothing) As List(Of TLY_RACK_TYPES_VL) Implements IServiceMaintenance.TlyRackTypesGetCList
        Using Context = NewContext()
            Dim lst As New List(Of TLY_RACK_TYPES_VL)
            lst.Add(New TLY_RACK_TYPES_VL With {.RCT_ID = CLng(Util.DropDownListFirstValue()(1)), .RCT_DESCRIPTION = Util.DropDownListFirstValue()(0)})
            Dim query = From o In Context.TLY_RACK_TYPES
                        Where o.RCT_DELETED = "N" AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.RCT_STATE <> State)
                        Order By o.RCT_DESCRIPTION
                        Select o.RCT_ID, o.RCT_DESCRIPTION
            For Each x In query
                lst.Add(New TLY_RACK_TYPES_VL With {.RCT_ID = x.RCT_ID, .RCT_DESCRIPTION = x.RCT_DESCRIPTION})
            Next
            Return lst
        End Using
    End Function

    ''' <summary>
    ''' Returns every non-deleted rack type whose code matches ignoring case, as a list, so an empty
    ''' list means the code is free.
    ''' </summary>
    Public Function TlyRackTypesGetByCode(Code As String) As List(Of TLY_RACK_TYPES) Implements IServiceMaintenance.TlyRackTypesGetByCode
        Using Context = NewContext()
            Dim query = From o In Context.TLY_RACK_TYPES Where o.RCT_DELETED = "N" AndAlso o.RCT_CODE.ToLower = Code.ToLower Select o
            Return query.ToList
        End Using
    End Function

    ''' <summary>
    ''' Paged rack-type search on the TLY_RACK_TYPES table, returning entities. Description is
    ''' required but may be empty. Default order is RCT_CODE.
    ''' </summary>
    Public Function TlyRackTypesGetByFilter(Description As String, Optional State As String = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of TLY_RACK_TYPES) Implements IServiceMaintenance.TlyRackTypesGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.TLY_RACK_TYPES
                        Where o.RCT_DELETED = "N" AndAlso
                              (String.IsNullOrEmpty(Description) OrElse o.RCT_DESCRIPTION.ToLower.Contains(Description.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.RCT_STATE = State)
                        Order By o.RCT_CODE
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same three conditions as TlyRackTypesGetByFilter.
    ''' </summary>
    Public Function TlyRackTypesGetByFilterCount(Description As String, Optional State As String = Nothing) As Long Implements IServiceMaintenance.TlyRackTypesGetByFilterCount
        Using Context = NewContext()
            Dim query = From o In Context.TLY_RACK_TYPES
                        Where o.RCT_DELETED = "N" AndAlso
                              (String.IsNullOrEmpty(Description) OrElse o.RCT_DESCRIPTION.ToLower.Contains(Description.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.RCT_STATE = State)
                        Order By o.RCT_CODE
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Inserts a rack type with its id from TLY_RACK_TYPES_SEQ, the audit stamp, version 1 and
    ''' deleted flag "N".
    ''' </summary>
    Public Function TlyRackTypesCreate(o As TLY_RACK_TYPES, UName As String) As TLY_RACK_TYPES Implements IServiceMaintenance.TlyRackTypesCreate
        Using Context = NewContext()
            o.RCT_ID = Util.GetSequence("TLY_RACK_TYPES_SEQ", Context)
            Dim Now As Date = Util.GetCurrentDate(Context)
            o.RCT_CREATED_BY = UName
            o.RCT_CREATED_ON = Now
            o.RCT_MODIFIED_BY = UName
            o.RCT_MODIFIED_ON = Now
            o.RCT_VERSION = 1
            o.RCT_DELETED = "N"
            Context.TLY_RACK_TYPES.Add(o)
            Context.SaveChanges()
            Return o
        End Using
    End Function

    ''' <summary>
    ''' Copies code, description and state, then stamps the modifier and adds one to the version.
    ''' </summary>
    Public Function TlyRackTypesUpdate(o As TLY_RACK_TYPES, UName As String) As TLY_RACK_TYPES Implements IServiceMaintenance.TlyRackTypesUpdate
        Using Context = NewContext()
            Dim Current As TLY_RACK_TYPES = Context.TLY_RACK_TYPES.Find(o.RCT_ID)
            Current.RCT_CODE = o.RCT_CODE
            Current.RCT_DESCRIPTION = o.RCT_DESCRIPTION
            Current.RCT_STATE = o.RCT_STATE
            Current.RCT_MODIFIED_BY = UName
            Current.RCT_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.RCT_VERSION += 1
            Context.SaveChanges()
            Return Current
        End Using
    End Function

    ''' <summary>
    ''' Soft delete with an audit stamp and a version increment.
    ''' </summary>
    Public Sub TlyRackTypesDelete(RctId As Long, UName As String) Implements IServiceMaintenance.TlyRackTypesDelete
        Using Context = NewContext()
            Dim Current As TLY_RACK_TYPES = Context.TLY_RACK_TYPES.Find(RctId)
            Current.RCT_DELETED = "Y"
            Current.RCT_MODIFIED_BY = UName
            Current.RCT_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.RCT_VERSION += 1
            Context.SaveChanges()
        End Using
    End Sub

    ''' <summary>
    ''' False when a non-deleted rack position uses this rack type through RCP_RACK_TYPE_ID, True
    ''' otherwise.
    ''' </summary>
    Public Function TlyRackTypesEnabledToDeleted(RackTypesId As Long) As Boolean Implements IServiceMaintenance.TlyRackTypesEnabledToDeleted
        Using Context = NewContext()
            If Context.TLY_RACK_POSITIONS.Any(Function(o) o.RCP_RACK_TYPE_ID = RackTypesId AndAlso o.RCP_DELETED = "N") Then Return False
            Return True
        End Using
    End Function

    ''' <summary>
    ''' Inbound-type drop-down for one owner and depot, each off at 0, ordered by description. There
    ''' is no state parameter.
    ''' </summary>
    Public Function TmtInboundTypesGetCList(OwnerId As Long, DepotId As Long) As List(Of TMT_INBOUND_TYPES_VL) Implements IServiceMaintenance.TmtInboundTypesGetCList
        Using Context = NewContext()
            Dim lst As New List(Of TMT_INBOUND_TYPES_VL)
            lst.Add(New TMT_INBOUND_TYPES_VL With {.IBT_ID = CLng(Util.DropDownListFirstValue()(1)), .IBT_DESCRIPTION = Util.DropDownListFirstValue()(0)})
            Dim query = From o In Context.TMT_INBOUND_TYPES
                        Where o.IBT_DELETED = "N" AndAlso
                              (OwnerId = 0 OrElse o.IBT_OWNER_ID = OwnerId) AndAlso
                              (DepotId = 0 OrElse o.IBT_DEPOT_ID = DepotId)
                        Order By o.IBT_DESCRIPTION
                        Select o.IBT_ID, o.IBT_DESCRIPTION
            For Each x In query
                lst.Add(New TMT_INBOUND_TYPES_VL With {.IBT_ID = x.IBT_ID, .IBT_DESCRIPTION = x.IBT_DESCRIPTION})
            Next
            Return lst
        End Using
    End Function

    ''' <summary>
    ''' Paged inbound-type search over VMT_INBOUND_TYPES_VO1: description substring, exact state,
    ''' owner and depot ids. Default order is IBT_CODE.
    ''' </summary>
    Public Function TmtInboundTypesGetByFilter(Optional Description As String = Nothing, Optional State As String = Nothing, Optional OwnerId As Long = Nothing, Optional DepotId As Long = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VMT_INBOUND_TYPES_VO1) Implements IServiceMaintenance.TmtInboundTypesGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_INBOUND_TYPES_VO1
                        Where (String.IsNullOrEmpty(Description) OrElse o.IBT_DESCRIPTION.ToLower.Contains(Description.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.IBT_STATE = State) AndAlso
                              (OwnerId = 0 OrElse o.IBT_OWNER_ID = OwnerId) AndAlso
                              (DepotId = 0 OrElse o.IBT_DEPOT_ID = DepotId)
                        Order By o.IBT_CODE
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same four conditions as TmtInboundTypesGetByFilter.
    ''' </summary>
    Public Function TmtInboundTypesGetByFilterCount(Optional Description As String = Nothing, Optional State As String = Nothing, Optional OwnerId As Long = Nothing, Optional DepotId As Long = Nothing) As Long Implements IServiceMaintenance.TmtInboundTypesGetByFilterCount
        Using Context = NewContext()
            Dim query = From o In Context.VMT_INBOUND_TYPES_VO1
                        Where (String.IsNullOrEmpty(Description) OrElse o.IBT_DESCRIPTION.ToLower.Contains(Description.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.IBT_STATE = State) AndAlso
                              (OwnerId = 0 OrElse o.IBT_OWNER_ID = OwnerId) AndAlso
                              (DepotId = 0 OrElse o.IBT_DEPOT_ID = DepotId)
                        Order By o.IBT_CODE
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Exact, case-insensitive code lookup among non-deleted inbound types of one owner and one
    ''' depot. Despite the name, the depot is part of the key too.
    ''' </summary>
    Public Function TmtInboundTypesGetByCodeAndOwner(Code As String, OwnerId As Long, DepotId As Long) As TMT_INBOUND_TYPES Implements IServiceMaintenance.TmtInboundTypesGetByCodeAndOwner
        Using Context = NewContext()
            Dim query = From o In Context.TMT_INBOUND_TYPES Where o.IBT_DELETED = "N" AndAlso o.IBT_CODE.ToLower = Code.ToLower AndAlso o.IBT_OWNER_ID = OwnerId AndAlso o.IBT_DEPOT_ID = DepotId Select o
            Return query.FirstOrDefault
        End Using
    End Function

    ''' <summary>
    ''' Inserts an inbound type with its id from TMT_INBOUND_TYPES_SEQ, the audit stamp, version 1
    ''' and deleted flag "N".
    ''' </summary>
    Public Function TmtInboundTypesCreate(o As TMT_INBOUND_TYPES, UName As String) As TMT_INBOUND_TYPES Implements IServiceMaintenance.TmtInboundTypesCreate
        Using Context = NewContext()
            o.IBT_ID = Util.GetSequence("TMT_INBOUND_TYPES_SEQ", Context)
            Dim Now As Date = Util.GetCurrentDate(Context)
            o.IBT_CREATED_BY = UName
            o.IBT_CREATED_ON = Now
            o.IBT_MODIFIED_BY = UName
            o.IBT_MODIFIED_ON = Now
            o.IBT_VERSION = 1
            o.IBT_DELETED = "N"
            Context.TMT_INBOUND_TYPES.Add(o)
            Context.SaveChanges()
            Return o
        End Using
    End Function

    ''' <summary>
    ''' Copies owner, depot, code, description, state, the lot, expiry, created-date and serial
    ''' columns and the default QA state. Then it stamps the modifier and adds one to the version.
    ''' </summary>
    Public Function TmtInboundTypesUpdate(o As TMT_INBOUND_TYPES, UName As String) As TMT_INBOUND_TYPES Implements IServiceMaintenance.TmtInboundTypesUpdate
        Using Context = NewContext()
            Dim Current As TMT_INBOUND_TYPES = Context.TMT_INBOUND_TYPES.Find(o.IBT_ID)
            Current.IBT_OWNER_ID = o.IBT_OWNER_ID
            Current.IBT_DEPOT_ID = o.IBT_DEPOT_ID
            Current.IBT_CODE = o.IBT_CODE
            Current.IBT_DESCRIPTION = o.IBT_DESCRIPTION
            Current.IBT_STATE = o.IBT_STATE
            Current.IBT_LOT = o.IBT_LOT
            Current.IBT_EXPIRY_DATE = o.IBT_EXPIRY_DATE
            Current.IBT_CREATED_DATE = o.IBT_CREATED_DATE
            Current.IBT_SERIAL = o.IBT_SERIAL
            Current.IBT_DEFAULT_QA_STATE_ID = o.IBT_DEFAULT_QA_STATE_ID
            Current.IBT_MODIFIED_BY = UName
            Current.IBT_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.IBT_VERSION += 1
            Context.SaveChanges()
            Return Current
        End Using
    End Function

    ''' <summary>
    ''' Soft delete with an audit stamp and a version increment.
    ''' </summary>
    Public Sub TmtInboundTypesDelete(InboundTypeId As Long, UName As String) Implements IServiceMaintenance.TmtInboundTypesDelete
        Using Context = NewContext()
            Dim Current As TMT_INBOUND_TYPES = Context.TMT_INBOUND_TYPES.Find(InboundTypeId)
            Current.IBT_DELETED = "Y"
            Current.IBT_MODIFIED_BY = UName
            Current.IBT_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.IBT_VERSION += 1
            Context.SaveChanges()
        End Using
    End Sub

    ''' <summary>
    ''' False when a non-deleted inbound order uses the type through IBO_INBOUNDTYPE_ID, True
    ''' otherwise.
    ''' </summary>
    Public Function TmtInboundTypesEnabledToDeleted(InboundTypeId As Long) As Boolean Implements IServiceMaintenance.TmtInboundTypesEnabledToDeleted
        Using Context = NewContext()
            If Context.TIB_INBOUND_ORDERS.Any(Function(o) o.IBO_INBOUNDTYPE_ID = InboundTypeId AndAlso o.IBO_DELETED = "N") Then Return False
            Return True
        End Using
    End Function

    ''' <summary>
    ''' Outbound-type drop-down for one owner and depot, each off at 0, ordered by description.
    ''' </summary>
    Public Function TmtOutboundTypesGetCList(OwnerId As Long, DepotId As Long) As List(Of TMT_OUTBOUND_TYPES_VL) Implements IServiceMaintenance.TmtOutboundTypesGetCList
        Using Context = NewContext()
            Dim lst As New List(Of TMT_OUTBOUND_TYPES_VL)
            lst.Add(New TMT_OUTBOUND_TYPES_VL With {.OBT_ID = CLng(Util.DropDownListFirstValue()(1)), .OBT_DESCRIPTION = Util.DropDownListFirstValue()(0)})
            Dim query = From o In Context.TMT_OUTBOUND_TYPES
                        Where o.OBT_DELETED = "N" AndAlso
                              (OwnerId = 0 OrElse o.OBT_OWNER_ID = OwnerId) AndAlso
                              (DepotId = 0 OrElse o.OBT_DEPOT_ID = DepotId)
                        Order By o.OBT_DESCRIPTION
                        Select o.OBT_ID, o.OBT_DESCRIPTION
            For Each x In query
                lst.Add(New TMT_OUTBOUND_TYPES_VL With {.OBT_ID = x.OBT_ID, .OBT_DESCRIPTION = x.OBT_DESCRIPTION})
            Next
            Return lst
        End Using
    End Function

    ''' <summary>
    ''' Paged outbound-type search on the TMT_OUTBOUND_TYPES table, returning entities rather than
    ''' view rows, with its own deleted test. Default order is OBT_CODE.
    ''' </summary>
    Public Function TmtOutboundTypesGetByFilter(Optional Description As String = Nothing, Optional State As String = Nothing, Optional OwnerId As Long = Nothing, Optional DepotId As Long = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of TMT_OUTBOUND_TYPES) Implements IServiceMaintenance.TmtOutboundTypesGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.TMT_OUTBOUND_TYPES
                        Where o.OBT_DELETED = "N" AndAlso
                              (String.IsNullOrEmpty(Description) OrElse o.OBT_DESCRIPTION.ToLower.Contains(Description.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.OBT_STATE = State) AndAlso
                              (OwnerId = 0 OrElse o.OBT_OWNER_ID = OwnerId) AndAlso
                              (DepotId = 0 OrElse o.OBT_DEPOT_ID = DepotId)
                        Order By o.OBT_CODE
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same five conditions as TmtOutboundTypesGetByFilter.
    ''' </summary>
    Public Function TmtOutboundTypesGetByFilterCount(Optional Description As String = Nothing, Optional State As String = Nothing, Optional OwnerId As Long = Nothing, Optional DepotId As Long = Nothing) As Long Implements IServiceMaintenance.TmtOutboundTypesGetByFilterCount
        Using Context = NewContext()
            Dim query = From o In Context.TMT_OUTBOUND_TYPES
                        Where o.OBT_DELETED = "N" AndAlso
                              (String.IsNullOrEmpty(Description) OrElse o.OBT_DESCRIPTION.ToLower.Contains(Description.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.OBT_STATE = State) AndAlso
                              (OwnerId = 0 OrElse o.OBT_OWNER_ID = OwnerId) AndAlso
                              (DepotId = 0 OrElse o.OBT_DEPOT_ID = DepotId)
                        Order By o.OBT_CODE
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Exact, case-insensitive code lookup among non-deleted outbound types of one owner and one
    ''' depot. Returns the first match or Nothing.
    ''' </summary>
    Public Function TmtOutboundTypesGetByCodeAndOwner(Code As String, OwnerId As Long, DepotId As Long) As TMT_OUTBOUND_TYPES Implements IServiceMaintenance.TmtOutboundTypesGetByCodeAndOwner
        Using Context = NewContext()
            Dim query = From o In Context.TMT_OUTBOUND_TYPES Where o.OBT_DELETED = "N" AndAlso o.OBT_CODE.ToLower = Code.ToLower AndAlso o.OBT_OWNER_ID = OwnerId AndAlso o.OBT_DEPOT_ID = DepotId Select o
            Return query.FirstOrDefault
        End Using
    End Function

    ''' <summary>
    ''' Inserts an outbound type with its id from TMT_OUTBOUND_TYPES_SEQ, the audit stamp, version 1
    ''' and deleted flag "N".
    ''' </summary>
    Public Function TmtOutboundTypesCreate(o As TMT_OUTBOUND_TYPES, UName As String) As TMT_OUTBOUND_TYPES Implements IServiceMaintenance.TmtOutboundTypesCreate
        Using Context = NewContext()
            o.OBT_ID = Util.GetSequence("TMT_OUTBOUND_TYPES_SEQ", Context)
            Dim Now As Date = Util.GetCurrentDate(Context)
            o.OBT_CREATED_BY = UName
            o.OBT_CREATED_ON = Now
            o.OBT_MODIFIED_BY = UName
            o.OBT_MODIFIED_ON = Now
            o.OBT_VERSION = 1
            o.OBT_DELETED = "N"
            Context.TMT_OUTBOUND_TYPES.Add(o)
            Context.SaveChanges()
            Return o
        End Using
    End Function

    ''' <summary>
    ''' Copies both codes, description, state, depot and owner, then stamps the modifier and adds
    ''' one to the version.
    ''' </summary>
    Public Function TmtOutboundTypesUpdate(o As TMT_OUTBOUND_TYPES, UName As String) As TMT_OUTBOUND_TYPES Implements IServiceMaintenance.TmtOutboundTypesUpdate
        Using Context = NewContext()
            Dim Current As TMT_OUTBOUND_TYPES = Context.TMT_OUTBOUND_TYPES.Find(o.OBT_ID)
            Current.OBT_CODE = o.OBT_CODE
            Current.OBT_CODE2 = o.OBT_CODE2
            Current.OBT_DESCRIPTION = o.OBT_DESCRIPTION
            Current.OBT_STATE = o.OBT_STATE
            Current.OBT_DEPOT_ID = o.OBT_DEPOT_ID
            Current.OBT_OWNER_ID = o.OBT_OWNER_ID
            Current.OBT_MODIFIED_BY = UName
            Current.OBT_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.OBT_VERSION += 1
            Context.SaveChanges()
            Return Current
        End Using
    End Function

    ''' <summary>
    ''' Soft delete with an audit stamp and a version increment.
    ''' </summary>
    Public Sub TmtOutboundTypesDelete(id As Long, UName As String) Implements IServiceMaintenance.TmtOutboundTypesDelete
        Using Context = NewContext()
            Dim Current As TMT_OUTBOUND_TYPES = Context.TMT_OUTBOUND_TYPES.Find(id)
            Current.OBT_DELETED = "Y"
            Current.OBT_MODIFIED_BY = UName
            Current.OBT_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.OBT_VERSION += 1
            Context.SaveChanges()
        End Using
    End Sub

    ''' <summary>
    ''' Returns True whatever id is passed; no query runs.
    ''' </summary>
    Public Function TmtOutboundTypesEnabledToDeleted(OutboundTypeId As Long) As Boolean Implements IServiceMaintenance.TmtOutboundTypesEnabledToDeleted
        Using Context = NewContext()
            Return True
        End Using
    End Function

    ''' <summary>
    ''' Task-type drop-down of every non-deleted task type ordered by name, with no parameters.
    ''' </summary>
    Public Function TmtTaskTypesGetByCList() As List(Of TMT_TASK_TYPES_VL) Implements IServiceMaintenance.TmtTaskTypesGetByCList
        Using Context = NewContext()
            Dim lst As New List(Of TMT_TASK_TYPES_VL)
            lst.Add(New TMT_TASK_TYPES_VL With {.TTT_ID = CLng(Util.DropDownListFirstValue()(1)), .TTT_NAME = Util.DropDownListFirstValue()(0)})
            Dim query = From o In Context.TMT_TASK_TYPES
                        Where o.TTT_DELETED = "N"
                        Order By o.TTT_NAME
                        Select o.TTT_ID, o.TTT_NAME
            For Each x In query
                lst.Add(New TMT_TASK_TYPES_VL With {.TTT_ID = x.TTT_ID, .TTT_NAME = x.TTT_NAME})
            Next
            Return lst
        End Using
    End Function

    ''' <summary>
    ''' Paged incident-type search over VMT_INCIDENT_TYPES_VO1: name substring, exact state, owner
    ''' and depot ids. The default order is by name, as there is no code column in the sort.
    ''' </summary>
    Public Function TmtIncidentTypesGetByFilter(Optional Name As String = Nothing, Optional State As String = Nothing, Optional OwnerId As Long = Nothing, Optional DepotId As Long = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VMT_INCIDENT_TYPES_VO1) Implements IServiceMaintenance.TmtIncidentTypesGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_INCIDENT_TYPES_VO1
                        Where (String.IsNullOrEmpty(Name) OrElse o.TIT_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.TIT_STATE = State) AndAlso
                              (OwnerId = 0 OrElse o.TIT_OWNER_ID = OwnerId) AndAlso
                              (DepotId = 0 OrElse o.TIT_DEPOT_ID = DepotId)
                        Order By o.TIT_NAME
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same four conditions as TmtIncidentTypesGetByFilter.
    ''' </summary>
    Public Function TmtIncidentTypesGetByFilterCount(Optional Name As String = Nothing, Optional State As String = Nothing, Optional OwnerId As Long = Nothing, Optional DepotId As Long = Nothing) As Long Implements IServiceMaintenance.TmtIncidentTypesGetByFilterCount
        Using Context = NewContext()
            Dim query = From o In Context.VMT_INCIDENT_TYPES_VO1
                        Where (String.IsNullOrEmpty(Name) OrElse o.TIT_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.TIT_STATE = State) AndAlso
                              (OwnerId = 0 OrElse o.TIT_OWNER_ID = OwnerId) AndAlso
                              (DepotId = 0 OrElse o.TIT_DEPOT_ID = DepotId)
                        Order By o.TIT_NAME
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Ids arrive as strings and are converted with CLng, so "07" becomes 7, while text that is not
    ''' numeric makes CLng throw. Matches a non-deleted incident type by lowered name within one
    ''' task type, owner and depot.
    ''' </summary>
    Public Function TmtIncidentTypesGetByName(Name As String, TaskTypeId As String, OwnerId As String, DepotId As String) As TMT_INCIDENT_TYPES Implements IServiceMaintenance.TmtIncidentTypesGetByName
        Using Context = NewContext()
            Dim query = From o In Context.TMT_INCIDENT_TYPES Where o.TIT_DELETED = "N" AndAlso o.TIT_NAME.ToLower = Name.ToLower AndAlso o.TIT_TASKTYPE_ID = CLng(TaskTypeId) AndAlso o.TIT_OWNER_ID = CLng(OwnerId) AndAlso o.TIT_DEPOT_ID = CLng(DepotId) Select o
            Return query.FirstOrDefault
        End Using
    End Function

    ''' <summary>
    ''' Inserts an incident type with its id from TMT_INCIDENT_TYPES_SEQ, the audit stamp, version 1
    ''' and deleted flag "N".
    ''' </summary>
    Public Function TmtIncidentTypesCreate(o As TMT_INCIDENT_TYPES, UName As String) As TMT_INCIDENT_TYPES Implements IServiceMaintenance.TmtIncidentTypesCreate
        Using Context = NewContext()
            o.TIT_ID = Util.GetSequence("TMT_INCIDENT_TYPES_SEQ", Context)
            Dim Now As Date = Util.GetCurrentDate(Context)
            o.TIT_CREATED_BY = UName
            o.TIT_CREATED_ON = Now
            o.TIT_MODIFIED_BY = UName
            o.TIT_MODIFIED_ON = Now
            o.TIT_VERSION = 1
            o.TIT_DELETED = "N"
            Context.TMT_INCIDENT_TYPES.Add(o)
            Context.SaveChanges()
            Return o
        End Using
    End Function

    ''' <summary>
    ''' Copies depot, name, owner, priority, state and task type, then stamps the modifier and adds
    ''' one to the version.
    ''' </summary>
    Public Function TmtIncidentTypesUpdate(o As TMT_INCIDENT_TYPES, UName As String) As TMT_INCIDENT_TYPES Implements IServiceMaintenance.TmtIncidentTypesUpdate
        Using Context = NewContext()
            Dim Current As TMT_INCIDENT_TYPES = Context.TMT_INCIDENT_TYPES.Find(o.TIT_ID)
            Current.TIT_DEPOT_ID = o.TIT_DEPOT_ID
            Current.TIT_NAME = o.TIT_NAME
            Current.TIT_OWNER_ID = o.TIT_OWNER_ID
            Current.TIT_PRIORITY = o.TIT_PRIORITY
            Current.TIT_STATE = o.TIT_STATE
            Current.TIT_TASKTYPE_ID = o.TIT_TASKTYPE_ID
            Current.TIT_MODIFIED_BY = UName
            Current.TIT_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.TIT_VERSION += 1
            Context.SaveChanges()
            Return Current
        End Using
    End Function

    ''' <summary>
    ''' Soft delete with an audit stamp and a version increment.
    ''' </summary>
    Public Sub TmtIncidentTypesDelete(Id As Long, UName As String) Implements IServiceMaintenance.TmtIncidentTypesDelete
        Using Context = NewContext()
            Dim Current As TMT_INCIDENT_TYPES = Context.TMT_INCIDENT_TYPES.Find(Id)
            Current.TIT_DELETED = "Y"
            Current.TIT_MODIFIED_BY = UName
            Current.TIT_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.TIT_VERSION += 1
            Context.SaveChanges()
        End Using
    End Sub

    ''' <summary>
    ''' Returns True whatever id is passed; no query runs.
    ''' </summary>
    Public Function TmtIncidentTypesEnabledToDeleted(IncidentTypeId As Long) As Boolean Implements IServiceMaintenance.TmtIncidentTypesEnabledToDeleted
        Using Context = NewContext()
            Return True
        End Using
    End Function

    ''' <summary>
    ''' Paged terminal-type search on the TMT_TERMINAL_TYPES table: name substring, exact state, own
    ''' deleted test, default order TTT_CODE.
    ''' </summary>
    Public Function TmtTerminalTypesGetByFilter(Optional Name As String = Nothing, Optional State As String = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of TMT_TERMINAL_TYPES) Implements IServiceMaintenance.TmtTerminalTypesGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.TMT_TERMINAL_TYPES
                        Where o.TTT_DELETED = "N" AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.TTT_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.TTT_STATE = State)
                        Order By o.TTT_CODE
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same three conditions as TmtTerminalTypesGetByFilter.
    ''' </summary>
    Public Function TmtTerminalTypesGetByFilterCount(Optional Name As String = Nothing, Optional State As String = Nothing) As Long Implements IServiceMaintenance.TmtTerminalTypesGetByFilterCount
        Using Context = NewContext()
            Dim query = From o In Context.TMT_TERMINAL_TYPES
                        Where o.TTT_DELETED = "N" AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.TTT_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.TTT_STATE = State)
                        Order By o.TTT_CODE
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Inserts a terminal type with its id from TMT_TERMINAL_TYPES_SEQ, the audit stamp, version 1
    ''' and deleted flag "N".
    ''' </summary>
    Public Function TmtTerminalTypesCreate(o As TMT_TERMINAL_TYPES, UName As String) As TMT_TERMINAL_TYPES Implements IServiceMaintenance.TmtTerminalTypesCreate
        Using Context = NewContext()
            o.TTT_ID = Util.GetSequence("TMT_TERMINAL_TYPES_SEQ", Context)
            Dim Now As Date = Util.GetCurrentDate(Context)
            o.TTT_CREATED_BY = UName
            o.TTT_CREATED_ON = Now
            o.TTT_MODIFIED_BY = UName
            o.TTT_MODIFIED_ON = Now
            o.TTT_VERSION = 1
            o.TTT_DELETED = "N"
            Context.TMT_TERMINAL_TYPES.Add(o)
            Context.SaveChanges()
            Return o
        End Using
    End Function

    ''' <summary>
    ''' Copies code, name and state, then stamps the modifier and adds one to the version.
    ''' </summary>
    Public Function TmtTerminalTypesUpdate(o As TMT_TERMINAL_TYPES, UName As String) As TMT_TERMINAL_TYPES Implements IServiceMaintenance.TmtTerminalTypesUpdate
        Using Context = NewContext()
            Dim Current As TMT_TERMINAL_TYPES = Context.TMT_TERMINAL_TYPES.Find(o.TTT_ID)
            Current.TTT_CODE = o.TTT_CODE
            Current.TTT_NAME = o.TTT_NAME
            Current.TTT_STATE = o.TTT_STATE
            Current.TTT_MODIFIED_BY = UName
            Current.TTT_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.TTT_VERSION += 1
            Context.SaveChanges()
            Return Current
        End Using
    End Function

    ''' <summary>
    ''' Soft delete with an audit stamp and a version increment.
    ''' </summary>
    Public Sub TmtTerminalTypesDelete(TttId As Long, UName As String) Implements IServiceMaintenance.TmtTerminalTypesDelete
        Using Context = NewContext()
            Dim Current As TMT_TERMINAL_TYPES = Context.TMT_TERMINAL_TYPES.Find(TttId)
            Current.TTT_DELETED = "Y"
            Current.TTT_MODIFIED_BY = UName
            Current.TTT_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.TTT_VERSION += 1
            Context.SaveChanges()
        End Using
    End Sub

    ''' <summary>
    ''' Returns True whatever id is passed; no query runs.
    ''' </summary>
    Public Function TmtTerminalTypesEnabledToDeleted(TerminalTypesId As Long) As Boolean Implements IServiceMaintenance.TmtTerminalTypesEnabledToDeleted
        Using Context = NewContext()
            Return True
        End Using
    End Function

    ''' <summary>
    ''' Returns every non-deleted terminal type whose code matches ignoring case, as a list, for
    ''' duplicate checks.
    ''' </summary>
    Public Function TmtTerminalTypesGetByCode(Code As String) As List(Of TMT_TERMINAL_TYPES) Implements IServiceMaintenance.TmtTerminalTypesGetByCode
        Using Context = NewContext()
            Dim query = From o In Context.TMT_TERMINAL_TYPES Where o.TTT_DELETED = "N" AndAlso o.TTT_CODE.ToLower = Code.ToLower Select o
            Return query.ToList
        End Using
    End Function

    ''' <summary>
    ''' Paged customer search over VMT_CUSTOMERS_VO1 with its own deleted test. OwnerId is required
    ''' but 0 disables it. Name, contact, id-text and code are substring tests, and state is exact.
    ''' Default order is customer name.
    ''' </summary>
    Public Function TmtCustomersGetByFilter(OwnerId As Long, Skip As Long, Take As Long, SortExpression As String, Optional Name As String = Nothing, Optional Contact As String = Nothing, Optional Uid As String = Nothing, Optional State As String = Nothing, Optional Code As String = Nothing) As List(Of VMT_CUSTOMERS_VO1) Implements IServiceMaintenance.TmtCustomersGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_CUSTOMERS_VO1
                        Where o.CST_DELETED = "N" AndAlso
                              (OwnerId = 0 OrElse o.CST_OWNER_ID = OwnerId) AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.CST_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Contact) OrElse o.CST_CONTACT.ToLower.Contains(Contact.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Uid) OrElse o.CST_UID.ToLower.Contains(Uid.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.CST_STATE = State) AndAlso
                              (String.IsNullOrEmpty(Code) OrElse o.CST_CODE.ToLower.Contains(Code.ToLower))
                        Order By o.CST_NAME
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same seven conditions as TmtCustomersGetByFilter.
    ''' </summary>
    Public Function TmtCustomersGetCountByFilter(OwnerId As Long, Optional Name As String = Nothing, Optional Contact As String = Nothing, Optional Uid As String = Nothing, Optional State As String = Nothing, Optional Code As String = Nothing) As Long Implements IServiceMaintenance.TmtCustomersGetCountByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_CUSTOMERS_VO1
                        Where o.CST_DELETED = "N" AndAlso
                              (OwnerId = 0 OrElse o.CST_OWNER_ID = OwnerId) AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.CST_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Contact) OrElse o.CST_CONTACT.ToLower.Contains(Contact.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Uid) OrElse o.CST_UID.ToLower.Contains(Uid.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.CST_STATE = State) AndAlso
                              (String.IsNullOrEmpty(Code) OrElse o.CST_CODE.ToLower.Contains(Code.ToLower))
                        Order By o.CST_NAME
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Soft delete with an audit stamp and a version increment.
    ''' </summary>
    Public Sub TmtCustomersDelete(Id As Long, UName As String) Implements IServiceMaintenance.TmtCustomersDelete
        Using Context = NewContext()
            Dim Current As TMT_CUSTOMERS = Context.TMT_CUSTOMERS.Find(Id)
            Current.CST_DELETED = "Y"
            Current.CST_MODIFIED_BY = UName
            Current.CST_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.CST_VERSION += 1
            Context.SaveChanges()
        End Using
    End Sub

    ''' <summary>
    ''' Uid arrives as a Long and is compared as text through CStr. Uid 123 therefore matches "123"
    ''' but not "0123" or " 123". The search covers non-deleted customers of one owner and returns
    ''' the first match or Nothing.
    ''' </summary>
    Public Function TmtCustomersGetByUid(OwnerId As Long, Uid As Long) As TMT_CUSTOMERS Implements IServiceMaintenance.TmtCustomersGetByUid
        Using Context = NewContext()
            Dim query = From o In Context.TMT_CUSTOMERS Where o.CST_DELETED = "N" AndAlso o.CST_OWNER_ID = OwnerId AndAlso o.CST_UID = CStr(Uid) Select o
            Return query.FirstOrDefault
        End Using
    End Function

    ''' <summary>
    ''' Inserts a customer with its id from TMT_CUSTOMERS_SEQ, the audit stamp, version 1 and
    ''' deleted flag "N".
    ''' </summary>
    Public Function TmtCustomersCreate(o As TMT_CUSTOMERS, UName As String) As TMT_CUSTOMERS Implements IServiceMaintenance.TmtCustomersCreate
        Using Context = NewContext()
            o.CST_ID = Util.GetSequence("TMT_CUSTOMERS_SEQ", Context)
            Dim Now As Date = Util.GetCurrentDate(Context)
            o.CST_CREATED_BY = UName
            o.CST_CREATED_ON = Now
            o.CST_MODIFIED_BY = UName
            o.CST_MODIFIED_ON = Now
            o.CST_VERSION = 1
            o.CST_DELETED = "N"
            Context.TMT_CUSTOMERS.Add(o)
            Context.SaveChanges()
            Return o
        End Using
    End Function

    ''' <summary>
    ''' Soft delete of a store with an audit stamp and a version increment. It returns the updated
    ''' row, unlike most delete methods here, which return nothing.
    ''' </summary>
    Public Function TmtStoresDelete(StoreId As Long, UName As String) Implements IServiceMaintenance.TmtStoresDelete
        Using Context = NewContext()
            Dim Current As TMT_STORES = Context.TMT_STORES.Find(StoreId)
            Current.STR_DELETED = "Y"
            Current.STR_MODIFIED_BY = UName
            Current.STR_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.STR_VERSION += 1
            Context.SaveChanges()
            Return Current
        End Using
    End Function

    ''' <summary>
    ''' Inserts a store with its id from TMT_STORES_SEQ, the audit stamp, version 1 and deleted flag
    ''' "N".
    ''' </summary>
    Public Function TmtStoresCreate(o As TMT_STORES, UName As String) As TMT_STORES Implements IServiceMaintenance.TmtStoresCreate
        Using Context = NewContext()
            o.STR_ID = Util.GetSequence("TMT_STORES_SEQ", Context)
            Dim Now As Date = Util.GetCurrentDate(Context)
            o.STR_CREATED_BY = UName
            o.STR_CREATED_ON = Now
            o.STR_MODIFIED_BY = UName
            o.STR_MODIFIED_ON = Now
            o.STR_VERSION = 1
            o.STR_DELETED = "N"
            Context.TMT_STORES.Add(o)
            Context.SaveChanges()
            Return o
        End Using
    End Function

    ''' <summary>
    ''' Exact, case-insensitive name lookup among non-deleted stores of one customer. Store names
    ''' are thus checked per customer.
    ''' </summary>
    Public Function TmtStoresGetByName(Name As String, CustomerId As Long) As TMT_STORES Implements IServiceMaintenance.TmtStoresGetByName
        Using Context = NewContext()
            Dim query = From o In Context.TMT_STORES Where o.STR_DELETED = "N" AndAlso o.STR_NAME.ToLower = Name.ToLower AndAlso o.STR_CUSTOMER_ID = CustomerId Select o
            Return query.FirstOrDefault
        End Using
    End Function

    ''' <summary>
    ''' Paged store search over VMT_STORES_VO1. OwnerId is compared with the view's CST_OWNER_ID
    ''' column, so the owner filter goes through that column. The paging arguments come first in
    ''' this signature.
    ''' </summary>
    Public Function TmtStoresGetByFilter(Skip As Long, Take As Long, SortExpression As String, OwnerId As Long, Optional Name As String = Nothing, Optional Ean13 As String = Nothing, Optional CustomerId As Long = Nothing, Optional Code As String = Nothing, Optional Code2 As String = Nothing) As List(Of VMT_STORES_VO1) Implements IServiceMaintenance.TmtStoresGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_STORES_VO1
                        Where o.STR_DELETED = "N" AndAlso
                              (OwnerId = 0 OrElse o.CST_OWNER_ID = OwnerId) AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.STR_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Ean13) OrElse o.STR_EAN13.ToLower.Contains(Ean13.ToLower)) AndAlso
                              (CustomerId = 0 OrElse o.STR_CUSTOMER_ID = CustomerId) AndAlso
                              (String.IsNullOrEmpty(Code) OrElse o.STR_CODE.ToLower.Contains(Code.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Code2) OrElse o.STR_CODE2.ToLower.Contains(Code2.ToLower))
                        Order By o.STR_NAME
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same seven conditions as TmtStoresGetByFilter.
    ''' </summary>
    Public Function TmtStoresGetCountByFilter(OwnerId As Long, Optional Name As String = Nothing, Optional Ean13 As String = Nothing, Optional CustomerId As Long = Nothing, Optional Code As String = Nothing, Optional Code2 As String = Nothing) As Long Implements IServiceMaintenance.TmtStoresGetCountByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_STORES_VO1
                        Where o.STR_DELETED = "N" AndAlso
                              (OwnerId = 0 OrElse o.CST_OWNER_ID = OwnerId) AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.STR_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Ean13) OrElse o.STR_EAN13.ToLower.Contains(Ean13.ToLower)) AndAlso
                              (CustomerId = 0 OrElse o.STR_CUSTOMER_ID = CustomerId) AndAlso
                              (String.IsNullOrEmpty(Code) OrElse o.STR_CODE.ToLower.Contains(Code.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Code2) OrElse o.STR_CODE2.ToLower.Contains(Code2.ToLower))
                        Order By o.STR_NAME
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Find on the VMT_CUSTOMERS_VO1 view by key. Returns the view row or Nothing.
    ''' </summary>
    Public Function VmtCustomersVo1GetById(CustomerId As Long) As VMT_CUSTOMERS_VO1 Implements IServiceMaintenance.VmtCustomersVo1GetById
        Using Context = NewContext()
            Return Context.VMT_CUSTOMERS_VO1.Find(CustomerId)
        End Using
    End Function

    ''' <summary>
    ''' Paged customer-category search over VMT_CUSTOMERS_CATEGORIES_VO1. A non-zero Id narrows to
    ''' that one category. Code, name and description are substring tests, and there is no state or
    ''' deleted condition.
    ''' </summary>
    Public Function TmtCustomersCategoriesGetByFilter(Optional Id As Long = Nothing, Optional Code As String = Nothing, Optional Name As String = Nothing, Optional Description As String = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VMT_CUSTOMERS_CATEGORIES_VO1) Implements IServiceMaintenance.TmtCustomersCategoriesGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_CUSTOMERS_CATEGORIES_VO1
                        Where (Id = 0 OrElse o.CSTC_ID = Id) AndAlso
                              (String.IsNullOrEmpty(Code) OrElse o.CSTC_CODE.ToLower.Contains(Code.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.CSTC_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Description) OrElse o.CSTC_DESCRIPTION.ToLower.Contains(Description.ToLower))
                        Order By o.CSTC_CODE
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same four conditions as TmtCustomersCategoriesGetByFilter.
    ''' </summary>
    Public Function TmtCustomersCategoriesGetCountByFilter(Optional Id As Long = Nothing, Optional Code As String = Nothing, Optional Name As String = Nothing, Optional Description As String = Nothing) As Long Implements IServiceMaintenance.TmtCustomersCategoriesGetCountByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_CUSTOMERS_CATEGORIES_VO1
                        Where (Id = 0 OrElse o.CSTC_ID = Id) AndAlso
                              (String.IsNullOrEmpty(Code) OrElse o.CSTC_CODE.ToLower.Contains(Code.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.CSTC_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Description) OrElse o.CSTC_DESCRIPTION.ToLower.Contains(Description.ToLower))
                        Order By o.CSTC_CODE
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Paged provider search over VMT_PROVIDERS_VO1 with its own deleted test. Name, contact and
    ''' id-text are substring tests, state is exact, and the default order is provider name.
    ''' </summary>
    Public Function TmtProvidersGetByFilter(OwnerId As Long, Skip As Long, Take As Long, SortExpression As String, Optional Name As String = Nothing, Optional Contact As String = Nothing, Optional Uid As String = Nothing, Optional State As String = Nothing) As List(Of VMT_PROVIDERS_VO1) Implements IServiceMaintenance.TmtProvidersGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_PROVIDERS_VO1
                        Where o.PRV_DELETED = "N" AndAlso
                              (OwnerId = 0 OrElse o.PRV_OWNER_ID = OwnerId) AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.PRV_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Contact) OrElse o.PRV_CONTACT.ToLower.Contains(Contact.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Uid) OrElse o.PRV_UID.ToLower.Contains(Uid.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.PRV_STATE = State)
                        Order By o.PRV_NAME
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same six conditions as TmtProvidersGetByFilter.
    ''' </summary>
    Public Function TmtProvidersGetCountByFilter(OwnerId As Long, Optional Name As String = Nothing, Optional Contact As String = Nothing, Optional Uid As String = Nothing, Optional State As String = Nothing) As Long Implements IServiceMaintenance.TmtProvidersGetCountByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_PROVIDERS_VO1
                        Where o.PRV_DELETED = "N" AndAlso
                              (OwnerId = 0 OrElse o.PRV_OWNER_ID = OwnerId) AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.PRV_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Contact) OrElse o.PRV_CONTACT.ToLower.Contains(Contact.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Uid) OrElse o.PRV_UID.ToLower.Contains(Uid.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.PRV_STATE = State)
                        Order By o.PRV_NAME
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Soft delete with an audit stamp and a version increment.
    ''' </summary>
    Public Sub TmtProvidersDelete(Id As Long, UName As String) Implements IServiceMaintenance.TmtProvidersDelete
        Using Context = NewContext()
            Dim Current As TMT_PROVIDERS = Context.TMT_PROVIDERS.Find(Id)
            Current.PRV_DELETED = "Y"
            Current.PRV_MODIFIED_BY = UName
            Current.PRV_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.PRV_VERSION += 1
            Context.SaveChanges()
        End Using
    End Sub

    ''' <summary>
    ''' The parameter, named PlantId, is compared with IBO_PROVIDER_ID. Returns False when a
    ''' non-deleted inbound order uses the provider.
    ''' </summary>
    Public Function TmtProvidersEnabledToDeleted(PlantId As Long) As Boolean Implements IServiceMaintenance.TmtProvidersEnabledToDeleted
        Using Context = NewContext()
            If Context.TIB_INBOUND_ORDERS.Any(Function(o) o.IBO_PROVIDER_ID = PlantId AndAlso o.IBO_DELETED = "N") Then Return False
            Return True
        End Using
    End Function

    ''' <summary>
    ''' Inserts a provider with its id from TMT_PROVIDERS_SEQ, the audit stamp, version 1 and
    ''' deleted flag "N".
    ''' </summary>
    Public Function TmtProvidersCreate(o As TMT_PROVIDERS, UName As String) As TMT_PROVIDERS Implements IServiceMaintenance.TmtProvidersCreate
        Using Context = NewContext()
            o.PRV_ID = Util.GetSequence("TMT_PROVIDERS_SEQ", Context)
            Dim Now As Date = Util.GetCurrentDate(Context)
            o.PRV_CREATED_BY = UName
            o.PRV_CREATED_ON = Now
            o.PRV_MODIFIED_BY = UName
            o.PRV_MODIFIED_ON = Now
            o.PRV_VERSION = 1
            o.PRV_DELETED = "N"
            Context.TMT_PROVIDERS.Add(o)
            Context.SaveChanges()
            Return o
        End Using
    End Function

    ''' <summary>
    ''' Copies owner, id-text, name, contact, city, address, phone, email and state, then stamps the
    ''' modifier and adds one to the version.
    ''' </summary>
    Public Function TmtProvidersUpdate(o As TMT_PROVIDERS, UName As String) As TMT_PROVIDERS Implements IServiceMaintenance.TmtProvidersUpdate
        Using Context = NewContext()
            Dim Current As TMT_PROVIDERS = Context.TMT_PROVIDERS.Find(o.PRV_ID)
            Current.PRV_OWNER_ID = o.PRV_OWNER_ID
            Current.PRV_UID = o.PRV_UID
            Current.PRV_NAME = o.PRV_NAME
            Current.PRV_CONTACT = o.PRV_CONTACT
            Current.PRV_CITY_ID = o.PRV_CITY_ID
            Current.PRV_ADDRESS = o.PRV_ADDRESS
            Current.PRV_PHONE1 = o.PRV_PHONE1
            Current.PRV_EMAIL = o.PRV_EMAIL
            Current.PRV_STATE = o.PRV_STATE
            Current.PRV_MODIFIED_BY = UName
            Current.PRV_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.PRV_VERSION += 1
            Context.SaveChanges()
            Return Current
        End Using
    End Function

    ''' <summary>
    ''' Exact, case-insensitive PRV_UID lookup among non-deleted providers of one owner. Here the
    ''' id-text stays a string, unlike the Long-based customer lookup.
    ''' </summary>
    Public Function TmtProvidersGetByUid(Uid As String, OwnerId As Long) As TMT_PROVIDERS Implements IServiceMaintenance.TmtProvidersGetByUid
        Using Context = NewContext()
            Dim query = From o In Context.TMT_PROVIDERS Where o.PRV_DELETED = "N" AndAlso o.PRV_UID.ToLower = Uid.ToLower AndAlso o.PRV_OWNER_ID = OwnerId Select o
            Return query.FirstOrDefault
        End Using
    End Function

    ''' <summary>
    ''' Paged carrier search over VMT_CARRIERS_VO1: owner, name, contact and id-text substrings, and
    ''' exact state. No deleted-flag test is written here.
    ''' </summary>
    Public Function TmtCarriersGetByFilter(OwnerId As Long, Skip As Long, Take As Long, SortExpression As String, Optional Name As String = Nothing, Optional Contact As String = Nothing, Optional Uid As String = Nothing, Optional State As String = Nothing) As List(Of VMT_CARRIERS_VO1) Implements IServiceMaintenance.TmtCarriersGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_CARRIERS_VO1
                        Where (OwnerId = 0 OrElse o.CRR_OWNER_ID = OwnerId) AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.CRR_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Contact) OrElse o.CRR_CONTACT.ToLower.Contains(Contact.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Uid) OrElse o.CRR_UID.ToLower.Contains(Uid.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.CRR_STATE = State)
                        Order By o.CRR_NAME
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same five conditions as TmtCarriersGetByFilter.
    ''' </summary>
    Public Function TmtCarriersGetCountByFilter(OwnerId As Long, Optional Name As String = Nothing, Optional Contact As String = Nothing, Optional Uid As String = Nothing, Optional State As String = Nothing) As Long Implements IServiceMaintenance.TmtCarriersGetCountByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_CARRIERS_VO1
                        Where (OwnerId = 0 OrElse o.CRR_OWNER_ID = OwnerId) AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.CRR_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Contact) OrElse o.CRR_CONTACT.ToLower.Contains(Contact.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Uid) OrElse o.CRR_UID.ToLower.Contains(Uid.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.CRR_STATE = State)
                        Order By o.CRR_NAME
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Sets CRR_DELETED to "Y" only; no modifier, date or version changes.
    ''' </summary>
    Public Sub TmtCarriersDelete(Id As Long, UName As String) Implements IServiceMaintenance.TmtCarriersDelete
        Using Context = NewContext()
            Dim Current As TMT_CARRIERS = Context.TMT_CARRIERS.Find(Id)
            Current.CRR_DELETED = "Y"
            Context.SaveChanges()
        End Using
    End Sub

    ''' <summary>
    ''' The parameter, named PlantId, is compared with TTC_CARRIER_ID. Returns False when a
    ''' non-deleted traffic-control record uses the carrier.
    ''' </summary>
    Public Function TmtCarriersEnabledToDeleted(PlantId As Long) As Boolean Implements IServiceMaintenance.TmtCarriersEnabledToDeleted
        Using Context = NewContext()
            If Context.TMT_TRAFFIC_CONTROL.Any(Function(o) o.TTC_CARRIER_ID = PlantId AndAlso o.TTC_DELETED = "N") Then Return False
            Return True
        End Using
    End Function

    ''' <summary>
    ''' Inserts a carrier with its id from TMT_CARRIERS_SEQ and CRR_DELETED "N". The other columns
    ''' are stored as the caller supplied them.
    ''' </summary>
    Public Function TmtCarriersCreate(o As TMT_CARRIERS, UName As String) As TMT_CARRIERS Implements IServiceMaintenance.TmtCarriersCreate
        Using Context = NewContext()
            o.CRR_ID = Util.GetSequence("TMT_CARRIERS_SEQ", Context)
            Dim Now As Date = Util.GetCurrentDate(Context)
            o.CRR_DELETED = "N"
            Context.TMT_CARRIERS.Add(o)
            Context.SaveChanges()
            Return o
        End Using
    End Function

    ''' <summary>
    ''' Copies id-text, name, contact, city, address, phone, email, state and owner onto the stored
    ''' carrier. No modifier or version is set here.
    ''' </summary>
    Public Function TmtCarriersUpdate(o As TMT_CARRIERS, UName As String) As TMT_CARRIERS Implements IServiceMaintenance.TmtCarriersUpdate
        Using Context = NewContext()
            Dim Current As TMT_CARRIERS = Context.TMT_CARRIERS.Find(o.CRR_ID)
            Current.CRR_UID = o.CRR_UID
            Current.CRR_NAME = o.CRR_NAME
            Current.CRR_CONTACT = o.CRR_CONTACT
            Current.CRR_CITY_ID = o.CRR_CITY_ID
            Current.CRR_ADDRESS = o.CRR_ADDRESS
            Current.CRR_PHONE = o.CRR_PHONE
            Current.CRR_EMAIL = o.CRR_EMAIL
            Current.CRR_STATE = o.CRR_STATE
            Current.CRR_OWNER_ID = o.CRR_OWNER_ID
            Context.SaveChanges()
            Return Current
        End Using
    End Function

    ''' <summary>
    ''' Carrier drop-down for one owner (0 for all), ordered by name. Carriers whose CRR_STATE
    ''' equals State are excluded.
    ''' </summary>
    Public Function TmtCarriersGetCList(OwnerId As Long, Optional State As String = Nothing) As List(Of TMT_CARRIERS_VL) Implements IServiceMaintenance.TmtCarriersGetCList
        Using Context = NewContext()
            Dim lst As New List(Of TMT_CARRIERS_VL)
            lst.Add(New TMT_CARRIERS_VL With {.CRR_ID = CLng(Util.DropDownListFirstValue()(1)), .CRR_NAME = Util.DropDownListFirstValue()(0)})
            Dim query = From o In Context.TMT_CARRIERS
                        Where o.CRR_DELETED = "N" AndAlso
                              (OwnerId = 0 OrElse o.CRR_OWNER_ID = OwnerId) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.CRR_STATE <> State)
                        Order By o.CRR_NAME
                        Select o.CRR_ID, o.CRR_NAME
            For Each x In query
                lst.Add(New TMT_CARRIERS_VL With {.CRR_ID = x.CRR_ID, .CRR_NAME = x.CRR_NAME})
            Next
            Return lst
        End Using
    End Function

    ''' <summary>
    ''' Exact, case-insensitive CRR_UID lookup among non-deleted carriers of one owner. Returns the
    ''' first match or Nothing.
    ''' </summary>
    Public Function TmtCarriersGetByUid(Uid As String, OwnerId As Long) As TMT_CARRIERS Implements IServiceMaintenance.TmtCarriersGetByUid
        Using Context = NewContext()
            Dim query = From o In Context.TMT_CARRIERS Where o.CRR_DELETED = "N" AndAlso o.CRR_UID.ToLower = Uid.ToLower AndAlso o.CRR_OWNER_ID = OwnerId Select o
            Return query.FirstOrDefault
        End Using
    End Function

    ''' <summary>
    ''' Paged traffic-control search over VMT_TRAFFIC_CONTROL_VO1. Carrier and trucker are matched
    ''' by name substrings. TrkUid is a Long compared as text through CStr, so 0 disables it and 55
    ''' matches only "55". Plate is a substring test.
    ''' </summary>
    Public Function TmtTrafficControlGetByFilter(Skip As Long, Take As Long, SortExpression As String, Optional PlantId As Long = Nothing, Optional Carriers As String = Nothing, Optional Trucker As String = Nothing, Optional TrkUid As Long = Nothing, Optional Plate As String = Nothing, Optional State As String = Nothing) As List(Of VMT_TRAFFIC_CONTROL_VO1) Implements IServiceMaintenance.TmtTrafficControlGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_TRAFFIC_CONTROL_VO1
                        Where o.TTC_DELETED = "N" AndAlso
                              (PlantId = 0 OrElse o.TTC_PLANT_ID = PlantId) AndAlso
                              (String.IsNullOrEmpty(Carriers) OrElse o.CRR_NAME.ToLower.Contains(Carriers.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Trucker) OrElse o.TRK_NAME.ToLower.Contains(Trucker.ToLower)) AndAlso
                              (TrkUid = 0 OrElse o.TRK_UID = CStr(TrkUid)) AndAlso
                              (String.IsNullOrEmpty(Plate) OrElse o.TTC_PLATE.ToLower.Contains(Plate.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.TTC_STATE = State)
                        Order By o.CRR_NAME
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same seven conditions as TmtTrafficControlGetByFilter, the CStr comparison
    ''' included.
    ''' </summary>
    Public Function TmtTrafficControlGetCountByFilter(Optional PlantId As Long = Nothing, Optional Carriers As String = Nothing, Optional Trucker As String = Nothing, Optional TrkUid As Long = Nothing, Optional Plate As String = Nothing, Optional State As String = Nothing) As Long Implements IServiceMaintenance.TmtTrafficControlGetCountByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_TRAFFIC_CONTROL_VO1
                        Where o.TTC_DELETED = "N" AndAlso
                              (PlantId = 0 OrElse o.TTC_PLANT_ID = PlantId) AndAlso
                              (String.IsNullOrEmpty(Carriers) OrElse o.CRR_NAME.ToLower.Contains(Carriers.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Trucker) OrElse o.TRK_NAME.ToLower.Contains(Trucker.ToLower)) AndAlso
                              (TrkUid = 0 OrElse o.TRK_UID = CStr(TrkUid)) AndAlso
                              (String.IsNullOrEmpty(Plate) OrElse o.TTC_PLATE.ToLower.Contains(Plate.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.TTC_STATE = State)
                        Order By o.CRR_NAME
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Inserts a traffic-control record with its id from TMT_TRAFFIC_CONTROL_SEQ, the audit stamp,
    ''' version 1 and deleted flag "N".
    ''' </summary>
    Public Function TmtTrafficControlCreate(o As TMT_TRAFFIC_CONTROL, UName As String) As TMT_TRAFFIC_CONTROL Implements IServiceMaintenance.TmtTrafficControlCreate
        Using Context = NewContext()
            o.TTC_ID = Util.GetSequence("TMT_TRAFFIC_CONTROL_SEQ", Context)
            Dim Now As Date = Util.GetCurrentDate(Context)
            o.TTC_CREATED_BY = UName
            o.TTC_CREATED_ON = Now
            o.TTC_MODIFIED_BY = UName
            o.TTC_MODIFIED_ON = Now
            o.TTC_VERSION = 1
            o.TTC_DELETED = "N"
            Context.TMT_TRAFFIC_CONTROL.Add(o)
            Context.SaveChanges()
            Return o
        End Using
    End Function

    ''' <summary>
    ''' Copies carrier, trucker, plant, vehicle type, both plates, container, date, check-in,
    ''' check-out and state. Then it stamps the modifier and adds one to the version.
    ''' </summary>
    Public Function TmtTrafficControlUpdate(o As TMT_TRAFFIC_CONTROL, UName As String) As TMT_TRAFFIC_CONTROL Implements IServiceMaintenance.TmtTrafficControlUpdate
        Using Context = NewContext()
            Dim Current As TMT_TRAFFIC_CONTROL = Context.TMT_TRAFFIC_CONTROL.Find(o.TTC_ID)
            Current.TTC_CARRIER_ID = o.TTC_CARRIER_ID
            Current.TTC_TRUCKER_ID = o.TTC_TRUCKER_ID
            Current.TTC_PLANT_ID = o.TTC_PLANT_ID
            Current.TTC_VEHICLE_TYPE_ID = o.TTC_VEHICLE_TYPE_ID
            Current.TTC_PLATE = o.TTC_PLATE
            Current.TTC_TRAILER_PLATE = o.TTC_TRAILER_PLATE
            Current.TTC_CONTAINER = o.TTC_CONTAINER
            Current.TTC_DATE = o.TTC_DATE
            Current.TTC_CHECK_IN = o.TTC_CHECK_IN
            Current.TTC_CHECK_OUT = o.TTC_CHECK_OUT
            Current.TTC_STATE = o.TTC_STATE
            Current.TTC_MODIFIED_BY = UName
            Current.TTC_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.TTC_VERSION += 1
            Context.SaveChanges()
            Return Current
        End Using
    End Function

    ''' <summary>
    ''' Soft delete with an audit stamp and a version increment.
    ''' </summary>
    Public Sub TmtTrafficControlDelete(Id As Long, UName As String) Implements IServiceMaintenance.TmtTrafficControlDelete
        Using Context = NewContext()
            Dim Current As TMT_TRAFFIC_CONTROL = Context.TMT_TRAFFIC_CONTROL.Find(Id)
            Current.TTC_DELETED = "Y"
            Current.TTC_MODIFIED_BY = UName
            Current.TTC_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.TTC_VERSION += 1
            Context.SaveChanges()
        End Using
    End Sub

    ''' <summary>
    ''' Trucker drop-down of non-deleted truckers ordered by name. Truckers whose TRK_STATE equals
    ''' State are excluded.
    ''' </summary>
    Public Function TmtTruckersGetCList(Optional State As String = Nothing) As List(Of TMT_TRUCKERS_VL) Implements IServiceMaintenance.TmtTruckersGetCList
        Using Context = NewContext()
            Dim lst As New List(Of TMT_TRUCKERS_VL)
            lst.Add(New TMT_TRUCKERS_VL With {.TRK_ID = CLng(Util.DropDownListFirstValue()(1)), .TRK_NAME = Util.DropDownListFirstValue()(0)})
            Dim query = From o In Context.TMT_TRUCKERS
                        Where o.TRK_DELETED = "N" AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.TRK_STATE <> State)
                        Order By o.TRK_NAME
                        Select o.TRK_ID, o.TRK_NAME
            For Each x In query
                lst.Add(New TMT_TRUCKERS_VL With {.TRK_ID = x.TRK_ID, .TRK_NAME = x.TRK_NAME})
            Next
            Return lst
        End Using
    End Function

    ''' <summary>
    ''' Paged trucker search over VMT_TRUCKERS_VO1. Uid is a Long matched exactly as text through
    ''' CStr and is off at 0. The default order is the view's CIT_CODE.
    ''' </summary>
    Public Function TmtTruckersGetByFilter(Optional Name As String = Nothing, Optional Uid As Long = Nothing, Optional State As String = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VMT_TRUCKERS_VO1) Implements IServiceMaintenance.TmtTruckersGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_TRUCKERS_VO1
                        Where (String.IsNullOrEmpty(Name) OrElse o.TRK_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (Uid = 0 OrElse o.TRK_UID = CStr(Uid)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.TRK_STATE = State)
                        Order By o.CIT_CODE
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same three conditions as TmtTruckersGetByFilter.
    ''' </summary>
    Public Function TmtTruckersGetByFilterCount(Optional Name As String = Nothing, Optional Uid As Long = Nothing, Optional State As String = Nothing) As Long Implements IServiceMaintenance.TmtTruckersGetByFilterCount
        Using Context = NewContext()
            Dim query = From o In Context.VMT_TRUCKERS_VO1
                        Where (String.IsNullOrEmpty(Name) OrElse o.TRK_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (Uid = 0 OrElse o.TRK_UID = CStr(Uid)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.TRK_STATE = State)
                        Order By o.CIT_CODE
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Exact text match of CStr(Uid) against TRK_UID among non-deleted truckers. Returns the first
    ''' match or Nothing.
    ''' </summary>
    Public Function TmtTruckersGetByUid(Uid As Long) As TMT_TRUCKERS Implements IServiceMaintenance.TmtTruckersGetByUid
        Using Context = NewContext()
            Dim query = From o In Context.TMT_TRUCKERS Where o.TRK_DELETED = "N" AndAlso o.TRK_UID = CStr(Uid) Select o
            Return query.FirstOrDefault
        End Using
    End Function

    ''' <summary>
    ''' Find by primary key on TMT_TRUCKERS. Soft-deleted truckers are included.
    ''' </summary>
    Public Function TmtTruckersGetById(Id As Long) As TMT_TRUCKERS Implements IServiceMaintenance.TmtTruckersGetById
        Using Context = NewContext()
            Return Context.TMT_TRUCKERS.Find(Id)
        End Using
    End Function

    ''' <summary>
    ''' Inserts a trucker with its id from TMT_TRUCKERS_SEQ, the audit stamp, version 1 and deleted
    ''' flag "N".
    ''' </summary>
    Public Function TmtTruckersCreate(o As TMT_TRUCKERS, UName As String) As TMT_TRUCKERS Implements IServiceMaintenance.TmtTruckersCreate
        Using Context = NewContext()
            o.TRK_ID = Util.GetSequence("TMT_TRUCKERS_SEQ", Context)
            Dim Now As Date = Util.GetCurrentDate(Context)
            o.TRK_CREATED_BY = UName
            o.TRK_CREATED_ON = Now
            o.TRK_MODIFIED_BY = UName
            o.TRK_MODIFIED_ON = Now
            o.TRK_VERSION = 1
            o.TRK_DELETED = "N"
            Context.TMT_TRUCKERS.Add(o)
            Context.SaveChanges()
            Return o
        End Using
    End Function

    ''' <summary>
    ''' Copies address, city, email, name, note, phone, state and id-text, then stamps the modifier
    ''' and adds one to the version.
    ''' </summary>
    Public Function TmtTruckersUpdate(o As TMT_TRUCKERS, UName As String) As TMT_TRUCKERS Implements IServiceMaintenance.TmtTruckersUpdate
        Using Context = NewContext()
            Dim Current As TMT_TRUCKERS = Context.TMT_TRUCKERS.Find(o.TRK_ID)
            Current.TRK_ADDRESS = o.TRK_ADDRESS
            Current.TRK_CITY_ID = o.TRK_CITY_ID
            Current.TRK_EMAIL = o.TRK_EMAIL
            Current.TRK_NAME = o.TRK_NAME
            Current.TRK_NOTE = o.TRK_NOTE
            Current.TRK_PHONE = o.TRK_PHONE
            Current.TRK_STATE = o.TRK_STATE
            Current.TRK_UID = o.TRK_UID
            Current.TRK_MODIFIED_BY = UName
            Current.TRK_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.TRK_VERSION += 1
            Context.SaveChanges()
            Return Current
        End Using
    End Function

    ''' <summary>
    ''' Soft delete with an audit stamp and a version increment.
    ''' </summary>
    Public Sub TmtTruckersDelete(RkId As Long, UName As String) Implements IServiceMaintenance.TmtTruckersDelete
        Using Context = NewContext()
            Dim Current As TMT_TRUCKERS = Context.TMT_TRUCKERS.Find(RkId)
            Current.TRK_DELETED = "Y"
            Current.TRK_MODIFIED_BY = UName
            Current.TRK_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.TRK_VERSION += 1
            Context.SaveChanges()
        End Using
    End Sub

    ''' <summary>
    ''' False when a non-deleted traffic-control record names the trucker in TTC_TRUCKER_ID, True
    ''' otherwise.
    ''' </summary>
    Public Function TmtTruckersEnabledToDeleted(TruckersId As Long) As Boolean Implements IServiceMaintenance.TmtTruckersEnabledToDeleted
        Using Context = NewContext()
            If Context.TMT_TRAFFIC_CONTROL.Any(Function(o) o.TTC_TRUCKER_ID = TruckersId AndAlso o.TTC_DELETED = "N") Then Return False
            Return True
        End Using
    End Function

    ''' <summary>
    ''' Unpaged trucker search on the base table. Here Uid is a string and matched as a substring,
    ''' so "12" finds "9123". This differs from the exact Long-based match in
    ''' TmtTruckersGetByFilter.
    ''' </summary>
    Public Function TmtTruckersFind(Optional Uid As String = Nothing, Optional Name As String = Nothing) As List(Of TMT_TRUCKERS) Implements IServiceMaintenance.TmtTruckersFind
        Using Context = NewContext()
            Return (From o In Context.TMT_TRUCKERS
                    Where o.TRK_DELETED = "N" AndAlso
                          (String.IsNullOrEmpty(Uid) OrElse o.TRK_UID.ToLower.Contains(Uid.ToLower)) AndAlso
                          (String.IsNullOrEmpty(Name) OrElse o.TRK_NAME.ToLower.Contains(Name.ToLower))
                    Order By o.TRK_NAME
                    Select o).ToList
        End Using
    End Function

    ''' <summary>
    ''' Supply-area drop-down of non-deleted areas ordered by name. Areas whose RPA_STATE equals
    ''' State are excluded.
    ''' </summary>
    Public Function TlySupplyAreasGetCList(Optional State As String = Nothing) As List(Of TLY_SUPPLY_AREAS_VL) Implements IServiceMaintenance.TlySupplyAreasGetCList
        Using Context = NewContext()
            Dim lst As New List(Of TLY_SUPPLY_AREAS_VL)
            lst.Add(New TLY_SUPPLY_AREAS_VL With {.RPA_ID = CLng(Util.DropDownListFirstValue()(1)), .RPA_NAME = Util.DropDownListFirstValue()(0)})
            Dim query = From o In Context.TLY_SUPPLY_AREAS
                        Where o.RPA_DELETED = "N" AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.RPA_STATE <> State)
                        Order By o.RPA_NAME
                        Select o.RPA_ID, o.RPA_NAME
            For Each x In query
                lst.Add(New TLY_SUPPLY_AREAS_VL With {.RPA_ID = x.RPA_ID, .RPA_NAME = x.RPA_NAME})
            Next
            Return lst
        End Using
    End Function

    ''' <summary>
    ''' Paged supply-area search over VLY_SUPPLY_AREAS_VO1 by depot through DPT_ID, section, name
    ''' substring and exact state. Default order is name.
    ''' </summary>
    Public Function TlySupplyAreasGetByFilter(DepotId As Long, Optional SectionId As Long = Nothing, Optional Name As String = Nothing, Optional State As String = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VLY_SUPPLY_AREAS_VO1) Implements IServiceMaintenance.TlySupplyAreasGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VLY_SUPPLY_AREAS_VO1
                        Where (DepotId = 0 OrElse o.DPT_ID = DepotId) AndAlso
                              (SectionId = 0 OrElse o.RPA_SECTION_ID = SectionId) AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.RPA_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.RPA_STATE = State)
                        Order By o.RPA_NAME
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same four conditions as TlySupplyAreasGetByFilter.
    ''' </summary>
    Public Function TlySupplyAreasGetByFilterCount(DepotId As Long, Optional SectionId As Long = Nothing, Optional Name As String = Nothing, Optional State As String = Nothing) As Long Implements IServiceMaintenance.TlySupplyAreasGetByFilterCount
        Using Context = NewContext()
            Dim query = From o In Context.VLY_SUPPLY_AREAS_VO1
                        Where (DepotId = 0 OrElse o.DPT_ID = DepotId) AndAlso
                              (SectionId = 0 OrElse o.RPA_SECTION_ID = SectionId) AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.RPA_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.RPA_STATE = State)
                        Order By o.RPA_NAME
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Inserts a supply area with its id from TLY_SUPPLY_AREAS_SEQ, the audit stamp, version 1 and
    ''' deleted flag "N".
    ''' </summary>
    Public Function TlySupplyAreasCreate(o As TLY_SUPPLY_AREAS, UName As String) As TLY_SUPPLY_AREAS Implements IServiceMaintenance.TlySupplyAreasCreate
        Using Context = NewContext()
            o.RPA_ID = Util.GetSequence("TLY_SUPPLY_AREAS_SEQ", Context)
            Dim Now As Date = Util.GetCurrentDate(Context)
            o.RPA_CREATED_BY = UName
            o.RPA_CREATED_ON = Now
            o.RPA_MODIFIED_BY = UName
            o.RPA_MODIFIED_ON = Now
            o.RPA_VERSION = 1
            o.RPA_DELETED = "N"
            Context.TLY_SUPPLY_AREAS.Add(o)
            Context.SaveChanges()
            Return o
        End Using
    End Function

    ''' <summary>
    ''' Copies name, section and state, then stamps the modifier and adds one to the version.
    ''' </summary>
    Public Function TlySupplyAreasUpdate(o As TLY_SUPPLY_AREAS, UName As String) As TLY_SUPPLY_AREAS Implements IServiceMaintenance.TlySupplyAreasUpdate
        Using Context = NewContext()
            Dim Current As TLY_SUPPLY_AREAS = Context.TLY_SUPPLY_AREAS.Find(o.RPA_ID)
            Current.RPA_NAME = o.RPA_NAME
            Current.RPA_SECTION_ID = o.RPA_SECTION_ID
            Current.RPA_STATE = o.RPA_STATE
            Current.RPA_MODIFIED_BY = UName
            Current.RPA_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.RPA_VERSION += 1
            Context.SaveChanges()
            Return Current
        End Using
    End Function

    ''' <summary>
    ''' Soft delete with an audit stamp and a version increment.
    ''' </summary>
    Public Sub TlySupplyAreasDelete(Id As Long, UName As String) Implements IServiceMaintenance.TlySupplyAreasDelete
        Using Context = NewContext()
            Dim Current As TLY_SUPPLY_AREAS = Context.TLY_SUPPLY_AREAS.Find(Id)
            Current.RPA_DELETED = "Y"
            Current.RPA_MODIFIED_BY = UName
            Current.RPA_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.RPA_VERSION += 1
            Context.SaveChanges()
        End Using
    End Sub

    ''' <summary>
    ''' False when a non-deleted rack position points at the supply area, True otherwise.
    ''' </summary>
    Public Function TlySupplyAreasEnabledToDeleted(SupplyAreaId As Long) As Boolean Implements IServiceMaintenance.TlySupplyAreasEnabledToDeleted
        Using Context = NewContext()
            If Context.TLY_RACK_POSITIONS.Any(Function(o) o.RCP_SUPPLY_AREA_ID = SupplyAreaId AndAlso o.RCP_DELETED = "N") Then Return False
            Return True
        End Using
    End Function

    ''' <summary>
    ''' Exact, case-insensitive name lookup among non-deleted supply areas of one section. Names
    ''' serve as the key here, since no code column is used.
    ''' </summary>
    Public Function TlySupplyAreasGetByName(SectionId As Long, Name As String) As TLY_SUPPLY_AREAS Implements IServiceMaintenance.TlySupplyAreasGetByName
        Using Context = NewContext()
            Dim query = From o In Context.TLY_SUPPLY_AREAS Where o.RPA_DELETED = "N" AndAlso o.RPA_SECTION_ID = SectionId AndAlso o.RPA_NAME.ToLower = Name.ToLower Select o
            Return query.FirstOrDefault
        End Using
    End Function

    ''' <summary>
    ''' Input-area drop-down of non-deleted areas ordered by name. Areas whose INA_STATE equals
    ''' State are excluded.
    ''' </summary>
    Public Function TlyInputAreasGetCList(Optional State As String = Nothing) As List(Of TLY_INPUT_AREAS_VL) Implements IServiceMaintenance.TlyInputAreasGetCList
        Using Context = NewContext()
            Dim lst As New List(Of TLY_INPUT_AREAS_VL)
            lst.Add(New TLY_INPUT_AREAS_VL With {.INA_ID = CLng(Util.DropDownListFirstValue()(1)), .INA_NAME = Util.DropDownListFirstValue()(0)})
            Dim query = From o In Context.TLY_INPUT_AREAS
                        Where o.INA_DELETED = "N" AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.INA_STATE <> State)
                        Order By o.INA_NAME
                        Select o.INA_ID, o.INA_NAME
            For Each x In query
                lst.Add(New TLY_INPUT_AREAS_VL With {.INA_ID = x.INA_ID, .INA_NAME = x.INA_NAME})
            Next
            Return lst
        End Using
    End Function

    ''' <summary>
    ''' Paged input-area search over VLY_INPUT_AREAS_VO1 with its own deleted test, depot through
    ''' DPT_ID, section, name substring and exact state.
    ''' </summary>
    Public Function TlyInputAreasGetByFilter(DepotId As Long, Optional SectionId As Long = Nothing, Optional Name As String = Nothing, Optional State As String = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VLY_INPUT_AREAS_VO1) Implements IServiceMaintenance.TlyInputAreasGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VLY_INPUT_AREAS_VO1
                        Where o.INA_DELETED = "N" AndAlso
                              (DepotId = 0 OrElse o.DPT_ID = DepotId) AndAlso
                              (SectionId = 0 OrElse o.INA_SECTION_ID = SectionId) AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.INA_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.INA_STATE = State)
                        Order By o.INA_NAME
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same five conditions as TlyInputAreasGetByFilter.
    ''' </summary>
    Public Function TlyInputAreasGetByFilterCount(DepotId As Long, Optional SectionId As Long = Nothing, Optional Name As String = Nothing, Optional State As String = Nothing) As Long Implements IServiceMaintenance.TlyInputAreasGetByFilterCount
        Using Context = NewContext()
            Dim query = From o In Context.VLY_INPUT_AREAS_VO1
                        Where o.INA_DELETED = "N" AndAlso
                              (DepotId = 0 OrElse o.DPT_ID = DepotId) AndAlso
                              (SectionId = 0 OrElse o.INA_SECTION_ID = SectionId) AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.INA_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.INA_STATE = State)
                        Order By o.INA_NAME
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Inserts an input area with its id from TLY_INPUT_AREAS_SEQ, the audit stamp, version 1 and
    ''' deleted flag "N".
    ''' </summary>
    Public Function TlyInputAreasCreate(o As TLY_INPUT_AREAS, UName As String) As TLY_INPUT_AREAS Implements IServiceMaintenance.TlyInputAreasCreate
        Using Context = NewContext()
            o.INA_ID = Util.GetSequence("TLY_INPUT_AREAS_SEQ", Context)
            Dim Now As Date = Util.GetCurrentDate(Context)
            o.INA_CREATED_BY = UName
            o.INA_CREATED_ON = Now
            o.INA_MODIFIED_BY = UName
            o.INA_MODIFIED_ON = Now
            o.INA_VERSION = 1
            o.INA_DELETED = "N"
            Context.TLY_INPUT_AREAS.Add(o)
            Context.SaveChanges()
            Return o
        End Using
    End Function

    ''' <summary>
    ''' Copies name, section and state, then stamps the modifier and adds one to the version.
    ''' </summary>
    Public Function TlyInputAreasUpdate(o As TLY_INPUT_AREAS, UName As String) As TLY_INPUT_AREAS Implements IServiceMaintenance.TlyInputAreasUpdate
        Using Context = NewContext()
            Dim Current As TLY_INPUT_AREAS = Context.TLY_INPUT_AREAS.Find(o.INA_ID)
            Current.INA_NAME = o.INA_NAME
            Current.INA_SECTION_ID = o.INA_SECTION_ID
            Current.INA_STATE = o.INA_STATE
            Current.INA_MODIFIED_BY = UName
            Current.INA_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.INA_VERSION += 1
            Context.SaveChanges()
            Return Current
        End Using
    End Function

    ''' <summary>
    ''' Soft delete with an audit stamp and a version increment.
    ''' </summary>
    Public Sub TlyInputAreasDelete(Id As Long, UName As String) Implements IServiceMaintenance.TlyInputAreasDelete
        Using Context = NewContext()
            Dim Current As TLY_INPUT_AREAS = Context.TLY_INPUT_AREAS.Find(Id)
            Current.INA_DELETED = "Y"
            Current.INA_MODIFIED_BY = UName
            Current.INA_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.INA_VERSION += 1
            Context.SaveChanges()
        End Using
    End Sub

    ''' <summary>
    ''' False when a non-deleted rack position points at the input area, True otherwise.
    ''' </summary>
    Public Function TlyInputAreasEnabledToDeleted(InputAreaId As Long) As Boolean Implements IServiceMaintenance.TlyInputAreasEnabledToDeleted
        Using Context = NewContext()
            If Context.TLY_RACK_POSITIONS.Any(Function(o) o.RCP_INPUT_AREA_ID = InputAreaId AndAlso o.RCP_DELETED = "N") Then Return False
            Return True
        End Using
    End Function

    ''' <summary>
    ''' Exact, case-insensitive name lookup among non-deleted input areas of one section. Returns
    ''' the first match or Nothing.
    ''' </summary>
    Public Function TlyInputAreasGetByName(SectionId As Long, Name As String) As TLY_INPUT_AREAS Implements IServiceMaintenance.TlyInputAreasGetByName
        Using Context = NewContext()
            Dim query = From o In Context.TLY_INPUT_AREAS Where o.INA_DELETED = "N" AndAlso o.INA_SECTION_ID = SectionId AndAlso o.INA_NAME.ToLower = Name.ToLower Select o
            Return query.FirstOrDefault
        End Using
    End Function

    ''' <summary>
    ''' Picking-area drop-down of non-deleted areas ordered by name. Areas whose PKA_STATE equals
    ''' State are excluded.
    ''' </summary>
    Public Function TlyPickingAreasGetCList(Optional State As String = Nothing) As List(Of TLY_PICKING_AREAS_VL) Implements IServiceMaintenance.TlyPickingAreasGetCList
        Using Context = NewContext()
            Dim lst As New List(Of TLY_PICKING_AREAS_VL)
            lst.Add(New TLY_PICKING_AREAS_VL With {.PKA_ID = CLng(Util.DropDownListFirstValue()(1)), .PKA_NAME = Util.DropDownListFirstValue()(0)})
            Dim query = From o In Context.TLY_PICKING_AREAS
                        Where o.PKA_DELETED = "N" AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.PKA_STATE <> State)
                        Order By o.PKA_NAME
                        Select o.PKA_ID, o.PKA_NAME
            For Each x In query
                lst.Add(New TLY_PICKING_AREAS_VL With {.PKA_ID = x.PKA_ID, .PKA_NAME = x.PKA_NAME})
            Next
            Return lst
        End Using
    End Function

    ''' <summary>
    ''' Paged picking-area search over VLY_PICKING_AREAS_VO1. The depot is matched through
    ''' PKA_DEPOT_ID, unlike the DPT_ID used by the other area views. SecondRound is a substring
    ''' test.
    ''' </summary>
    Public Function TlyPickingAreasGetByFilter(DepotId As Long, Optional SectionId As Long = Nothing, Optional Name As String = Nothing, Optional SecondRound As String = Nothing, Optional State As String = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VLY_PICKING_AREAS_VO1) Implements IServiceMaintenance.TlyPickingAreasGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VLY_PICKING_AREAS_VO1
                        Where (DepotId = 0 OrElse o.PKA_DEPOT_ID = DepotId) AndAlso
                              (SectionId = 0 OrElse o.PKA_SECTION_ID = SectionId) AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.PKA_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(SecondRound) OrElse o.PKA_SECOND_ROUND.ToLower.Contains(SecondRound.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.PKA_STATE = State)
                        Order By o.PKA_CODE
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same five conditions as TlyPickingAreasGetByFilter.
    ''' </summary>
    Public Function TlyPickingAreasGetByFilterCount(DepotId As Long, Optional SectionId As Long = Nothing, Optional Name As String = Nothing, Optional SecondRound As String = Nothing, Optional State As String = Nothing) As Long Implements IServiceMaintenance.TlyPickingAreasGetByFilterCount
        Using Context = NewContext()
            Dim query = From o In Context.VLY_PICKING_AREAS_VO1
                        Where (DepotId = 0 OrElse o.PKA_DEPOT_ID = DepotId) AndAlso
                              (SectionId = 0 OrElse o.PKA_SECTION_ID = SectionId) AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.PKA_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(SecondRound) OrElse o.PKA_SECOND_ROUND.ToLower.Contains(SecondRound.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.PKA_STATE = State)
                        Order By o.PKA_CODE
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Inserts a picking area with its id from TLY_PICKING_AREAS_SEQ, the audit stamp, version 1
    ''' and deleted flag "N".
    ''' </summary>
    Public Function TlyPickingAreasCreate(o As TLY_PICKING_AREAS, UName As String) As TLY_PICKING_AREAS Implements IServiceMaintenance.TlyPickingAreasCreate
        Using Context = NewContext()
            o.PKA_ID = Util.GetSequence("TLY_PICKING_AREAS_SEQ", Context)
            Dim Now As Date = Util.GetCurrentDate(Context)
            o.PKA_CREATED_BY = UName
            o.PKA_CREATED_ON = Now
            o.PKA_MODIFIED_BY = UName
            o.PKA_MODIFIED_ON = Now
            o.PKA_VERSION = 1
            o.PKA_DELETED = "N"
            Context.TLY_PICKING_AREAS.Add(o)
            Context.SaveChanges()
            Return o
        End Using
    End Function

    ''' <summary>
    ''' Copies code, name, second-round value, section and state, then stamps the modifier and adds
    ''' one to the version.
    ''' </summary>
    Public Function TlyPickingAreasUpdate(o As TLY_PICKING_AREAS, UName As String) As TLY_PICKING_AREAS Implements IServiceMaintenance.TlyPickingAreasUpdate
        Using Context = NewContext()
            Dim Current As TLY_PICKING_AREAS = Context.TLY_PICKING_AREAS.Find(o.PKA_ID)
            Current.PKA_CODE = o.PKA_CODE
            Current.PKA_NAME = o.PKA_NAME
            Current.PKA_SECOND_ROUND = o.PKA_SECOND_ROUND
            Current.PKA_SECTION_ID = o.PKA_SECTION_ID
            Current.PKA_STATE = o.PKA_STATE
            Current.PKA_MODIFIED_BY = UName
            Current.PKA_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.PKA_VERSION += 1
            Context.SaveChanges()
            Return Current
        End Using
    End Function

    ''' <summary>
    ''' Soft delete with an audit stamp and a version increment.
    ''' </summary>
    Public Sub TlyPickingAreasDelete(Id As Long, UName As String) Implements IServiceMaintenance.TlyPickingAreasDelete
        Using Context = NewContext()
            Dim Current As TLY_PICKING_AREAS = Context.TLY_PICKING_AREAS.Find(Id)
            Current.PKA_DELETED = "Y"
            Current.PKA_MODIFIED_BY = UName
            Current.PKA_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.PKA_VERSION += 1
            Context.SaveChanges()
        End Using
    End Sub

    ''' <summary>
    ''' False when a non-deleted rack position points at the picking area, True otherwise.
    ''' </summary>
    Public Function TlyPickingAreasEnabledToDeleted(PickingAreaId As Long) As Boolean Implements IServiceMaintenance.TlyPickingAreasEnabledToDeleted
        Using Context = NewContext()
            If Context.TLY_RACK_POSITIONS.Any(Function(o) o.RCP_PICKING_AREA_ID = PickingAreaId AndAlso o.RCP_DELETED = "N") Then Return False
            Return True
        End Using
    End Function

    ''' <summary>
    ''' Exact, case-insensitive name lookup among non-deleted picking areas of one section. Returns
    ''' the first match or Nothing.
    ''' </summary>
    Public Function TlyPickingAreasGetByName(SectionId As Long, Name As String) As TLY_PICKING_AREAS Implements IServiceMaintenance.TlyPickingAreasGetByName
        Using Context = NewContext()
            Dim query = From o In Context.TLY_PICKING_AREAS Where o.PKA_DELETED = "N" AndAlso o.PKA_SECTION_ID = SectionId AndAlso o.PKA_NAME.ToLower = Name.ToLower Select o
            Return query.FirstOrDefault
        End Using
    End Function

    ''' <summary>
    ''' Paged traffic-area search over VLY_TRAFFIC_AREAS_VO1. The parameter Name is compared with
    ''' TRA_DESCRIPTION. Default order is TRA_CODE.
    ''' </summary>
    Public Function TlyTrafficAreasGetByFilter(DepotId As Long, Optional SectionId As Long = Nothing, Optional Name As String = Nothing, Optional State As String = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VLY_TRAFFIC_AREAS_VO1) Implements IServiceMaintenance.TlyTrafficAreasGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VLY_TRAFFIC_AREAS_VO1
                        Where (DepotId = 0 OrElse o.DPT_ID = DepotId) AndAlso
                              (SectionId = 0 OrElse o.TRA_SECTION_ID = SectionId) AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.TRA_DESCRIPTION.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.TRA_STATE = State)
                        Order By o.TRA_CODE
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same four conditions as TlyTrafficAreasGetByFilter.
    ''' </summary>
    Public Function TlyTrafficAreasGetByFilterCount(DepotId As Long, Optional SectionId As Long = Nothing, Optional Name As String = Nothing, Optional State As String = Nothing) As Long Implements IServiceMaintenance.TlyTrafficAreasGetByFilterCount
        Using Context = NewContext()
            Dim query = From o In Context.VLY_TRAFFIC_AREAS_VO1
                        Where (DepotId = 0 OrElse o.DPT_ID = DepotId) AndAlso
                              (SectionId = 0 OrElse o.TRA_SECTION_ID = SectionId) AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.TRA_DESCRIPTION.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.TRA_STATE = State)
                        Order By o.TRA_CODE
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Inserts a traffic area with its id from TLY_TRAFFIC_AREAS_SEQ and TRA_DELETED "N". The other
    ''' columns are stored as supplied.
    ''' </summary>
    Public Function TlyTrafficAreasCreate(o As TLY_TRAFFIC_AREAS, UName As String) As TLY_TRAFFIC_AREAS Implements IServiceMaintenance.TlyTrafficAreasCreate
        Using Context = NewContext()
            o.TRA_ID = Util.GetSequence("TLY_TRAFFIC_AREAS_SEQ", Context)
            Dim Now As Date = Util.GetCurrentDate(Context)
            o.TRA_DELETED = "N"
            Context.TLY_TRAFFIC_AREAS.Add(o)
            Context.SaveChanges()
            Return o
        End Using
    End Function

    ''' <summary>
    ''' Copies code, description, section, state, picking flag and depot. No modifier or version is
    ''' stamped here.
    ''' </summary>
    Public Function TlyTrafficAreasUpdate(o As TLY_TRAFFIC_AREAS, UName As String) As TLY_TRAFFIC_AREAS Implements IServiceMaintenance.TlyTrafficAreasUpdate
        Using Context = NewContext()
            Dim Current As TLY_TRAFFIC_AREAS = Context.TLY_TRAFFIC_AREAS.Find(o.TRA_ID)
            Current.TRA_CODE = o.TRA_CODE
            Current.TRA_DESCRIPTION = o.TRA_DESCRIPTION
            Current.TRA_SECTION_ID = o.TRA_SECTION_ID
            Current.TRA_STATE = o.TRA_STATE
            Current.TRA_PICKING_ENABLED = o.TRA_PICKING_ENABLED
            Current.TRA_DEPOT_ID = o.TRA_DEPOT_ID
            Context.SaveChanges()
            Return Current
        End Using
    End Function

    ''' <summary>
    ''' Sets TRA_DELETED to "Y" only; no audit columns change.
    ''' </summary>
    Public Sub TlyTrafficAreasDelete(Id As Long, UName As String) Implements IServiceMaintenance.TlyTrafficAreasDelete
        Using Context = NewContext()
            Dim Current As TLY_TRAFFIC_AREAS = Context.TLY_TRAFFIC_AREAS.Find(Id)
            Current.TRA_DELETED = "Y"
            Context.SaveChanges()
        End Using
    End Sub

    ''' <summary>
    ''' Returns True whatever id is passed; no query runs.
    ''' </summary>
    Public Function TlyTrafficAreasEnabledToDeleted(TrafficAreaId As Long) As Boolean Implements IServiceMaintenance.TlyTrafficAreasEnabledToDeleted
        Using Context = NewContext()
            Return True
        End Using
    End Function

    ''' <summary>
    ''' Find by primary key on TSC_USERS. Returns the user entity or Nothing.
    ''' </summary>
    Public Function TscUsersGetById(UserId As Long) As TSC_USERS Implements IServiceMaintenance.TscUsersGetById
        Using Context = NewContext()
            Return Context.TSC_USERS.Find(UserId)
        End Using
    End Function

    ''' <summary>
    ''' Paged search over VMT_TASKTYPES_USERS_VO3. TaskTypeId is compared with the view's
    ''' TOTAL_TASKTYPE_ID column. OwnerId and DepotId are required, but 0 still disables them.
    ''' Default order is owner name.
    ''' </summary>
    Public Function TmtTaskTypesUsersGetByFilter(OwnerId As Long, DepotId As Long, Optional UserId As Long = Nothing, Optional TaskTypeId As Long = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VMT_TASKTYPES_USERS_VO3) Implements IServiceMaintenance.TmtTaskTypesUsersGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_TASKTYPES_USERS_VO3
                        Where (OwnerId = 0 OrElse o.TTU_OWNER_ID = OwnerId) AndAlso
                              (DepotId = 0 OrElse o.TTU_DEPOT_ID = DepotId) AndAlso
                              (UserId = 0 OrElse o.TTU_USER_ID = UserId) AndAlso
                              (TaskTypeId = 0 OrElse o.TOTAL_TASKTYPE_ID = TaskTypeId)
                        Order By o.OWN_NAME
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same four conditions as TmtTaskTypesUsersGetByFilter.
    ''' </summary>
    Public Function TmtTaskTypesUsersGetByFilterCount(OwnerId As Long, DepotId As Long, Optional UserId As Long = Nothing, Optional TaskTypeId As Long = Nothing) As Long Implements IServiceMaintenance.TmtTaskTypesUsersGetByFilterCount
        Using Context = NewContext()
            Dim query = From o In Context.VMT_TASKTYPES_USERS_VO3
                        Where (OwnerId = 0 OrElse o.TTU_OWNER_ID = OwnerId) AndAlso
                              (DepotId = 0 OrElse o.TTU_DEPOT_ID = DepotId) AndAlso
                              (UserId = 0 OrElse o.TTU_USER_ID = UserId) AndAlso
                              (TaskTypeId = 0 OrElse o.TOTAL_TASKTYPE_ID = TaskTypeId)
                        Order By o.OWN_NAME
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Paged search of task-type configuration over VMT_TASKTYPES_CONFIG_VO1 with its own deleted
    ''' test. Owner and depot are matched by name substrings, and the task type by id.
    ''' </summary>
    Public Function TmtTaskTypesConfigGetByFilter(Skip As Long, Take As Long, SortExpression As String, Optional Owner As String = Nothing, Optional Depot As String = Nothing, Optional TaskTypeId As Long = Nothing) As List(Of VMT_TASKTYPES_CONFIG_VO1) Implements IServiceMaintenance.TmtTaskTypesConfigGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_TASKTYPES_CONFIG_VO1
                        Where o.TTC_DELETED = "N" AndAlso
                              (String.IsNullOrEmpty(Owner) OrElse o.OWN_NAME.ToLower.Contains(Owner.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Depot) OrElse o.DPT_NAME.ToLower.Contains(Depot.ToLower)) AndAlso
                              (TaskTypeId = 0 OrElse o.TTC_TASKTYPE_ID = TaskTypeId)
                        Order By o.OWN_NAME
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same four conditions as TmtTaskTypesConfigGetByFilter.
    ''' </summary>
    Public Function TmtTaskTypesConfigGetCountByFilter(Optional Owner As String = Nothing, Optional Depot As String = Nothing, Optional TaskTypeId As Long = Nothing) As Long Implements IServiceMaintenance.TmtTaskTypesConfigGetCountByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_TASKTYPES_CONFIG_VO1
                        Where o.TTC_DELETED = "N" AndAlso
                              (String.IsNullOrEmpty(Owner) OrElse o.OWN_NAME.ToLower.Contains(Owner.ToLower)) AndAlso
                              (String.IsNullOrEmpty(Depot) OrElse o.DPT_NAME.ToLower.Contains(Depot.ToLower)) AndAlso
                              (TaskTypeId = 0 OrElse o.TTC_TASKTYPE_ID = TaskTypeId)
                        Order By o.OWN_NAME
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Paged terminal search over VMT_TERMINALS_VO1 with its own deleted test, a plant id, a name
    ''' substring and a terminal-type id, ordered by name.
    ''' </summary>
    Public Function TmtTerminalsGetByFilter(Optional PlantId As Long = Nothing, Optional Name As String = Nothing, Optional TerminalTypeId As Long = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VMT_TERMINALS_VO1) Implements IServiceMaintenance.TmtTerminalsGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_TERMINALS_VO1
                        Where o.TER_DELETED = "N" AndAlso
                              (PlantId = 0 OrElse o.TER_PLANT_ID = PlantId) AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.TER_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (TerminalTypeId = 0 OrElse o.TER_TYPE_ID = TerminalTypeId)
                        Order By o.TER_NAME
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same four conditions as TmtTerminalsGetByFilter.
    ''' </summary>
    Public Function TmtTerminalsGetByFilterCount(Optional PlantId As Long = Nothing, Optional Name As String = Nothing, Optional TerminalTypeId As Long = Nothing) As Long Implements IServiceMaintenance.TmtTerminalsGetByFilterCount
        Using Context = NewContext()
            Dim query = From o In Context.VMT_TERMINALS_VO1
                        Where o.TER_DELETED = "N" AndAlso
                              (PlantId = 0 OrElse o.TER_PLANT_ID = PlantId) AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.TER_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (TerminalTypeId = 0 OrElse o.TER_TYPE_ID = TerminalTypeId)
                        Order By o.TER_NAME
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Inserts a terminal with its id from TMT_TERMINALS_SEQ, the audit stamp, version 1 and
    ''' deleted flag "N".
    ''' </summary>
    Public Function TmtTerminalsCreate(o As TMT_TERMINALS, UName As String) As TMT_TERMINALS Implements IServiceMaintenance.TmtTerminalsCreate
        Using Context = NewContext()
            o.TER_ID = Util.GetSequence("TMT_TERMINALS_SEQ", Context)
            Dim Now As Date = Util.GetCurrentDate(Context)
            o.TER_CREATED_BY = UName
            o.TER_CREATED_ON = Now
            o.TER_MODIFIED_BY = UName
            o.TER_MODIFIED_ON = Now
            o.TER_VERSION = 1
            o.TER_DELETED = "N"
            Context.TMT_TERMINALS.Add(o)
            Context.SaveChanges()
            Return o
        End Using
    End Function

    ''' <summary>
    ''' Soft delete with an audit stamp and a version increment.
    ''' </summary>
    Public Sub TmtTerminalsDelete(Id As Long, UName As String) Implements IServiceMaintenance.TmtTerminalsDelete
        Using Context = NewContext()
            Dim Current As TMT_TERMINALS = Context.TMT_TERMINALS.Find(Id)
            Current.TER_DELETED = "Y"
            Current.TER_MODIFIED_BY = UName
            Current.TER_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.TER_VERSION += 1
            Context.SaveChanges()
        End Using
    End Sub

    ''' <summary>
    ''' Copies name, id-text, IP address, type and plant, then stamps the modifier and adds one to
    ''' the version.
    ''' </summary>
    Public Function TmtTerminalsUpdate(o As TMT_TERMINALS, UName As String) As TMT_TERMINALS Implements IServiceMaintenance.TmtTerminalsUpdate
        Using Context = NewContext()
            Dim Current As TMT_TERMINALS = Context.TMT_TERMINALS.Find(o.TER_ID)
            Current.TER_NAME = o.TER_NAME
            Current.TER_UID = o.TER_UID
            Current.TER_IPADDRESS = o.TER_IPADDRESS
            Current.TER_TYPE_ID = o.TER_TYPE_ID
            Current.TER_PLANT_ID = o.TER_PLANT_ID
            Current.TER_MODIFIED_BY = UName
            Current.TER_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.TER_VERSION += 1
            Context.SaveChanges()
            Return Current
        End Using
    End Function

    ''' <summary>
    ''' Terminal-type drop-down of non-deleted types ordered by name. Types whose TTT_STATE equals
    ''' State are excluded.
    ''' </summary>
    Public Function TmtTerminalTypesGetByCList(Optional State As String = Nothing) As List(Of TMT_TERMINAL_TYPES_VL) Implements IServiceMaintenance.TmtTerminalTypesGetByCList
        Using Context = NewContext()
            Dim lst As New List(Of TMT_TERMINAL_TYPES_VL)
            lst.Add(New TMT_TERMINAL_TYPES_VL With {.TTT_ID = CLng(Util.DropDownListFirstValue()(1)), .TTT_NAME = Util.DropDownListFirstValue()(0)})
            Dim query = From o In Context.TMT_TERMINAL_TYPES
                        Where o.TTT_DELETED = "N" AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.TTT_STATE <> State)
                        Order By o.TTT_NAME
                        Select o.TTT_ID, o.TTT_NAME
            For Each x In query
                lst.Add(New TMT_TERMINAL_TYPES_VL With {.TTT_ID = x.TTT_ID, .TTT_NAME = x.TTT_NAME})
            Next
            Return lst
        End Using
    End Function

    ''' <summary>
    ''' Exact, case-insensitive name lookup among non-deleted terminals of one plant. Returns the
    ''' first match or Nothing.
    ''' </summary>
    Public Function TmtTermianlsGetByNameAndPlant(Name As String, PlantId As Long) As TMT_TERMINALS Implements IServiceMaintenance.TmtTermianlsGetByNameAndPlant
        Using Context = NewContext()
            Dim query = From o In Context.TMT_TERMINALS Where o.TER_DELETED = "N" AndAlso o.TER_NAME.ToLower = Name.ToLower AndAlso o.TER_PLANT_ID = PlantId Select o
            Return query.FirstOrDefault
        End Using
    End Function

    ''' <summary>
    ''' Paged item-list search over VMT_ITEM_LISTS_VO1 by owner, depot, name substring, exact state
    ''' and code substring. Default order is ILS_CODE.
    ''' </summary>
    Public Function TmtItemListsGetByFilter(OwnerId As Long, DepotId As Long, Skip As Long, Take As Long, SortExpression As String, Optional Name As String = Nothing, Optional State As String = Nothing, Optional Code As String = Nothing) As List(Of VMT_ITEM_LISTS_VO1) Implements IServiceMaintenance.TmtItemListsGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_ITEM_LISTS_VO1
                        Where (OwnerId = 0 OrElse o.ILS_OWNER_ID = OwnerId) AndAlso
                              (DepotId = 0 OrElse o.ILS_DEPOT_ID = DepotId) AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.ILS_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.ILS_STATE = State) AndAlso
                              (String.IsNullOrEmpty(Code) OrElse o.ILS_CODE.ToLower.Contains(Code.ToLower))
                        Order By o.ILS_CODE
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same five conditions as TmtItemListsGetByFilter.
    ''' </summary>
    Public Function TmtItemListsGetCountByFilter(OwnerId As Long, DepotId As Long, Optional Name As String = Nothing, Optional State As String = Nothing, Optional Code As String = Nothing) As Long Implements IServiceMaintenance.TmtItemListsGetCountByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_ITEM_LISTS_VO1
                        Where (OwnerId = 0 OrElse o.ILS_OWNER_ID = OwnerId) AndAlso
                              (DepotId = 0 OrElse o.ILS_DEPOT_ID = DepotId) AndAlso
                              (String.IsNullOrEmpty(Name) OrElse o.ILS_NAME.ToLower.Contains(Name.ToLower)) AndAlso
                              (String.IsNullOrEmpty(State) OrElse o.ILS_STATE = State) AndAlso
                              (String.IsNullOrEmpty(Code) OrElse o.ILS_CODE.ToLower.Contains(Code.ToLower))
                        Order By o.ILS_CODE
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Inserts an item list with its id from TMT_ITEM_LISTS_SEQ, the audit stamp, version 1 and
    ''' deleted flag "N".
    ''' </summary>
    Public Function TmtItemListsCreate(o As TMT_ITEM_LISTS, UName As String) As TMT_ITEM_LISTS Implements IServiceMaintenance.TmtItemListsCreate
        Using Context = NewContext()
            o.ILS_ID = Util.GetSequence("TMT_ITEM_LISTS_SEQ", Context)
            Dim Now As Date = Util.GetCurrentDate(Context)
            o.ILS_CREATED_BY = UName
            o.ILS_CREATED_ON = Now
            o.ILS_MODIFIED_BY = UName
            o.ILS_MODIFIED_ON = Now
            o.ILS_VERSION = 1
            o.ILS_DELETED = "N"
            Context.TMT_ITEM_LISTS.Add(o)
            Context.SaveChanges()
            Return o
        End Using
    End Function

    ''' <summary>
    ''' Copies owner, depot, name, state and code, then stamps the modifier and adds one to the
    ''' version.
    ''' </summary>
    Public Function TmtItemListsUpdate(o As TMT_ITEM_LISTS, UName As String) As TMT_ITEM_LISTS Implements IServiceMaintenance.TmtItemListsUpdate
        Using Context = NewContext()
            Dim Current As TMT_ITEM_LISTS = Context.TMT_ITEM_LISTS.Find(o.ILS_ID)
            Current.ILS_OWNER_ID = o.ILS_OWNER_ID
            Current.ILS_DEPOT_ID = o.ILS_DEPOT_ID
            Current.ILS_NAME = o.ILS_NAME
            Current.ILS_STATE = o.ILS_STATE
            Current.ILS_CODE = o.ILS_CODE
            Current.ILS_MODIFIED_BY = UName
            Current.ILS_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.ILS_VERSION += 1
            Context.SaveChanges()
            Return Current
        End Using
    End Function

    ''' <summary>
    ''' Item-list drop-down for one owner and depot, each off at 0, ordered by name. There is no
    ''' state parameter.
    ''' </summary>
    Public Function TmtItemListsGetCList(OwnerId As Long, DepotId As Long) As List(Of TMT_ITEM_LISTS_VL) Implements IServiceMaintenance.TmtItemListsGetCList
        Using Context = NewContext()
            Dim lst As New List(Of TMT_ITEM_LISTS_VL)
            lst.Add(New TMT_ITEM_LISTS_VL With {.ILS_ID = CLng(Util.DropDownListFirstValue()(1)), .ILS_NAME = Util.DropDownListFirstValue()(0)})
            Dim query = From o In Context.TMT_ITEM_LISTS
                        Where o.ILS_DELETED = "N" AndAlso
                              (OwnerId = 0 OrElse o.ILS_OWNER_ID = OwnerId) AndAlso
                              (DepotId = 0 OrElse o.ILS_DEPOT_ID = DepotId)
                        Order By o.ILS_NAME
                        Select o.ILS_ID, o.ILS_NAME
            For Each x In query
                lst.Add(New TMT_ITEM_LISTS_VL With {.ILS_ID = x.ILS_ID, .ILS_NAME = x.ILS_NAME})
            Next
            Return lst
        End Using
    End Function

    ''' <summary>
    ''' The parameter, named OwnerId, is compared with ILV_LIST_ID. Returns False while the list
    ''' still has non-deleted values.
    ''' </summary>
    Public Function TmtItemListsEnabledToDeleted(OwnerId As Long) As Boolean Implements IServiceMaintenance.TmtItemListsEnabledToDeleted
        Using Context = NewContext()
            If Context.TMT_ITEMLIST_VALUES.Any(Function(o) o.ILV_LIST_ID = OwnerId AndAlso o.ILV_DELETED = "N") Then Return False
            Return True
        End Using
    End Function

    ''' <summary>
    ''' Soft delete with an audit stamp and a version increment.
    ''' </summary>
    Public Sub TmtItemListsDelete(Id As Long, UName As String) Implements IServiceMaintenance.TmtItemListsDelete
        Using Context = NewContext()
            Dim Current As TMT_ITEM_LISTS = Context.TMT_ITEM_LISTS.Find(Id)
            Current.ILS_DELETED = "Y"
            Current.ILS_MODIFIED_BY = UName
            Current.ILS_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.ILS_VERSION += 1
            Context.SaveChanges()
        End Using
    End Sub

    ''' <summary>
    ''' Exact, case-insensitive name lookup among non-deleted lists of one owner and depot. Returns
    ''' the first match or Nothing.
    ''' </summary>
    Public Function TmtItemListGetByName(OwnerId As Long, DepotId As Long, Name As String) As TMT_ITEM_LISTS Implements IServiceMaintenance.TmtItemListGetByName
        Using Context = NewContext()
            Dim query = From o In Context.TMT_ITEM_LISTS Where o.ILS_DELETED = "N" AndAlso o.ILS_OWNER_ID = OwnerId AndAlso o.ILS_DEPOT_ID = DepotId AndAlso o.ILS_NAME.ToLower = Name.ToLower Select o
            Return query.FirstOrDefault
        End Using
    End Function

    ''' <summary>
    ''' Same owner-and-depot scope as TmtItemListGetByName, but it matches ILS_CODE, so a list is
    ''' checked for clashes in both name and code.
    ''' </summary>
    Public Function TmtItemListGetByCode(OwnerId As Long, DepotId As Long, Code As String) As TMT_ITEM_LISTS Implements IServiceMaintenance.TmtItemListGetByCode
        Using Context = NewContext()
            Dim query = From o In Context.TMT_ITEM_LISTS Where o.ILS_DELETED = "N" AndAlso o.ILS_OWNER_ID = OwnerId AndAlso o.ILS_DEPOT_ID = DepotId AndAlso o.ILS_CODE.ToLower = Code.ToLower Select o
            Return query.FirstOrDefault
        End Using
    End Function

    ''' <summary>
    ''' Inserts one value of an item list with its id from TMT_ITEMLIST_VALUES_SEQ, the audit stamp,
    ''' version 1 and deleted flag "N".
    ''' </summary>
    Public Function TmtItemListValuesCreate(o As TMT_ITEMLIST_VALUES, UName As String) As TMT_ITEMLIST_VALUES Implements IServiceMaintenance.TmtItemListValuesCreate
        Using Context = NewContext()
            o.ILV_ID = Util.GetSequence("TMT_ITEMLIST_VALUES_SEQ", Context)
            Dim Now As Date = Util.GetCurrentDate(Context)
            o.ILV_CREATED_BY = UName
            o.ILV_CREATED_ON = Now
            o.ILV_MODIFIED_BY = UName
            o.ILV_MODIFIED_ON = Now
            o.ILV_VERSION = 1
            o.ILV_DELETED = "N"
            Context.TMT_ITEMLIST_VALUES.Add(o)
            Context.SaveChanges()
            Return o
        End Using
    End Function

    ''' <summary>
    ''' Copies list, owner, depot, code and description, so a value can be moved to another list
    ''' here. Then it stamps the modifier and adds one to the version.
    ''' </summary>
    Public Function TmtItemListValuesUpdate(o As TMT_ITEMLIST_VALUES, UName As String) As TMT_ITEMLIST_VALUES Implements IServiceMaintenance.TmtItemListValuesUpdate
        Using Context = NewContext()
            Dim Current As TMT_ITEMLIST_VALUES = Context.TMT_ITEMLIST_VALUES.Find(o.ILV_ID)
            Current.ILV_LIST_ID = o.ILV_LIST_ID
            Current.ILV_OWNER_ID = o.ILV_OWNER_ID
            Current.ILV_DEPOT_ID = o.ILV_DEPOT_ID
            Current.ILV_CODE = o.ILV_CODE
            Current.ILV_DESCRIPTION = o.ILV_DESCRIPTION
            Current.ILV_MODIFIED_BY = UName
            Current.ILV_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.ILV_VERSION += 1
            Context.SaveChanges()
            Return Current
        End Using
    End Function

    ''' <summary>
    ''' Paged search of list values over VMT_ITEMLIST_VALUES_VO1 by owner, depot, description
    ''' substring (parameter Desription) and list id. Default order is ILV_CODE.
    ''' </summary>
    Public Function TmtItemListValuesGetByFilter(OwnerId As Long, DepotId As Long, Optional Desription As String = Nothing, Optional ListId As Long = Nothing, Optional Skip As Long = Nothing, Optional Take As Long = Nothing, Optional SortExpression As String = Nothing) As List(Of VMT_ITEMLIST_VALUES_VO1) Implements IServiceMaintenance.TmtItemListValuesGetByFilter
        Using Context = NewContext()
            Dim query = From o In Context.VMT_ITEMLIST_VALUES_VO1
                        Where (OwnerId = 0 OrElse o.ILV_OWNER_ID = OwnerId) AndAlso
                              (DepotId = 0 OrElse o.ILV_DEPOT_ID = DepotId) AndAlso
                              (String.IsNullOrEmpty(Desription) OrElse o.ILV_DESCRIPTION.ToLower.Contains(Desription.ToLower)) AndAlso
                              (ListId = 0 OrElse o.ILV_LIST_ID = ListId)
                        Order By o.ILV_CODE
                        Select o
            If Not String.IsNullOrEmpty(SortExpression) Then query = Util.OrderBy(query, SortExpression)
            If Skip = 0 AndAlso Take = 0 Then Return query.ToList
            Return query.Skip(Skip).Take(Take).ToList
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same four conditions as TmtItemListValuesGetByFilter.
    ''' </summary>
    Public Function TmtItemListValuesGetByFilterCount(OwnerId As Long, DepotId As Long, Optional Desription As String = Nothing, Optional ListId As Long = Nothing) As Long Implements IServiceMaintenance.TmtItemListValuesGetByFilterCount
        Using Context = NewContext()
            Dim query = From o In Context.VMT_ITEMLIST_VALUES_VO1
                        Where (OwnerId = 0 OrElse o.ILV_OWNER_ID = OwnerId) AndAlso
                              (DepotId = 0 OrElse o.ILV_DEPOT_ID = DepotId) AndAlso
                              (String.IsNullOrEmpty(Desription) OrElse o.ILV_DESCRIPTION.ToLower.Contains(Desription.ToLower)) AndAlso
                              (ListId = 0 OrElse o.ILV_LIST_ID = ListId)
                        Order By o.ILV_CODE
                        Select o
            Return query.LongCount
        End Using
    End Function

    ''' <summary>
    ''' Drop-down of the values in one list, with owner, depot and list each off at 0, ordered by
    ''' description.
    ''' </summary>
    Public Function TmtItemListValuesGetCList(OwnerId As Long, DepotId As Long, ItemListId As Long) As List(Of TMT_ITEMLIST_VALUES_VL) Implements IServiceMaintenance.TmtItemListValuesGetCList
        Using Context = NewContext()
            Dim lst As New List(Of TMT_ITEMLIST_VALUES_VL)
            lst.Add(New TMT_ITEMLIST_VALUES_VL With {.ILV_ID = CLng(Util.DropDownListFirstValue()(1)), .ILV_DESCRIPTION = Util.DropDownListFirstValue()(0)})
            Dim query = From o In Context.TMT_ITEMLIST_VALUES
                        Where o.ILV_DELETED = "N" AndAlso
                              (OwnerId = 0 OrElse o.ILV_OWNER_ID = OwnerId) AndAlso
                              (DepotId = 0 OrElse o.ILV_DEPOT_ID = DepotId) AndAlso
                              (ItemListId = 0 OrElse o.ILV_LIST_ID = ItemListId)
                        Order By o.ILV_DESCRIPTION
                        Select o.ILV_ID, o.ILV_DESCRIPTION
            For Each x In query
                lst.Add(New TMT_ITEMLIST_VALUES_VL With {.ILV_ID = x.ILV_ID, .ILV_DESCRIPTION = x.ILV_DESCRIPTION})
            Next
            Return lst
        End Using
    End Function

    ''' <summary>
    ''' Soft delete with an audit stamp and a version increment. Once every value of a list is
    ''' deleted this way, TmtItemListsEnabledToDeleted returns True for that list.
    ''' </summary>
    Public Sub TmtItemListValuesDelete(Id As Long, UName As String) Implements IServiceMaintenance.TmtItemListValuesDelete
        Using Context = NewContext()
            Dim Current As TMT_ITEMLIST_VALUES = Context.TMT_ITEMLIST_VALUES.Find(Id)
            Current.ILV_DELETED = "Y"
            Current.ILV_MODIFIED_BY = UName
            Current.ILV_MODIFIED_ON = Util.GetCurrentDate(Context)
            Current.ILV_VERSION += 1
            Context.SaveChanges()
        End Using
    End Sub

    ''' <summary>
    ''' Exact, case-insensitive code lookup among non-deleted values of one list. Codes need to be
    ''' unique only within their list.
    ''' </summary>
    Public Function TmtItemListValuesGetByCodeAndList(ListId As Long, Code As String) As TMT_ITEMLIST_VALUES Implements IServiceMaintenance.TmtItemListValuesGetByCodeAndList
        Using Context = NewContext()
            Dim query = From o In Context.TMT_ITEMLIST_VALUES Where o.ILV_DELETED = "N" AndAlso o.ILV_LIST_ID = ListId AndAlso o.ILV_CODE.ToLower = Code.ToLower Select o
            Return query.FirstOrDefault
        End Using
    End Function

End Class
