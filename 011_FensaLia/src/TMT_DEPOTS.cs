/*
 * Represents one depot row for the Entity Framework context. It has scalar columns over hidden
 * backing fields, a reference to a single related plant and a collection of depot member entities.
 * The constructor creates only the member collection. The plant reference therefore stays null on
 * a new depot until a caller assigns it or Entity Framework loads it.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;

namespace FensaLia
{
    public class TMT_DEPOTS
    {
        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private long _DPT_ID;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private string _DPT_CODE;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private string _DPT_NAME;

        /// <summary>
        /// The plant id and the TMT_PLANTS reference are separate fields, and setting one does not
        /// change the other in this class. Any reconciling of the two is left to Entity Framework
        /// and its mapping.
        /// </summary>
        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private long _DPT_PLANT_ID;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private string _DPT_STATE;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private string _DPT_CREATED_BY;

        /// <summary>
        /// Like the other timestamps, this defaults to DateTime.MinValue on a new depot because
        /// DateTime cannot be null.
        /// </summary>
        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private DateTime _DPT_CREATED_ON;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private string _DPT_MODIFIED_BY;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private DateTime _DPT_MODIFIED_ON;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private long _DPT_VERSION;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private string _DPT_DELETED;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private TMT_PLANTS _TMT_PLANTS;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private ICollection<TSC_DEPOT_MEMBERS> _TSC_DEPOT_MEMBERS;

        public TMT_DEPOTS()
        {
            // Creating the set here lets code add members to a new depot straight away. Entity
            // Framework adds new member entities reachable through it when the depot is added to
            // the context.
            TSC_DEPOT_MEMBERS = new HashSet<TSC_DEPOT_MEMBERS>();
        }

        public long DPT_ID
        {
            [DebuggerNonUserCode]
            get => _DPT_ID;

            [DebuggerNonUserCode]
            set => _DPT_ID = value;
        }

        public string DPT_CODE
        {
            [DebuggerNonUserCode]
            get => _DPT_CODE;

            [DebuggerNonUserCode]
            set => _DPT_CODE = value;
        }

        public string DPT_NAME
        {
            [DebuggerNonUserCode]
            get => _DPT_NAME;

            [DebuggerNonUserCode]
            set => _DPT_NAME = value;
        }

        public long DPT_PLANT_ID
        {
            [DebuggerNonUserCode]
            get => _DPT_PLANT_ID;

            [DebuggerNonUserCode]
            set => _DPT_PLANT_ID = value;
        }

        public string DPT_STATE
        {
            [DebuggerNonUserCode]
            get => _DPT_STATE;

            [DebuggerNonUserCode]
            set => _DPT_STATE = value;
        }

        public string DPT_CREATED_BY
        {
            [DebuggerNonUserCode]
            get => _DPT_CREATED_BY;

            [DebuggerNonUserCode]
            set => _DPT_CREATED_BY = value;
        }

        public DateTime DPT_CREATED_ON
        {
            [DebuggerNonUserCode]
            get => _DPT_CREATED_ON;

            [DebuggerNonUserCode]
            set => _DPT_CREATED_ON = value;
        }

        public string DPT_MODIFIED_BY
        {
            [DebuggerNonUserCode]
            get => _DPT_MODIFIED_BY;

            [DebuggerNonUserCode]
            set => _DPT_MODIFIED_BY = value;
        }

        public DateTime DPT_MODIFIED_ON
        {
            [DebuggerNonUserCode]
            get => _DPT_MODIFIED_ON;

            [DebuggerNonUserCode]
            set => _DPT_MODIFIED_ON = value;
        }

        public long DPT_VERSION
        {
            [DebuggerNonUserCode]
            get => _DPT_VERSION;

            [DebuggerNonUserCode]
            set => _DPT_VERSION = value;
        }

        public string DPT_DELETED
        {
            [DebuggerNonUserCode]
            get => _DPT_DELETED;

            [DebuggerNonUserCode]
            set => _DPT_DELETED = value;
        }

        /// <summary>
        /// This property is virtual so Entity Framework can load the plant on first access through
        /// a proxy when lazy loading is on. On a plain instance created with new, reading it before
        /// it is assigned returns null.
        /// </summary>
        public virtual TMT_PLANTS TMT_PLANTS
        {
            [DebuggerNonUserCode]
            get => _TMT_PLANTS;

            [DebuggerNonUserCode]
            set => _TMT_PLANTS = value;
        }

        public virtual ICollection<TSC_DEPOT_MEMBERS> TSC_DEPOT_MEMBERS
        {
            [DebuggerNonUserCode]
            get => _TSC_DEPOT_MEMBERS;

            [DebuggerNonUserCode]
            set => _TSC_DEPOT_MEMBERS = value;
        }
    }
}
