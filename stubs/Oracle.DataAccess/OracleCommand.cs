// Stands in for Oracle.DataAccess.Client.OracleCommand of Oracle's ODP.NET, on MySql.Data and MariaDB.
// - Text: the program's SQL runs in sql_mode=ORACLE. Its ":name" placeholders are bound by name when
//   BindByName is set, else by position (the n-th placeholder takes the n-th parameter), as ODP.NET does.
//   SQL that Entity Framework generated (through OracleProviderServices) runs as is in the default mode.
// - Readers get their rows fetched at once (an Oracle session may have several cursors open) and, for
//   the program's SQL, unquoted column names in upper case, as Oracle gives them.
// - StoredProcedure: "PK_X.SP_Y" (a package procedure) or "SP_Y" is called in sql_mode=ORACLE with the
//   parameters in the order they were added. Output and InputOutput parameters go through session
//   variables and get their values back after the call. MariaDB has no ref cursors: a procedure opens
//   one by ending with a plain SELECT, and the n-th RefCursor output parameter receives the n-th result
//   set the call returns (so the procedure declares no argument for it).
// - Oracle stores and compares an empty string as NULL: parameters send "" as NULL.
// - TRUNC(a) - TRUNC(b), the days between two dates in Oracle, runs as DATEDIFF(a, b).
// - CURRENT_DATE, in Oracle a DATE with the time of day (MariaDB's is the day alone), runs as NOW().
// - TABLE(fn(...)): MariaDB has no table functions, so such a function returns a JSON array (of values,
//   read as COLUMN_VALUE, or of objects whose keys are the columns) and the stand-in reads it through
//   JSON_TABLE; the columns are taken from the array's first element, so an empty array gives only
//   COLUMN_VALUE.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Data.Common;
using System.Text;
using System.Text.RegularExpressions;
using MySql.Data.MySqlClient;
using Oracle.DataAccess.Types;

namespace Oracle.DataAccess.Client
{
    public sealed class OracleCommand : DbCommand, ICloneable
    {
        private readonly OracleParameterCollection _parameters = new OracleParameterCollection();
        private MySqlCommand _running;
        private readonly HashSet<string> _quoted = new HashSet<string>();

        public OracleCommand() { }
        public OracleCommand(string commandText) { CommandText = commandText; }
        public OracleCommand(string commandText, OracleConnection connection)
        {
            CommandText = commandText;
            Connection = connection;
        }

        /// <summary>Set for SQL that Entity Framework generated: it runs unchanged in MariaDB's default mode.</summary>
        internal bool Generated { get; set; }

        public bool BindByName { get; set; }
        public override string CommandText { get; set; } = "";
        public override int CommandTimeout { get; set; } = 0;
        public override CommandType CommandType { get; set; } = CommandType.Text;
        public override bool DesignTimeVisible { get; set; } = true;
        public override UpdateRowSource UpdatedRowSource { get; set; } = UpdateRowSource.Both;
        public new OracleConnection Connection { get; set; }
        public new OracleTransaction Transaction { get; set; }
        public new OracleParameterCollection Parameters => _parameters;

        protected override DbConnection DbConnection
        {
            get => Connection;
            set => Connection = (OracleConnection)value;
        }

        protected override DbParameterCollection DbParameterCollection => _parameters;

        protected override DbTransaction DbTransaction
        {
            get => Transaction;
            set => Transaction = (OracleTransaction)value;
        }

        public new OracleParameter CreateParameter() => new OracleParameter();
        protected override DbParameter CreateDbParameter() => CreateParameter();

        public override void Cancel() => _running?.Cancel();

        /// <summary>Checks the statement against its parameters without running it.</summary>
        public override void Prepare()
        {
            if (CommandType == CommandType.Text && !Generated) Bind(new MySqlCommand());
        }

        public object Clone()
        {
            var copy = new OracleCommand(CommandText, Connection)
            {
                CommandType = CommandType, BindByName = BindByName, Generated = Generated,
                CommandTimeout = CommandTimeout, Transaction = Transaction,
            };
            foreach (OracleParameter p in _parameters) copy.Parameters.Add((OracleParameter)p.Clone());
            return copy;
        }

