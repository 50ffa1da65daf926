/*
 * Holds one row of a city entity for the Entity Framework context. Its scalar columns are
 * properties over hidden backing fields, and two navigation collections lead to related plant and
 * owner entities. The constructor fills both collections with empty sets, so code can add related
 * entities to a new city without null checks. Entity Framework then tracks those additions when
 * the city is added or attached to the context and saved.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;

namespace FensaLia
{
    public class TMT_CITIES
    {
        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private long _CIT_ID;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private string _CIT_CODE;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private string _CIT_NAME;

        /// <summary>
        /// This is a non-nullable long, so a new city holds 0 here until a caller sets it. Nothing
        /// in this class ties the value to any loaded related entity.
        /// </summary>
        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private long _CIT_DEP_ID;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private string _CIT_STATE;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private string _CIT_CREATED_BY;

        /// <summary>
        /// DateTime is a value type, so an unset created or modified time is DateTime.MinValue
        /// rather than null. Callers must assign both before saving if the mapped column cannot
        /// store that value.
        /// </summary>
        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private DateTime _CIT_CREATED_ON;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private string _CIT_MODIFIED_BY;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private DateTime _CIT_MODIFIED_ON;

        /// <summary>
        /// The version and deleted markers are plain stored values here. This class neither
        /// increments the version nor interprets the deleted string.
        /// </summary>
        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private long _CIT_VERSION;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private string _CIT_DELETED;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private string _CIT_ZIP_CODE;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private ICollection<TMT_PLANTS> _TMT_PLANTS;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private ICollection<TMT_OWNERS> _TMT_OWNERS;

        public TMT_CITIES()
        {
            // HashSet drops an element equal to one already present, by the element type's
            // equality, so adding the same plant twice keeps a single entry.
            TMT_PLANTS = new HashSet<TMT_PLANTS>();
            TMT_OWNERS = new HashSet<TMT_OWNERS>();
        }

        public long CIT_ID
        {
            [DebuggerNonUserCode]
            get => _CIT_ID;

            [DebuggerNonUserCode]
            set => _CIT_ID = value;
        }

        public string CIT_CODE
        {
            [DebuggerNonUserCode]
            get => _CIT_CODE;

            [DebuggerNonUserCode]
            set => _CIT_CODE = value;
        }

        public string CIT_NAME
        {
            [DebuggerNonUserCode]
            get => _CIT_NAME;

            [DebuggerNonUserCode]
            set => _CIT_NAME = value;
        }

        public long CIT_DEP_ID
        {
            [DebuggerNonUserCode]
            get => _CIT_DEP_ID;

            [DebuggerNonUserCode]
            set => _CIT_DEP_ID = value;
        }

        public string CIT_STATE
        {
            [DebuggerNonUserCode]
            get => _CIT_STATE;

            [DebuggerNonUserCode]
            set => _CIT_STATE = value;
        }

        public string CIT_CREATED_BY
        {
            [DebuggerNonUserCode]
            get => _CIT_CREATED_BY;

            [DebuggerNonUserCode]
            set => _CIT_CREATED_BY = value;
        }

        public DateTime CIT_CREATED_ON
        {
            [DebuggerNonUserCode]
            get => _CIT_CREATED_ON;

            [DebuggerNonUserCode]
            set => _CIT_CREATED_ON = value;
        }

        public string CIT_MODIFIED_BY
        {
            [DebuggerNonUserCode]
            get => _CIT_MODIFIED_BY;

            [DebuggerNonUserCode]
            set => _CIT_MODIFIED_BY = value;
        }

        public DateTime CIT_MODIFIED_ON
        {
            [DebuggerNonUserCode]
            get => _CIT_MODIFIED_ON;

            [DebuggerNonUserCode]
            set => _CIT_MODIFIED_ON = value;
        }

        public long CIT_VERSION
        {
            [DebuggerNonUserCode]
            get => _CIT_VERSION;

            [DebuggerNonUserCode]
            set => _CIT_VERSION = value;
        }

        public string CIT_DELETED
        {
            [DebuggerNonUserCode]
            get => _CIT_DELETED;

            [DebuggerNonUserCode]
            set => _CIT_DELETED = value;
        }

        public string CIT_ZIP_CODE
        {
            [DebuggerNonUserCode]
            get => _CIT_ZIP_CODE;

            [DebuggerNonUserCode]
            set => _CIT_ZIP_CODE = value;
        }

        /// <summary>
        /// The navigation properties are virtual so Entity Framework can substitute proxy
        /// subclasses for lazy loading and change tracking when those features are on. Loaded
        /// instances may then hold a collection supplied by Entity Framework instead of the HashSet
        /// from the constructor.
        /// </summary>
        public virtual ICollection<TMT_PLANTS> TMT_PLANTS
        {
            [DebuggerNonUserCode]
            get => _TMT_PLANTS;

            [DebuggerNonUserCode]
            set => _TMT_PLANTS = value;
        }

        public virtual ICollection<TMT_OWNERS> TMT_OWNERS
        {
            [DebuggerNonUserCode]
            get => _TMT_OWNERS;

            [DebuggerNonUserCode]
            set => _TMT_OWNERS = value;
        }
    }
}
