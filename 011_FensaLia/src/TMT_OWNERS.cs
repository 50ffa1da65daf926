/*
 * Row class for an owner: scalar columns, its city and its membership links. SecurityContext.Login
 * matches OWN_ID to OWM_OWNER_ID, shows OWN_NAME when access is refused and keeps the row as the
 * session's Owner.
 */
using System;
using System.Collections.Generic;

namespace FensaLia
{
    /// <summary>
    /// Owner (the company whose goods the warehouse keeps); its users are listed in
    /// TSC_OWNER_MEMBERS.
    /// </summary>
    public class TMT_OWNERS
    {
        public TMT_OWNERS()
        {
            // Starts empty so links can be added to a new owner at once; an owner loaded with
            // proxies off, as Login loads it, does not fill this set lazily, so it may stay empty.
            TSC_OWNER_MEMBERS = new HashSet<TSC_OWNER_MEMBERS>();
        }

        public long OWN_ID { get; set; }
        public string OWN_UID { get; set; }
        public string OWN_NAME { get; set; }
        public string OWN_STATE { get; set; }
        public string OWN_PCL { get; set; }
        public string OWN_EMAIL { get; set; }
        public string OWN_PHONE1 { get; set; }
        public string OWN_PHONE2 { get; set; }
        public string OWN_ADDRESS { get; set; }
        public string OWN_CONTACT { get; set; }
        public long OWN_CITY_ID { get; set; }
        public string OWN_CREATED_BY { get; set; }
        public DateTime OWN_CREATED_ON { get; set; }
        public string OWN_MODIFIED_BY { get; set; }
        public DateTime OWN_MODIFIED_ON { get; set; }
        public long OWN_VERSION { get; set; }
        public string OWN_DELETED { get; set; }
        public string OWN_CODE { get; set; }
        public string OWN_EAN13 { get; set; }
        public byte[] OWN_LOGO { get; set; }

        public virtual TMT_CITIES TMT_CITIES { get; set; }
        public virtual ICollection<TSC_OWNER_MEMBERS> TSC_OWNER_MEMBERS { get; set; }
    }
}