        public override int ExecuteNonQuery()
        {
            if (CommandType == CommandType.StoredProcedure)
            {
                CallProcedure(out _);
                return -1;
            }
            using (var cmd = Build()) return Run(cmd, c => c.ExecuteNonQuery());
        }

        public override object ExecuteScalar()
        {
            if (CommandType == CommandType.StoredProcedure)
            {
                CallProcedure(out var sets);
                return sets.Count > 0 && sets[0].Rows.Count > 0 ? sets[0].Rows[0][0] : null;
            }
            using (var cmd = Build()) return Run(cmd, c => c.ExecuteScalar());
        }

        public new OracleDataReader ExecuteReader() => (OracleDataReader)ExecuteDbDataReader(CommandBehavior.Default);
        public new OracleDataReader ExecuteReader(CommandBehavior behavior) => (OracleDataReader)ExecuteDbDataReader(behavior);

        /// <summary>The rows are read into memory at once, so that the session can run other commands
        /// while the reader is open, as an Oracle session with several open cursors can.</summary>
        protected override DbDataReader ExecuteDbDataReader(CommandBehavior behavior)
        {
            List<DataTable> sets;
            if (CommandType == CommandType.StoredProcedure) CallProcedure(out sets);
            else
            {
                using (var cmd = Build())
                using (var reader = Run(cmd, c => c.ExecuteReader()))
                    sets = Buffer(reader, !Generated);
            }
            if (sets.Count == 0) sets.Add(new DataTable());
            var closing = (behavior & CommandBehavior.CloseConnection) != 0 ? Connection : null;
            return new OracleDataReader(new DataTableReader(sets.ToArray()), closing);
        }

        /// <summary>Reads every result set. With oracleNames, column names come in upper case, as Oracle
        /// gives unquoted names, except those the SQL wrote in double quotes.</summary>
        private List<DataTable> Buffer(DbDataReader reader, bool oracleNames)
        {
            var sets = new List<DataTable>();
            do
            {
                if (reader.FieldCount == 0) continue;
                var table = new DataTable();
                for (int i = 0; i < reader.FieldCount; i++)
                {
                    string name = reader.GetName(i);
                    if (oracleNames && !_quoted.Contains(name)) name = name.ToUpperInvariant();
                    string unique = name;
                    for (int n = 1; table.Columns.Contains(unique); n++) unique = name + n;
                    table.Columns.Add(unique, reader.GetFieldType(i));
                }
                var values = new object[reader.FieldCount];
                while (reader.Read())
                {
                    reader.GetValues(values);
                    table.Rows.Add(values);
                }
                sets.Add(table);
            } while (reader.NextResult());
            return sets;
        }

        private T Run<T>(MySqlCommand cmd, Func<MySqlCommand, T> run)
        {
            _running = cmd;
            try { return run(cmd); }
            finally { _running = null; }
        }

        private OracleConnection OpenConnection()
        {
            if (Connection == null) throw new InvalidOperationException("OracleCommand: Connection property has not been initialized");
            if (Connection.State != ConnectionState.Open) throw new InvalidOperationException("OracleCommand: Connection must be open for this operation");
            return Connection;
        }

        private MySqlCommand NewCommand(OracleConnection connection, string text)
        {
            return new MySqlCommand(text, connection.Inner)
            {
                Transaction = (Transaction ?? connection.CurrentTransaction)?.Inner,
                CommandTimeout = CommandTimeout,
            };
        }

        private MySqlCommand Build()
        {
            var connection = OpenConnection();
            connection.UseOracleMode(!Generated);
            var cmd = NewCommand(connection, CommandText);
            if (Generated)
            {
                foreach (OracleParameter p in _parameters) cmd.Parameters.Add(p.ToMySql("@" + OracleParameterCollection.Plain(p.ParameterName), true));
                return cmd;
            }
            Bind(cmd);
            return cmd;
        }

