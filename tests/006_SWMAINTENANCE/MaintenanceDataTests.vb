Imports SW_MAINTENANCE

''' <summary>006's data layer: MaintenanceContext with its model metadata and DAOs, on the MariaDB
''' database of database/create.sh (seed: owner 1, depot 1).</summary>
Public Class MaintenanceDataTests

    <Fact>
    Public Sub RatingTypeIsCreatedListedEditedAndDeleted()
        Dim Name = "CALIF " & Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper
        Using Context As New MaintenanceContext
            Dim Dao As New TmtRatingTypesDao(Context)
            Dao.Create(New VMT_RATING_TYPES_VO1 With {.RTYP_OWNER_ID = 1, .RTYP_DEPOT_ID = 1, .RTYP_NAME = Name, .RTYP_DESCRIPTION = "Alta", .RTYP_COLOR_ARGB = "-16711936", .RTYP_COLOR_NAME = "Lime"}, "tester")
            Dim o = Dao.GetList(0, 1, 1, Name, Nothing, 0, 0, "RTYP_NAME DESC").Single
            Assert.Equal("Lime", o.RTYP_COLOR_NAME)
            Assert.Equal(1, Dao.GetListCount(0, 1, 1, Name, Nothing))
            o.RTYP_DESCRIPTION = "Media"
            Dao.Update(o, "tester")
        End Using
        Using Context As New MaintenanceContext
            Dim Dao As New TmtRatingTypesDao(Context)
            Dim o = Dao.GetList(0, 1, 1, Name, Nothing, 0, 0, Nothing).Single
            Assert.Equal("Media", o.RTYP_DESCRIPTION)
            Dao.Delete(CInt(o.RTYP_ID), "tester")
            Assert.Equal(0, Dao.GetListCount(0, 1, 1, Name, Nothing))
        End Using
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
        Using Context As New MaintenanceContext
            Dim ex = Assert.ThrowsAny(Of Exception)(Sub() Call New TmtRatingTypesDao(Context).Update(New VMT_RATING_TYPES_VO1 With {.RTYP_ID = -5, .RTYP_NAME = "X"}, "tester"))
            Assert.Contains("no existe", ex.Message)
        End Using
    End Sub

End Class
