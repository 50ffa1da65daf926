Imports PrivaTo

''' <summary>004's maintenance service and DAOs on ContextMaintenance, on the MariaDB database of
''' database/create.sh (seed: depot 1 with section 1, owner 1).</summary>
Public Class MaintenanceServiceTests

    Private ReadOnly Service As IServiceMaintenance = New ServiceMaintenance

    <Fact>
    Public Sub EveryEntitySetOfTheContextReadsItsTableOrView()
        Dim failed As New List(Of String)
        Using Context As New ContextMaintenance
            ' VMT_INVENTORY_TYPES_VO1 has no table or view in the schema, and no code reads it.
            For Each p In GetType(ContextMaintenance).GetProperties().Where(Function(x) x.PropertyType.IsGenericType AndAlso x.Name <> "VMT_INVENTORY_TYPES_VO1")
                Try
                    Dim q = CType(p.GetValue(Context), IQueryable)
                    Dim take = GetType(Queryable).GetMethods().First(Function(m) m.Name = "Take" AndAlso m.GetParameters()(1).ParameterType Is GetType(Integer)).MakeGenericMethod(q.ElementType)
                    For Each row In CType(take.Invoke(Nothing, {q, 1}), IEnumerable)
                    Next
                Catch ex As Exception
                    failed.Add(p.Name & ": " & Util.GetInnerExceptionMessage2(ex))
                End Try
            Next
        End Using
        Assert.True(failed.Count = 0, String.Join(vbLf, failed))
    End Sub

    <Fact>
    Public Sub InputAreaIsCreatedListedEditedAndSoftDeleted()
        Dim Name = "ENTRADA " & Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper
        Dim o = Service.TlyInputAreasCreate(New TLY_INPUT_AREAS With {.INA_NAME = Name, .INA_SECTION_ID = 1, .INA_STATE = "A"}, "tester")
        Assert.True(o.INA_ID >= 1000)
        Dim Rows = Service.TlyInputAreasGetByFilter(1, 1, Name.ToLower, "A", 0, 50, Nothing)
        Assert.Equal(Name, Rows.Single.INA_NAME)
        Assert.Equal(1L, Service.TlyInputAreasGetByFilterCount(1, 1, Name, "A"))
        o.INA_NAME = Name & " 2"
        Service.TlyInputAreasUpdate(o, "tester")
        Assert.Equal(Name & " 2", Service.TlyInputAreasGetByName(1, Name.ToLower & " 2").INA_NAME)
        Assert.True(Service.TlyInputAreasEnabledToDeleted(o.INA_ID))
        Service.TlyInputAreasDelete(o.INA_ID, "tester")
        Assert.Equal(0L, Service.TlyInputAreasGetByFilterCount(1, 1, Name, Nothing))
    End Sub

End Class