        /// <summary>Rewrites the ":name" placeholders of the SQL text as MySql.Data parameters.</summary>
        private void Bind(MySqlCommand cmd)
        {
            var sql = CommandText ?? "";
            var text = new StringBuilder(sql.Length + 16);
            int position = 0;
            _quoted.Clear();
            for (int i = 0; i < sql.Length; i++)
            {
                char c = sql[i];
                if (c == '\'' || c == '"')
                {
                    int end = sql.IndexOf(c, i + 1);
                    while (end >= 0 && end + 1 < sql.Length && sql[end + 1] == c) end = sql.IndexOf(c, end + 2);
                    if (end < 0) end = sql.Length - 1;
                    if (c == '"') _quoted.Add(sql.Substring(i + 1, end - i - 1));
                    text.Append(sql, i, end - i + 1);
                    i = end;
                }
                else if (c == '-' && i + 1 < sql.Length && sql[i + 1] == '-')
                {
                    int end = sql.IndexOf('\n', i);
                    if (end < 0) end = sql.Length - 1;
                    text.Append(sql, i, end - i + 1);
                    i = end;
                }
                else if (c == '/' && i + 1 < sql.Length && sql[i + 1] == '*')
                {
                    int end = sql.IndexOf("*/", i + 2, StringComparison.Ordinal);
                    end = end < 0 ? sql.Length - 1 : end + 1;
                    text.Append(sql, i, end - i + 1);
                    i = end;
                }
                else if (c == ':' && i + 1 < sql.Length && IsNameChar(sql[i + 1]) && (i == 0 || !IsNameChar(sql[i - 1])))
                {
                    int start = i + 1, end = start;
                    while (end < sql.Length && IsNameChar(sql[end])) end++;
                    string name = sql.Substring(start, end - start);
                    OracleParameter p;
                    if (BindByName) p = _parameters.Find(name);
                    else p = position < _parameters.Count ? _parameters[position] : null;
                    if (p == null) throw new InvalidOperationException("ORA-01008: not all variables bound (:" + name + ")");
                    string bound = "@__p" + position++;
                    cmd.Parameters.Add(p.ToMySql(bound, true));
                    text.Append(bound);
                    i = end - 1;
                }
                else text.Append(c);
            }
            cmd.CommandText = Tables(cmd, CurrentDate.Replace(DayDifference.Replace(text.ToString(), "DATEDIFF($1, $2)"), "NOW()"));
        }

        /// <summary>Oracle's CURRENT_DATE carries the time of day; DATEDIFF still counts whole days from it.</summary>
        private static readonly Regex CurrentDate = new Regex(@"\bCURRENT_DATE\b", RegexOptions.IgnoreCase);

        /// <summary>Oracle subtracts two dates as the days between them; MariaDB subtracts their digits.</summary>
        private static readonly Regex DayDifference = new Regex(@"TRUNC\s*\(([^()]*(?:\([^()]*\))?[^()]*)\)\s*-\s*TRUNC\s*\(([^()]*(?:\([^()]*\))?[^()]*)\)", RegexOptions.IgnoreCase);

        private static readonly Regex TableCall = new Regex(@"\bTABLE\s*\(", RegexOptions.IgnoreCase);

