Imports FensaLia

''' <summary>FensaLia.SecurityContext and ContextSecure on the MariaDB database loaded by database/create.sh (seed 010_security.sql).</summary>
Public Class SecurityContextTests

    ''' <summary>
    ''' Fixes city, plant and owner ids at 1 and the "LOCAL" argument, so only user, password and
    ''' depot vary between tests. The tests expect True on success and an
    ''' UnauthorizedAccessException on any refusal, not a False result.
    ''' </summary>
    Private Shared Function Login(ctx As SecurityContext, user As String, password As String, depotId As Long) As Boolean
        Return ctx.Login(user, password, New TMT_CITIES With {.CIT_ID = 1}, New TMT_PLANTS With {.PLT_ID = 1},
                         New TMT_DEPOTS With {.DPT_ID = depotId}, New TMT_OWNERS With {.OWN_ID = 1}, "LOCAL")
    End Function

    <Fact>
    Public Sub LoginHoldsUserDepotPlantAndOwnerUntilLogout()
        Dim ctx As New SecurityContext
        Assert.True(Login(ctx, "admin", "admin", 1))
        Assert.True(ctx.IsAuthenticated)
        Assert.Equal("admin", ctx.UserName)
        ' The depot, plant and owner names come from the seeded rows for the ids passed in, not
        ' from the objects built in Login, which carry only ids.
        Assert.Equal("ALMACEN PRINCIPAL", ctx.Depot.DPT_NAME)
        Assert.Equal("PLANTA CENTRO", ctx.Plant.PLT_NAME)
        Assert.Equal("PROPIETARIO A", ctx.Owner.OWN_NAME)
        ' Logout must drop both the authenticated flag and the loaded objects; Owner is the one
        ' checked for Nothing.
        ctx.Logout()
        Assert.False(ctx.IsAuthenticated)
        Assert.Null(ctx.Owner)
    End Sub

    <Theory>
    <InlineData("admin", "wrong", 1)>
    <InlineData("nadie", "admin", 1)>
    <InlineData("admin", "admin", 2)>
    Public Sub LoginRefusesWrongPasswordUnknownUserAndForeignDepot(user As String, password As String, depotId As Long)
        Dim ctx As New SecurityContext
        ' A successful login is made first, so the check below shows a refused login also ends an
        ' existing session.
        Assert.True(Login(ctx, "admin", "admin", 1))
        Dim ex = Assert.Throws(Of UnauthorizedAccessException)(Function() Login(ctx, user, password, depotId))
        ' Plain refusals must not use the SIG_00005: prefix, which marks only the password-change
        ' case in the next test.
        Assert.DoesNotContain("SIG_00005:", ex.Message)
        Assert.False(ctx.IsAuthenticated)
    End Sub

    <Fact>
    Public Sub LoginAsksForNewPasswordWhenChangeDateIsReached()
        Dim ctx As New SecurityContext
        ' The test expects the seeded operador account to have reached its password change date,
        ' so correct credentials are still refused.
        Dim ex = Assert.Throws(Of UnauthorizedAccessException)(Function() Login(ctx, "operador", "operador123", 1))
        Assert.StartsWith("SIG_00005:", ex.Message)
        Assert.False(ctx.IsAuthenticated)
    End Sub

    ''' <summary>ContextSecure through the EntityClient string (provider Oracle.DataAccess.Client): insert with a generated key, query over a navigation, delete.</summary>
    <Fact>
    Public Sub ContextSecureSavesAndQueriesThroughTheOracleProvider()
        Dim groupId As Long
        Using db As New ContextSecure
            ' The member with GRM_MEMBER_ID 1 is added through the navigation collection, so one
            ' SaveChanges inserts both rows. The generated key is written back into g.GRP_ID.
            Dim g As New TSC_GROUPS With {.GRP_NAME = "PRUEBA EF", .GRP_ADMIN = "N", .GRP_DELETED = "N", .GRP_VERSION = 1,
                .GRP_CREATED_BY = "test", .GRP_CREATED_ON = Date.Now, .GRP_MODIFIED_ON = Date.Now}
            g.TSC_GROUP_MEMBERS.Add(New TSC_GROUP_MEMBERS With {.GRM_MEMBER_ID = 1, .GRM_DELETED = "N", .GRM_VERSION = 1,
                .GRM_CREATED_ON = Date.Now, .GRM_MODIFIED_ON = Date.Now})
            db.TSC_GROUPS.Add(g)
            db.SaveChanges()
            groupId = g.GRP_ID
            Assert.True(groupId > 0)
        End Using
        ' A second context has no tracked entities, so the query must read the saved rows back
        ' from the database.
        Using db As New ContextSecure
            Dim names = (From m In db.TSC_GROUP_MEMBERS Where m.TSC_GROUPS.GRP_ID = groupId Select m.TSC_USERS.USR_NAME).ToList()
            Assert.Equal({"admin"}, names)
            ' Include loads the members so they can be removed before their group, leaving the
            ' database as it was seeded.
            Dim g = db.TSC_GROUPS.Include("TSC_GROUP_MEMBERS").Single(Function(x) x.GRP_ID = groupId)
            db.TSC_GROUP_MEMBERS.RemoveRange(g.TSC_GROUP_MEMBERS.ToList())
            db.TSC_GROUPS.Remove(g)
            db.SaveChanges()
        End Using
    End Sub
End Class
