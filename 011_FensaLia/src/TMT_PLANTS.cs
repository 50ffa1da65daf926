/*
 * Row class for a plant with its city, depots and terminals. SecurityContext.Login loads it with
 * Find on the chosen depot's DPT_PLANT_ID; when Find matches nothing, the session's Plant stays
 * null.
 */
using System;
using System.Collections.Generic;

namespace FensaLia
{
    /// <summary>
    /// Plant master row; a plant lies in one city and holds depots and terminals.
    /// </summary>
    public class TMT_PLANTS
    {
        public TMT_PLANTS()
        {
            // Both sets start empty; with proxies off, as in Login, they are not loaded lazily, so
            // a session's Plant need not list its depots or terminals.
            TMT_DEPOTS = new HashSet<TMT_DEPOTS>();
            TMT_TERMINALS = new HashSet<TMT_TERMINALS>();
        }

        public long PLT_ID { get; set; }
        public string PLT_CODE { get; set; }
        public string PLT_NAME { get; set; }
        public string PLT_CONTACT { get; set; }
        /// <summary>
        /// Non-nullable, so each plant carries a city id, which is 0 on a new object.
        /// </summary>
        public long PLT_CITY_ID { get; set; }
        public string PLT_ADDRESS { get; set; }
        public string PLT_PHONE1 { get; set; }
        public string PLT_PHONE2 { get; set; }
        public string PLT_EMAIL { get; set; }
        public string PLT_STATE { get; set; }
        public string PLT_CREATED_BY { get; set; }
        public DateTime PLT_CREATED_ON { get; set; }
        public string PLT_MODIFIED_BY { get; set; }
        public DateTime PLT_MODIFIED_ON { get; set; }
        public long PLT_VERSION { get; set; }
        public string PLT_DELETED { get; set; }

        public virtual TMT_CITIES TMT_CITIES { get; set; }
        public virtual ICollection<TMT_DEPOTS> TMT_DEPOTS { get; set; }
        public virtual ICollection<TMT_TERMINALS> TMT_TERMINALS { get; set; }
    }
}
