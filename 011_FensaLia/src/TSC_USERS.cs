/*
 * Row class for a user. SecurityContext.Login finds it by USR_NAME among rows with USR_DELETED "N"
 * and compares USR_PASSWORD by exact string equality. It then checks the lock, the depot and owner
 * links and the expiry, in that order.
 */
using System;
using System.Collections.Generic;

namespace FensaLia
{
    /// <summary>
    /// Program user. USR_PWCHANGE_ON is the date from which the user must choose a new password;
    /// USR_LOCKED = "Y" bars the user.
    /// </summary>
    public class TSC_USERS
    {
        public TSC_USERS()
        {
            TSC_DEPOT_MEMBERS = new HashSet<TSC_DEPOT_MEMBERS>();
            TSC_GROUP_MEMBERS = new HashSet<TSC_GROUP_MEMBERS>();
            TSC_OWNER_MEMBERS = new HashSet<TSC_OWNER_MEMBERS>();
        }

        public long USR_ID { get; set; }
        public string USR_NAME { get; set; }
        public string USR_PASSWORD { get; set; }
        public string USR_DESCRIPTION { get; set; }
        public string USR_CREATED_BY { get; set; }
        public DateTime USR_CREATED_ON { get; set; }
        public string USR_MODIFIED_BY { get; set; }
        public DateTime USR_MODIFIED_ON { get; set; }
        public long USR_VERSION { get; set; }
        public string USR_DELETED { get; set; }
        /// <summary>
        /// Null never expires. A value at or before the local DateTime.Now makes Login throw
        /// SIG_00005, but only once the depot and owner checks pass.
        /// </summary>
        public DateTime? USR_PWCHANGE_ON { get; set; }
        /// <summary>
        /// Only "Y" locks; null or any other value lets Login continue.
        /// </summary>
        public string USR_LOCKED { get; set; }

        public virtual ICollection<TSC_DEPOT_MEMBERS> TSC_DEPOT_MEMBERS { get; set; }
        public virtual ICollection<TSC_GROUP_MEMBERS> TSC_GROUP_MEMBERS { get; set; }
        public virtual ICollection<TSC_OWNER_MEMBERS> TSC_OWNER_MEMBERS { get; set; }
    }
}
