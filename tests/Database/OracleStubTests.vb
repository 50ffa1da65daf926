''' <summary>
''' The Oracle stand-in (stubs/Oracle.DataAccess) on MariaDB, used the way the program uses ODP.NET:
''' the TNS string that AppModule builds, ":name" parameters, package procedures with output
''' parameters and a ref cursor, Oracle SQL in a data adapter, and transactions on the same session.
''' </summary>
Public Class OracleStubTests

    Private ReadOnly Tns As String = System.Configuration.ConfigurationManager.AppSettings("TestConnection")

    Private Function Open() As Oracle.DataAccess.Client.OracleConnection
        Dim cn As New Oracle.DataAccess.Client.OracleConnection(Tns)
        cn.Open()
        Return cn
    End Function

    <Fact>
    Public Sub PackageProcedureFillsOutputParameterAndRefCursor()
        Using cn = Open()
            ' A package procedure as the program calls them (PK_X.SP_Y); its cursor is the SELECT it ends with.
            Dim ddl As New Oracle.DataAccess.Client.OracleCommand("CREATE OR REPLACE PACKAGE PK_STUB_TEST AS " &
                "PROCEDURE SP_GREET(p_name IN VARCHAR2, p_times IN NUMBER, p_msg OUT VARCHAR2); END;", cn)
            ddl.ExecuteNonQuery()
            ddl.CommandText = "CREATE OR REPLACE PACKAGE BODY PK_STUB_TEST AS " &
                "PROCEDURE SP_GREET(p_name IN VARCHAR2, p_times IN NUMBER, p_msg OUT VARCHAR2) AS BEGIN " &
                "p_msg := 'hola ' || p_name; SELECT p_name AS name, p_times * 2 AS twice FROM DUAL; END; END;"
            ddl.ExecuteNonQuery()
            Try
                Dim cmd As New Oracle.DataAccess.Client.OracleCommand("PK_STUB_TEST.SP_GREET", cn)
                cmd.CommandType = CommandType.StoredProcedure
                cmd.Parameters.Add("p_name", "mundo")
                cmd.Parameters.Add("p_times", 2)
                Dim msg As New Oracle.DataAccess.Client.OracleParameter("p_msg", Oracle.DataAccess.Client.OracleDbType.NVarchar2, ParameterDirection.Output)
                msg.Size = 100
                cmd.Parameters.Add(msg)
                cmd.Parameters.Add(New Oracle.DataAccess.Client.OracleParameter("p_cursor", Oracle.DataAccess.Client.OracleDbType.RefCursor, ParameterDirection.Output))
                cmd.ExecuteNonQuery()

                Assert.Equal("hola mundo", cmd.Parameters("p_msg").Value)
                Dim rows As New DataTable()
                rows.Load(CType(cmd.Parameters("p_cursor").Value, Oracle.DataAccess.Types.OracleRefCursor).GetDataReader())
                Assert.Equal("mundo", rows.Rows(0)("NAME"))
                Assert.Equal(4D, CDec(rows.Rows(0)("TWICE")))
            Finally
                ddl.CommandText = "DROP PACKAGE PK_STUB_TEST"
                ddl.ExecuteNonQuery()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ColonParametersBindByNameOrByPosition()
        Using cn = Open()
            Const Sql As String = "SELECT :a || '-' || :b FROM DUAL"
            Dim byName As New Oracle.DataAccess.Client.OracleCommand(Sql, cn)
            byName.BindByName = True
            byName.Parameters.Add("b", "dos")
            byName.Parameters.Add("a", "uno")
            Assert.Equal("uno-dos", byName.ExecuteScalar())

            ' Without BindByName the n-th placeholder takes the n-th parameter added.
            Dim byPosition As New Oracle.DataAccess.Client.OracleCommand(Sql, cn)
            byPosition.Parameters.Add("b", "dos")
            byPosition.Parameters.Add("a", "uno")
            Assert.Equal("dos-uno", byPosition.ExecuteScalar())
        End Using
    End Sub

    <Fact>
    Public Sub DataAdapterFillsOracleSqlWithSequence()
        Using cn = Open()
            Dim adapter As New Oracle.DataAccess.Client.OracleDataAdapter("SELECT TMT_INBOUND_TYPES_SEQ.NEXTVAL AS next_id, " &
                "NVL(:missing, 'none') AS fallback, DECODE(:code, 'A', 'alta', 'otra') AS decoded FROM DUAL", cn)
            adapter.SelectCommand.Parameters.Add("missing", DBNull.Value)
            adapter.SelectCommand.Parameters.Add("code", "A")
            Dim table As New DataTable()
            adapter.Fill(table)
            adapter.Fill(table)

            ' Oracle gives unquoted column names in upper case.
            Assert.Equal({"NEXT_ID", "FALLBACK", "DECODED"}, table.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToArray())
            Assert.Equal(2, table.Rows.Count)
            Assert.Equal(CLng(table.Rows(0)("NEXT_ID")) + 1, CLng(table.Rows(1)("NEXT_ID")))
            Assert.Equal("none", table.Rows(0)("FALLBACK"))
            Assert.Equal("alta", table.Rows(0)("DECODED"))
        End Using
    End Sub

    <Fact>
    Public Sub TransactionBeginsAfterOracleSqlAndRollsBack()
        Using cn = Open()
            ' The session is in sql_mode=ORACLE after this, where a plain BEGIN would open a PL/SQL block.
            Dim create As New Oracle.DataAccess.Client.OracleCommand("CREATE TEMPORARY TABLE STUB_TX (N NUMBER)", cn)
            create.ExecuteNonQuery()
            Dim count As New Oracle.DataAccess.Client.OracleCommand("SELECT COUNT(*) FROM STUB_TX", cn)

            Dim tx = cn.BeginTransaction()
            Dim insert = cn.CreateCommand()
            insert.CommandText = "INSERT INTO STUB_TX VALUES (:n)"
            insert.Parameters.Add("n", 7)
            insert.ExecuteNonQuery()
            Assert.Equal(1, CInt(count.ExecuteScalar()))
            tx.Rollback()

            Assert.Equal(0, CInt(count.ExecuteScalar()))
        End Using
    End Sub

    <Fact>
    Public Sub WrongPasswordIsRefused()
        Dim cn As New Oracle.DataAccess.Client.OracleConnection(
            System.Text.RegularExpressions.Regex.Replace(Tns, "Password=[^;]*", "Password=wrong"))
        Assert.ThrowsAny(Of Exception)(Sub() cn.Open())
        Assert.Equal(ConnectionState.Closed, cn.State)
    End Sub

    <Fact>
    Public Sub EntityLikeFiltersMatchTheParameterValue()
        ' Contains and StartsWith on a variable, as the DAOs' search filters write them.
        Dim part = "dmi", head = "adm"
        Using db As New FensaLia.ContextSecure()
            Assert.Equal({"admin"}, db.TSC_USERS.Where(Function(u) u.USR_NAME.Contains(part)).Select(Function(u) u.USR_NAME).ToArray())
            Assert.Equal({"admin"}, db.TSC_USERS.Where(Function(u) u.USR_NAME.StartsWith(head)).Select(Function(u) u.USR_NAME).ToArray())
            Assert.Empty(db.TSC_USERS.Where(Function(u) u.USR_NAME.StartsWith(part)).ToList())
            ' Oracle's empty string is NULL, and NULL adds nothing to a pattern: an empty filter matches every name.
            Dim none = ""
            Assert.Contains("admin", db.TSC_USERS.Where(Function(u) u.USR_NAME.Contains(none)).Select(Function(u) u.USR_NAME).ToList())
        End Using
    End Sub

    <Fact>
    Public Sub TableFunctionEmptyStringAndDayDifferenceAsInOracle()
        Using cn = Open()
            Dim ddl As New Oracle.DataAccess.Client.OracleCommand("CREATE OR REPLACE FUNCTION F_STUB_ROWS(p_n IN NUMBER) RETURN LONGTEXT AS BEGIN " &
                "RETURN JSON_ARRAY(JSON_OBJECT('ID', p_n, 'NAME', 'uno'), JSON_OBJECT('ID', p_n + 1, 'NAME', 'dos')); END;", cn)
            ddl.ExecuteNonQuery()
            Try
                Dim cmd As New Oracle.DataAccess.Client.OracleCommand("SELECT NAME, NVL(:p_text, 'vacio') AS TEXT, " &
                    "TRUNC(TIMESTAMP '2026-12-15 10:00:00') - TRUNC(TIMESTAMP '2026-12-01 18:00:00') AS DAYS FROM TABLE(F_STUB_ROWS(:p_n)) WHERE ID = 8", cn)
                cmd.BindByName = True
                cmd.Parameters.Add("p_n", 7)
                cmd.Parameters.Add("p_text", "")
                Dim rows As New DataTable()
                Call New Oracle.DataAccess.Client.OracleDataAdapter(cmd).Fill(rows)
                Assert.Equal(1, rows.Rows.Count)
                Assert.Equal("dos", rows.Rows(0)("NAME"))
                Assert.Equal("vacio", rows.Rows(0)("TEXT"))
                Assert.Equal(14, CInt(rows.Rows(0)("DAYS")))
            Finally
                ddl.CommandText = "DROP FUNCTION F_STUB_ROWS"
                ddl.ExecuteNonQuery()
            End Try
        End Using
    End Sub
End Class
