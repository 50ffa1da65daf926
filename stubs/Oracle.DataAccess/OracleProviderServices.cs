// Stands in for the ADO.NET provider factory and the Entity Framework 6 provider of Oracle's ODP.NET,
// both under the invariant name Oracle.DataAccess.Client. SQL generation is handed on to
// MySqlProviderServices of MySql.Data.Entity 6.9.5; the generated commands run as OracleCommands.
using System;
using System.Data;
using System.Data.Common;
using System.Data.Entity.Core.Common;
using System.Data.Entity.Core.Common.CommandTrees;
using System.Data.Entity.Core.Metadata.Edm;
using System.Reflection;
using System.Text.RegularExpressions;
using MySql.Data.MySqlClient;

namespace Oracle.DataAccess.Client
{
    public sealed class OracleClientFactory : DbProviderFactory
    {
        public static readonly OracleClientFactory Instance = new OracleClientFactory();

        public override DbConnection CreateConnection() => new OracleConnection();
        public override DbCommand CreateCommand() => new OracleCommand();
        public override DbParameter CreateParameter() => new OracleParameter();
        public override DbDataAdapter CreateDataAdapter() => new OracleDataAdapter();
    }

    public sealed class OracleProviderServices : DbProviderServices
    {
        public static readonly OracleProviderServices Instance = new OracleProviderServices();

        /// <summary>The MySQL dialect that MySql.Data.Entity generates for this token runs on MariaDB 10.11.</summary>
        private const string ManifestToken = "5.6";

        private static readonly DbProviderServices Generator;

        static OracleProviderServices()
        {
            // MySql.Data.Entity 6.9.5 was built against MySql.Data 6.9.5; the 8.0.31 that is loaded serves it.
            AppDomain.CurrentDomain.AssemblyResolve += (s, e) =>
                new AssemblyName(e.Name).Name == "MySql.Data" ? typeof(MySqlConnection).Assembly : null;
            Generator = (DbProviderServices)typeof(MySqlProviderServices)
                .GetField("Instance", BindingFlags.Static | BindingFlags.NonPublic | BindingFlags.Public).GetValue(null);
        }

        protected override string GetDbProviderManifestToken(DbConnection connection) => ManifestToken;

        protected override DbProviderManifest GetDbProviderManifest(string manifestToken) => Generator.GetProviderManifest(manifestToken);

        protected override DbCommandDefinition CreateDbCommandDefinition(DbProviderManifest providerManifest, DbCommandTree commandTree)
        {
            var generated = Generator.CreateCommandDefinition(providerManifest, commandTree).CreateCommand();
            // MySql.Data.Entity writes a LIKE on a parameter (Contains, StartsWith, EndsWith) as the literal
            // '%p__linq__0%', which matches the parameter's name: the pattern is built from its value instead,
            // and a NULL value adds nothing, as Oracle's || does; so too where it searches with LOCATE (IndexOf).
            var text = Regex.Replace(generated.CommandText, @"'(%?)(p__linq__\d+)(%?)'", "CONCAT_WS('', '$1', @$2, '$3')");
            text = Regex.Replace(text, @"LOCATE\(((?:LOWER|UPPER)\(@p__linq__\d+\)|@p__linq__\d+),", "LOCATE(IFNULL($1, ''),");
            var prototype = new OracleCommand { CommandText = text, CommandType = generated.CommandType, Generated = true };
            foreach (DbParameter p in generated.Parameters)
            {
                prototype.Parameters.Add(new OracleParameter
                {
                    ParameterName = p.ParameterName, DbType = p.DbType, Direction = p.Direction,
                    Size = p.Size, IsNullable = p.IsNullable, Value = p.Value,
                });
            }
            return new OracleCommandDefinition(prototype);
        }

        /// <summary>The database exists when a connection to it opens.</summary>
        protected override bool DbDatabaseExists(DbConnection connection, int? commandTimeout, StoreItemCollection storeItemCollection)
        {
            using (var probe = new OracleConnection(connection.ConnectionString))
            {
                try
                {
                    probe.Open();
                    return true;
                }
                catch (MySqlException e) when (e.Number == 1049)   // unknown database
                {
                    return false;
                }
            }
        }

        private sealed class OracleCommandDefinition : DbCommandDefinition
        {
            private readonly OracleCommand _prototype;

            public OracleCommandDefinition(OracleCommand prototype) { _prototype = prototype; }

            public override DbCommand CreateCommand() => (OracleCommand)_prototype.Clone();
        }
    }
}
