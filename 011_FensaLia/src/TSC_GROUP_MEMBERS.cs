/*
 * Link row between one group and one user, held in GRM_GROUP_ID and GRM_MEMBER_ID with navigation
 * properties to both; SecurityContext.Login checks depot and owner links but does not read this
 * table.
 */
using System;

namespace FensaLia
{
    /// <summary>
    /// A user's membership of a group.
    /// </summary>
    public class TSC_GROUP_MEMBERS
    {
        public long GRM_ID { get; set; }
        public long GRM_GROUP_ID { get; set; }
        public long GRM_MEMBER_ID { get; set; }
        public string GRM_CREATED_BY { get; set; }
        public DateTime GRM_CREATED_ON { get; set; }
        public string GRM_MODIFIED_BY { get; set; }
        public DateTime GRM_MODIFIED_ON { get; set; }
        public long GRM_VERSION { get; set; }
        public string GRM_DELETED { get; set; }

        public virtual TSC_GROUPS TSC_GROUPS { get; set; }
        public virtual TSC_USERS TSC_USERS { get; set; }
    }
}
