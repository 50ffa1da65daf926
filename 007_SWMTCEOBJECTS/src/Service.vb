Imports FensaLia

''' <summary>
''' The service of SW_MTCE_OBJECTS: each call opens its own MtceObjectsContext.
''' </summary>
Public Class Service
    Implements IService

    ''' <summary>
    ''' Copies every readable, non-collection property of src into the writable property of the
    ''' same name on dst, and returns dst.
    ''' </summary>
    Public Function CopyObject(src As Object, dst As Object) As Object Implements IService.CopyObject
        ' The destination's properties are read once and then scanned again for every source
        ' property.
        Dim lDst As System.Reflection.PropertyInfo() = dst.GetType().GetProperties
        For Each pSrc As System.Reflection.PropertyInfo In src.GetType().GetProperties
            ' Any property whose type name contains "Collection" is skipped, for example an
            ' ICollection(Of T) navigation property, whose type name is "ICollection`1".
            If pSrc.CanRead And Not pSrc.PropertyType.Name.Contains("Collection") Then
                For Each pDst As System.Reflection.PropertyInfo In lDst
                    If pSrc.Name = pDst.Name AndAlso pDst.CanWrite Then
                        ' A failing SetValue, such as a String source written into a Long
                        ' destination, is swallowed: that property keeps its old value on dst and
                        ' the copy goes on with the next one.
                        Try
                            pDst.SetValue(dst, pSrc.GetValue(src, Nothing), Nothing)
                        Catch
                        End Try
                    End If
                Next
            End If
        Next
        ' The same dst instance that was passed in is returned, not a new object.
        Return dst
    End Function

    ''' <summary>
    ''' The data dictionary of the active rows: "lc" the cities that have plants, "hi" the plants by
    ''' city id, "ha" the depots by plant id and "hp" the owners by depot id.
    ''' </summary>
    Public Function QueryHashTables() As Hashtable Implements IService.QueryHashTables
        ' All four tables are built inside one context, and each query is enumerated before the
        ' context is disposed.
        Using context As New MtceObjectsContext
            ' The plants are materialized first because their city ids decide which cities are
            ' read.
            Dim plants = (From o In context.TMT_PLANTS Where o.PLT_DELETED = "N" And o.PLT_STATE = "A" Order By o.PLT_NAME).ToList()
            Dim cityIds = plants.Select(Function(o) o.PLT_CITY_ID).Distinct().ToList()
            ' Cities are filtered only by the deleted flag, so "lc" holds each non-deleted city
            ' that has at least one active plant, in name order.
            Dim lc = (From o In context.TMT_CITIES Where o.CIT_DELETED = "N" And cityIds.Contains(o.CIT_ID) Order By o.CIT_NAME).ToList()
            Dim hi As New Hashtable
            For Each item As TMT_PLANTS In plants
                ' Plants arrive in name order, so each city's list keeps that order; the first
                ' plant of a city creates its list.
                If Not hi.ContainsKey(item.PLT_CITY_ID) Then hi.Add(item.PLT_CITY_ID, New List(Of TMT_PLANTS))
                hi(item.PLT_CITY_ID).Add(item)
            Next
            Dim ha As New Hashtable
            ' Depots are grouped by plant id in the same way, each list in depot name order.
            For Each item As TMT_DEPOTS In From o In context.TMT_DEPOTS Where o.DPT_DELETED = "N" And o.DPT_STATE = "A" Order By o.DPT_NAME
                If Not ha.ContainsKey(item.DPT_PLANT_ID) Then ha.Add(item.DPT_PLANT_ID, New List(Of TMT_DEPOTS))
                ha(item.DPT_PLANT_ID).Add(item)
            Next
            Dim hp As New Hashtable
            ' Include loads each owner in the same query, so item.TMT_OWNERS is filled and its
            ' state can be tested in the Where clause.
            For Each item As TMT_OWNER_DEPOTS In context.TMT_OWNER_DEPOTS.Include("TMT_OWNERS").Where(Function(o) o.ODP_DELETED = "N" And o.TMT_OWNERS.OWN_STATE = "A")
                If Not hp.ContainsKey(item.ODP_DEPOT_ID) Then hp.Add(item.ODP_DEPOT_ID, New List(Of TMT_OWNERS))
                hp(item.ODP_DEPOT_ID).Add(item.TMT_OWNERS)
            Next
            ' The keys "lc", "hi", "ha" and "hp" are what callers look up, so renaming one breaks
            ' them.
            Dim tables As New Hashtable
            tables.Add("lc", lc)
            tables.Add("hi", hi)
            tables.Add("ha", ha)
            tables.Add("hp", hp)
            Return tables
        End Using
    End Function

    ''' <summary>
    ''' Each service method opens and disposes its own context, so the list is fully built before it
    ''' is returned.
    ''' </summary>
    Public Function TmtStateTypes() As List(Of TLY_STATE_TYPES_VL) Implements IService.TmtStateTypes
        Using context As New MtceObjectsContext
            Return New TlyStateTypesDao(context).GetCList()
        End Using
    End Function

    Public Function TmtCustomersGetByFilter(Skip As Long, Take As Long, SortExpression As String, OwnerId As Long, Optional Name As String = Nothing, Optional Contact As String = Nothing, Optional Uid As String = Nothing, Optional State As String = Nothing) As List(Of VMT_CUSTOMERS_VO1) Implements IService.TmtCustomersGetByFilter
        Using context As New MtceObjectsContext
            Return New TmtCustomersDao(context).GetByFilter(Skip, Take, SortExpression, OwnerId, Name, Contact, Uid, State)
        End Using
    End Function

    ''' <summary>
    ''' This takes the same filter arguments as TmtCustomersGetByFilter, so a page and its total are
    ''' counted over the same rows.
    ''' </summary>
    Public Function TmtCustomersGetCountByFilter(OwnerId As Long, Optional Name As String = Nothing, Optional Contact As String = Nothing, Optional Uid As String = Nothing, Optional State As String = Nothing) As Long Implements IService.TmtCustomersGetCountByFilter
        Using context As New MtceObjectsContext
            Return New TmtCustomersDao(context).GetCountByFilter(OwnerId, Name, Contact, Uid, State)
        End Using
    End Function
End Class