        /// <summary>MariaDB has no table functions: a function that TABLE(...) reads returns a JSON array
        /// (of values, or of objects whose keys are the columns), which JSON_TABLE turns into rows; the
        /// columns are those of the array's first element, read by calling the function once.</summary>
        private string Tables(MySqlCommand cmd, string sql)
        {
            if (cmd.Connection == null) return sql;
            for (var m = TableCall.Match(sql); m.Success; m = TableCall.Match(sql, m.Index + 1))
            {
                int depth = 1, end = m.Index + m.Length;
                for (; end < sql.Length && depth > 0; end++)
                    depth += sql[end] == '(' ? 1 : sql[end] == ')' ? -1 : 0;
                string call = sql.Substring(m.Index + m.Length, end - 1 - m.Index - m.Length);
                string columns = "COLUMN_VALUE LONGTEXT PATH '$'";
                using (var probe = new MySqlCommand("SELECT JSON_EXTRACT(" + call + ", '$[0]')", cmd.Connection, cmd.Transaction))
                {
                    foreach (MySqlParameter p in cmd.Parameters) probe.Parameters.Add(p.Clone());
                    var first = probe.ExecuteScalar() as string;
                    var keys = first != null && first.TrimStart().StartsWith("{") ? Regex.Matches(first, "\"([^\"]+)\"\\s*:") : null;
                    if (keys != null && keys.Count > 0)
                    {
                        var list = new List<string>();
                        foreach (Match k in keys) list.Add(k.Groups[1].Value + " LONGTEXT PATH '$." + k.Groups[1].Value + "'");
                        columns = string.Join(", ", list);
                    }
                }
                string replacement = "JSON_TABLE(" + call + ", '$[*]' COLUMNS (" + columns + "))";
                // MariaDB wants an alias for a table function, where Oracle needs none.
                var next = Regex.Match(sql.Substring(end), @"^\s*(\w*)");
                if (next.Groups[1].Length == 0 || Regex.IsMatch(next.Groups[1].Value, "^(WHERE|GROUP|ORDER|UNION|MINUS|JOIN|INNER|LEFT|RIGHT|CROSS|ON|CONNECT|START|HAVING|FETCH)$", RegexOptions.IgnoreCase))
                    replacement += " T_" + m.Index;
                sql = sql.Substring(0, m.Index) + replacement + sql.Substring(end);
            }
            return sql;
        }

        private static bool IsNameChar(char c) => char.IsLetterOrDigit(c) || c == '_' || c == '$' || c == '#';

        /// <summary>Calls the procedure named by CommandText in sql_mode=ORACLE and hands back the
        /// result sets it returned; output parameters receive their values.</summary>
        private void CallProcedure(out List<DataTable> sets)
        {
            var connection = OpenConnection();
            connection.UseOracleMode(true);
            string name = (CommandText ?? "").Trim().Replace("`", "").Replace("\"", "");
            var args = new List<string>();
            var outputs = new List<KeyValuePair<OracleParameter, string>>();
            var cursors = new List<OracleParameter>();
            using (var call = NewCommand(connection, ""))
            {
                var setup = new StringBuilder();
                int n = 0;
                foreach (OracleParameter p in _parameters)
                {
                    if (p.Direction == ParameterDirection.ReturnValue) continue;
                    if (p.OracleDbType == OracleDbType.RefCursor)
                    {
                        cursors.Add(p);
                        continue;
                    }
                    string arg = "@__p" + n;
                    if (p.Direction == ParameterDirection.Input)
                    {
                        call.Parameters.Add(p.ToMySql(arg, true));
                    }
                    else
                    {
                        string variable = "@__o" + n;
                        if (p.Direction == ParameterDirection.InputOutput)
                        {
                            call.Parameters.Add(p.ToMySql(arg, true));
                            setup.Append("SET ").Append(variable).Append(" = ").Append(arg).Append("; ");
                        }
                        else setup.Append("SET ").Append(variable).Append(" = NULL; ");
                        outputs.Add(new KeyValuePair<OracleParameter, string>(p, variable));
                        arg = variable;
                    }
                    args.Add(arg);
                    n++;
                }
                if (setup.Length > 0)
                {
                    call.CommandText = setup.ToString();
                    Run(call, c => c.ExecuteNonQuery());
                }
                call.CommandText = "CALL " + name + "(" + string.Join(", ", args) + ")";
                _quoted.Clear();
                using (var reader = Run(call, c => c.ExecuteReader()))
                    sets = Buffer(reader, true);
            }
            for (int i = 0; i < cursors.Count; i++)
                cursors[i].Value = i < sets.Count ? new OracleRefCursor(sets[i]) : (object)DBNull.Value;
            if (outputs.Count == 0) return;
            var select = new StringBuilder("SELECT ");
            for (int i = 0; i < outputs.Count; i++) select.Append(i == 0 ? "" : ", ").Append(outputs[i].Value);
            using (var read = NewCommand(connection, select.ToString()))
            using (var reader = read.ExecuteReader())
            {
                reader.Read();
                for (int i = 0; i < outputs.Count; i++) outputs[i].Key.SetOutput(reader.GetValue(i));
            }
        }

        protected override void Dispose(bool disposing)
        {
            _running = null;
            base.Dispose(disposing);
        }
    }
}
