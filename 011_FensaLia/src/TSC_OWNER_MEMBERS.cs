using System;

namespace FensaLia
{
    /// <summary>
    /// A user allowed to work for an owner (OWM_DELETED = "N" while the link stands).
    /// </summary>
    public class TSC_OWNER_MEMBERS
    {
        public long OWM_ID { get; set; }
        public long OWM_OWNER_ID { get; set; }
        public long OWM_MEMBER_ID { get; set; }
        public string OWM_CREATED_BY { get; set; }
        public DateTime OWM_CREATED_ON { get; set; }
        public string OWM_MODIFIED_BY { get; set; }
        public DateTime OWM_MODIFIED_ON { get; set; }
        public long OWM_VERSION { get; set; }
        public string OWM_DELETED { get; set; }

        public virtual TMT_OWNERS TMT_OWNERS { get; set; }
        public virtual TSC_USERS TSC_USERS { get; set; }
    }
}
