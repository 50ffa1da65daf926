using System;

namespace FensaLia
{
    /// <summary>
    /// A user allowed to work in a depot (DPM_DELETED = "N" while the link stands).
    /// </summary>
    public class TSC_DEPOT_MEMBERS
    {
        public long DPM_ID { get; set; }
        public long DPM_DEPOT_ID { get; set; }
        public long DPM_MEMBER_ID { get; set; }
        public string DPM_CREATED_BY { get; set; }
        public DateTime DPM_CREATED_ON { get; set; }
        public string DPM_MODIFIED_BY { get; set; }
        public DateTime DPM_MODIFIED_ON { get; set; }
        public long DPM_VERSION { get; set; }
        public string DPM_DELETED { get; set; }

        public virtual TMT_DEPOTS TMT_DEPOTS { get; set; }
        public virtual TSC_USERS TSC_USERS { get; set; }
    }
}
