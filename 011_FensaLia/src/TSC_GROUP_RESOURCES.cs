/*
 * Link row granting one resource to one group through GRR_GROUP_ID and GRR_RESOURCE_ID, with
 * navigation properties to both rows, plus audit columns, a version and GRR_DELETED like the other
 * link rows.
 */
using System;

namespace FensaLia
{
    /// <summary>
    /// A resource (a form or action) granted to a group.
    /// </summary>
    public class TSC_GROUP_RESOURCES
    {
        public long GRR_ID { get; set; }
        public long GRR_GROUP_ID { get; set; }
        public long GRR_RESOURCE_ID { get; set; }
        public string GRR_CREATED_BY { get; set; }
        public DateTime GRR_CREATED_ON { get; set; }
        public string GRR_MODIFIED_BY { get; set; }
        public DateTime GRR_MODIFIED_ON { get; set; }
        public long GRR_VERSION { get; set; }
        public string GRR_DELETED { get; set; }

        public virtual TSC_GROUPS TSC_GROUPS { get; set; }
        public virtual TSC_RESOURCES TSC_RESOURCES { get; set; }
    }
}
