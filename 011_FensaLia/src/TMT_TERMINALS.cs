/*
 * Row class for a terminal: scalar columns plus a virtual reference to its plant, whose id
 * TER_PLANT_ID holds as a non-nullable long.
 */
using System;

namespace FensaLia
{
    /// <summary>
    /// Terminal (work station) registered at a plant.
    /// </summary>
    public class TMT_TERMINALS
    {
        public long TER_ID { get; set; }
        public string TER_NAME { get; set; }
        public string TER_UID { get; set; }
        public string TER_IPADDRESS { get; set; }
        public long TER_TYPE_ID { get; set; }
        public long TER_PLANT_ID { get; set; }
        public string TER_CREATED_BY { get; set; }
        public DateTime TER_CREATED_ON { get; set; }
        public string TER_MODIFIED_BY { get; set; }
        public DateTime TER_MODIFIED_ON { get; set; }
        public long TER_VERSION { get; set; }
        public string TER_DELETED { get; set; }

        /// <summary>
        /// Virtual, so a proxy-enabled context may load it lazily; on a new object it is null until
        /// set.
        /// </summary>
        public virtual TMT_PLANTS TMT_PLANTS { get; set; }
    }
}
