using System;
using System.Collections.Generic;

namespace FensaLia
{
    /// <summary>
    /// A securable resource, named after the form or action it opens (e.g. a menu item's
    /// MIT_OBJECT_NAME); RCS_TYPE_ID is its resource type, if any.
    /// </summary>
    public class TSC_RESOURCES
    {
        public TSC_RESOURCES()
        {
            TSC_GROUP_RESOURCES = new HashSet<TSC_GROUP_RESOURCES>();
        }

        public long RSC_ID { get; set; }
        public string RSC_NAME { get; set; }
        public string RSC_DESCRIPTION { get; set; }
        public long? RCS_TYPE_ID { get; set; }
        public string RSC_CREATED_BY { get; set; }
        public DateTime RSC_CREATED_ON { get; set; }
        public string RSC_MODIFIED_BY { get; set; }
        public DateTime RSC_MODIFIED_ON { get; set; }
        public long RSC_VERSION { get; set; }
        public string RSC_DELETED { get; set; }

        public virtual ICollection<TSC_GROUP_RESOURCES> TSC_GROUP_RESOURCES { get; set; }
    }
}
