using System;
using System.Linq;

namespace FensaLia
{
    /// <summary>
    /// The session that every form receives: who is logged in and for which plant, depot and
    /// owner. Login checks the user against ContextSecure (TSC_USERS and the depot and owner
    /// memberships) and then holds the user's name and the rows of the chosen depot, plant and owner.
    /// </summary>
    public class SecurityContext
    {
        /// <summary>Name of the administrators' group (TSC_GROUPS.GRP_NAME).</summary>
        public const string AdminRole = "ADMINISTRADORES";

        public bool IsAuthenticated { get; private set; }
        public string UserName { get; private set; }
        public TMT_PLANTS Plant { get; private set; }
        public TMT_DEPOTS Depot { get; private set; }
        public TMT_OWNERS Owner { get; private set; }

        /// <summary>
        /// Opens the session. A refusal throws with the message to show; a password that must be
        /// changed (USR_PWCHANGE_ON reached) throws a message starting with "SIG_00005:".
        /// </summary>
        public bool Login(string user, string password, TMT_CITIES city, TMT_PLANTS plant, TMT_DEPOTS depot, TMT_OWNERS owner, string terminal)
        {
            Logout();
            using (var db = new ContextSecure())
            {
                // The rows held outlive this context, so they are plain objects, not lazy proxies.
                db.Configuration.ProxyCreationEnabled = false;
                var u = db.TSC_USERS.FirstOrDefault(x => x.USR_NAME == user && x.USR_DELETED == "N");
                if (u == null || u.USR_PASSWORD != password)
                    throw new UnauthorizedAccessException("Usuario o contraseña incorrectos.");
                if (u.USR_LOCKED == "Y")
                    throw new UnauthorizedAccessException("El usuario " + u.USR_NAME + " está bloqueado.");
                var d = db.TSC_DEPOT_MEMBERS
                    .Where(m => m.DPM_MEMBER_ID == u.USR_ID && m.DPM_DEPOT_ID == depot.DPT_ID && m.DPM_DELETED == "N")
                    .Select(m => m.TMT_DEPOTS).FirstOrDefault();
                if (d == null)
                    throw new UnauthorizedAccessException("El usuario " + u.USR_NAME + " no tiene acceso al almacén " + depot.DPT_NAME + ".");
                var o = db.TSC_OWNER_MEMBERS
                    .Where(m => m.OWM_MEMBER_ID == u.USR_ID && m.OWM_OWNER_ID == owner.OWN_ID && m.OWM_DELETED == "N")
                    .Select(m => m.TMT_OWNERS).FirstOrDefault();
                if (o == null)
                    throw new UnauthorizedAccessException("El usuario " + u.USR_NAME + " no tiene acceso al propietario " + owner.OWN_NAME + ".");
                if (u.USR_PWCHANGE_ON.HasValue && u.USR_PWCHANGE_ON.Value <= DateTime.Now)
                    throw new UnauthorizedAccessException("SIG_00005: La contraseña del usuario " + u.USR_NAME + " ha vencido y debe cambiarse.");
                UserName = u.USR_NAME;
                Depot = d;
                Owner = o;
                Plant = db.TMT_PLANTS.Find(d.DPT_PLANT_ID);
                IsAuthenticated = true;
            }
            return true;
        }

        /// <summary>Closes the session and forgets the user, depot, plant and owner.</summary>
        public void Logout()
        {
            IsAuthenticated = false;
            UserName = null;
            Plant = null;
            Depot = null;
            Owner = null;
        }
    }
}
