Imports SW_MAINTENANCE

''' <summary>006's data layer: MaintenanceContext with its model metadata and DAOs, on the MariaDB
''' database of database/create.sh (seed: owner 1, depot 1).</summary>
Public Class MaintenanceDataTests

    Private ReadOnly Service As IService = New Service

    Public Sub New()
        IO.Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory) ' langFile is a path from the program folder
    End Sub

    <Fact>
    Public Sub RatingTypeIsCreatedListedEditedAndDeleted()
        Dim Name = "CALIF " & Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper
        Service.TmtRatingTypesInsert(New VMT_RATING_TYPES_VO1 With {.RTYP_OWNER_ID = 1, .RTYP_DEPOT_ID = 1, .RTYP_NAME = Name, .RTYP_DESCRIPTION = "Alta", .RTYP_COLOR_ARGB = "-16711936", .RTYP_COLOR_NAME = "Lime"}, "tester")
        Dim o = Service.TmtRatingTypesGetList(0, 1, 1, Name, Nothing, 0, 0, "RTYP_NAME DESC").Single
        Assert.Equal("Lime", o.RTYP_COLOR_NAME)
        Assert.Equal(1, Service.TmtRatingTypesGetListCount(0, 1, 1, Name, Nothing))
        o.RTYP_DESCRIPTION = "Media"
        Service.TmtRatingTypesUpdate(o, "tester")
        o = Service.TmtRatingTypesGetList(0, 1, 1, Name, Nothing, 0, 0, Nothing).Single
        Assert.Equal("Media", o.RTYP_DESCRIPTION)
        Service.TmtRatingTypesDelete(CInt(o.RTYP_ID), "tester")
        Assert.Equal(0, Service.TmtRatingTypesGetListCount(0, 1, 1, Name, Nothing))
    End Sub

    <Fact>
    Public Sub ConjunctionIsCreatedFoundEditedAndDeletedUnlessARestrictionUsesIt()
        Dim Name = "Y" & Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper
        Dim o = Service.TmtRestConjuctionsCreate(New TMT_RESTRICTION_CONJUCTIONS With {.RSC_NAME = Name, .RSC_ALIAS = "and", .RSC_STATE = "A"}, "tester")
        Assert.True(o.RSC_ID >= 1000)
        Assert.Equal(o.RSC_ID, Service.TmtRestConjuctionsGetByName(Name.ToLower).RSC_ID)
        Assert.Equal(1L, Service.TmtRestConjuctionsGetCountByFilter(Name, Nothing, "A"))
        Assert.Contains(Service.TmtRestConjuctionsGetCList(), Function(c) c.RSC_ID = o.RSC_ID)
        o.RSC_ALIAS = "y"
        Service.TmtRestConjuctionsUpdate(o, "tester")
        Assert.Equal("y", Service.TmtRestConjuctionsGetByFilter(0, 0, Nothing, Name).Single.RSC_ALIAS)
        Assert.True(Service.TmtRestConjuctionsEnabledToDeleted(o.RSC_ID))
        Using Context As New MaintenanceContext
            Dim Restrictions As New TmtRestrictionsDao(Context)
            Dim r = New TMT_RESTRICTIONS With {.RES_RULE_ID = 1, .RES_CONJUCTION_ID = o.RSC_ID, .RES_OBJECT_ID = 1, .RES_ATTRIBUTE_ID = 1, .RES_OPERATOR_ID = 1, .RES_STATE = "A"}
            Restrictions.Create(r, "tester")
            Context.SaveChanges()
            Assert.False(Service.TmtRestConjuctionsEnabledToDeleted(o.RSC_ID))
            Restrictions.Delete(r.RES_ID, "tester")
            Context.SaveChanges()
        End Using
        Service.TmtRestConjuctionsDelete(o.RSC_ID, "tester")
        Assert.Null(Service.TmtRestConjuctionsGetByName(Name))
    End Sub

    <Fact>
    Public Sub EveryEntitySetOfTheModelReadsItsTableOrView()
        Dim failed As New List(Of String)
        Using Context As New MaintenanceContext
            Dim Workspace = CType(Context, Data.Entity.Infrastructure.IObjectContextAdapter).ObjectContext.MetadataWorkspace
            Dim Mapped = Workspace.GetEntityContainer("MaintenanceContext", Data.Entity.Core.Metadata.Edm.DataSpace.CSpace).BaseEntitySets.Select(Function(x) x.Name).ToList()
            Assert.True(Mapped.Count >= 26)
            For Each p In GetType(MaintenanceContext).GetProperties().Where(Function(x) Mapped.Contains(x.Name))
                Try
                    For Each row In CType(p.GetValue(Context), IEnumerable)
                        Exit For
                    Next
                Catch ex As Exception
                    failed.Add(p.Name & ": " & If(ex.InnerException, ex).Message)
                End Try
            Next
        End Using
        Assert.True(failed.Count = 0, String.Join(vbLf, failed))
    End Sub

    <Fact>
    Public Sub UpdatingARatingTypeThatDoesNotExistThrowsTheProcedureMessage()
        Dim ex = Assert.ThrowsAny(Of Exception)(Sub() Service.TmtRatingTypesUpdate(New VMT_RATING_TYPES_VO1 With {.RTYP_ID = -5, .RTYP_NAME = "X"}, "tester"))
        Assert.Contains("no existe", ex.Message)
    End Sub

End Class
