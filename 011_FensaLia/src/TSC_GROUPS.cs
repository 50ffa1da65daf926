using System;
using System.Collections.Generic;

namespace FensaLia
{
    /// <summary>
    /// Group of users; the resources granted to a group are granted to its members. The group
    /// named SecurityContext.AdminRole is the administrators' group.
    /// </summary>
    public class TSC_GROUPS
    {
        public TSC_GROUPS()
        {
            TSC_GROUP_MEMBERS = new HashSet<TSC_GROUP_MEMBERS>();
            TSC_GROUP_RESOURCES = new HashSet<TSC_GROUP_RESOURCES>();
        }

        public long GRP_ID { get; set; }
        public string GRP_NAME { get; set; }
        public string GRP_DESCRIPTION { get; set; }
        public string GRP_ADMIN { get; set; }
        public string GRP_CREATED_BY { get; set; }
        public DateTime GRP_CREATED_ON { get; set; }
        public string GRP_MODIFIED_BY { get; set; }
        public DateTime GRP_MODIFIED_ON { get; set; }
        public long GRP_VERSION { get; set; }
        public string GRP_DELETED { get; set; }

        public virtual ICollection<TSC_GROUP_MEMBERS> TSC_GROUP_MEMBERS { get; set; }
        public virtual ICollection<TSC_GROUP_RESOURCES> TSC_GROUP_RESOURCES { get; set; }
    }
}
