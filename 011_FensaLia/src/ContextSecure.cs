/*
 * Exposes a database-first Entity Framework 6 context over twelve entity sets, each a DbSet
 * property backed by a private field. The constructor binds the context to the connection string
 * named ContextSecure in the application configuration. OnModelCreating refuses to build a model
 * from the classes, so the mapping must come from the model metadata that connection string
 * carries. Callers query and change entities through the DbSet properties and persist them through
 * the base SaveChanges. The context is disposable and is not meant to be shared across threads.
 */
using System.Data.Entity;
using System.Data.Entity.Infrastructure;
using System.Diagnostics;

namespace FensaLia
{
    public class ContextSecure : DbContext
    {
        /// <summary>
        /// Each backing field is hidden from debugger variable windows, so only the public property
        /// shows. The fields hold whatever DbSet the base DbContext assigns through the property
        /// setters.
        /// </summary>
        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private DbSet<TSC_DEPOT_MEMBERS> _TSC_DEPOT_MEMBERS;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private DbSet<TSC_GROUP_MEMBERS> _TSC_GROUP_MEMBERS;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private DbSet<TSC_GROUP_RESOURCES> _TSC_GROUP_RESOURCES;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private DbSet<TSC_GROUPS> _TSC_GROUPS;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private DbSet<TSC_OWNER_MEMBERS> _TSC_OWNER_MEMBERS;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private DbSet<TSC_RESOURCES> _TSC_RESOURCES;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private DbSet<TSC_USERS> _TSC_USERS;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private DbSet<TMT_CITIES> _TMT_CITIES;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private DbSet<TMT_DEPOTS> _TMT_DEPOTS;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private DbSet<TMT_PLANTS> _TMT_PLANTS;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private DbSet<TMT_TERMINALS> _TMT_TERMINALS;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private DbSet<TMT_OWNERS> _TMT_OWNERS;

        /// <summary>
        /// The "name=" form makes Entity Framework require a connection string with exactly this
        /// name in the configuration file. If none exists, construction fails instead of falling
        /// back to a database chosen by convention.
        /// </summary>
        public ContextSecure() : base("name=ContextSecure")
        {
        }

        protected override void OnModelCreating(DbModelBuilder modelBuilder)
        {
            // Entity Framework calls this only when the connection string is a plain provider
            // string with no model metadata. Throwing here stops Code First from inferring a model
            // from the entity classes, which could differ from the mapped schema.
            throw new UnintentionalCodeFirstException();
        }

        /// <summary>
        /// The public setters let the base DbContext constructor find and fill every DbSet property
        /// automatically. Assigning a different set later sends later queries to whatever set was
        /// assigned.
        /// </summary>
        public DbSet<TSC_DEPOT_MEMBERS> TSC_DEPOT_MEMBERS
        {
            [DebuggerNonUserCode]
            get => _TSC_DEPOT_MEMBERS;

            [DebuggerNonUserCode]
            set => _TSC_DEPOT_MEMBERS = value;
        }

        public DbSet<TSC_GROUP_MEMBERS> TSC_GROUP_MEMBERS
        {
            [DebuggerNonUserCode]
            get => _TSC_GROUP_MEMBERS;

            [DebuggerNonUserCode]
            set => _TSC_GROUP_MEMBERS = value;
        }

        public DbSet<TSC_GROUP_RESOURCES> TSC_GROUP_RESOURCES
        {
            [DebuggerNonUserCode]
            get => _TSC_GROUP_RESOURCES;

            [DebuggerNonUserCode]
            set => _TSC_GROUP_RESOURCES = value;
        }

        public DbSet<TSC_GROUPS> TSC_GROUPS
        {
            [DebuggerNonUserCode]
            get => _TSC_GROUPS;

            [DebuggerNonUserCode]
            set => _TSC_GROUPS = value;
        }

        public DbSet<TSC_OWNER_MEMBERS> TSC_OWNER_MEMBERS
        {
            [DebuggerNonUserCode]
            get => _TSC_OWNER_MEMBERS;

            [DebuggerNonUserCode]
            set => _TSC_OWNER_MEMBERS = value;
        }

        public DbSet<TSC_RESOURCES> TSC_RESOURCES
        {
            [DebuggerNonUserCode]
            get => _TSC_RESOURCES;

            [DebuggerNonUserCode]
            set => _TSC_RESOURCES = value;
        }

        public DbSet<TSC_USERS> TSC_USERS
        {
            [DebuggerNonUserCode]
            get => _TSC_USERS;

            [DebuggerNonUserCode]
            set => _TSC_USERS = value;
        }

        public DbSet<TMT_CITIES> TMT_CITIES
        {
            [DebuggerNonUserCode]
            get => _TMT_CITIES;

            [DebuggerNonUserCode]
            set => _TMT_CITIES = value;
        }

        public DbSet<TMT_DEPOTS> TMT_DEPOTS
        {
            [DebuggerNonUserCode]
            get => _TMT_DEPOTS;

            [DebuggerNonUserCode]
            set => _TMT_DEPOTS = value;
        }

        public DbSet<TMT_PLANTS> TMT_PLANTS
        {
            [DebuggerNonUserCode]
            get => _TMT_PLANTS;

            [DebuggerNonUserCode]
            set => _TMT_PLANTS = value;
        }

        public DbSet<TMT_TERMINALS> TMT_TERMINALS
        {
            [DebuggerNonUserCode]
            get => _TMT_TERMINALS;

            [DebuggerNonUserCode]
            set => _TMT_TERMINALS = value;
        }

        public DbSet<TMT_OWNERS> TMT_OWNERS
        {
            [DebuggerNonUserCode]
            get => _TMT_OWNERS;

            [DebuggerNonUserCode]
            set => _TMT_OWNERS = value;
        }
    }
}
