// Stands in for the MachineId library's Machine.MachineInfo: the id is computed from this machine
// (/etc/machine-id, else the machine name and the first network card's address); there is no licence
// to give, so Licence always answers that there is none.
using System;
using System.IO;
using System.Linq;
using System.Net.NetworkInformation;
using System.Security.Cryptography;
using System.Text;

namespace Machine
{
    public class MachineInfo
    {
        public string GetMachineId(bool RealCode)
        {
            string source = File.Exists("/etc/machine-id") ? File.ReadAllText("/etc/machine-id").Trim() : "";
            if (source == "")
            {
                var nic = NetworkInterface.GetAllNetworkInterfaces()
                    .FirstOrDefault(n => n.NetworkInterfaceType != NetworkInterfaceType.Loopback);
                source = Environment.MachineName + (nic == null ? "" : nic.GetPhysicalAddress().ToString());
            }
            if (RealCode) return source.ToUpperInvariant();
            using (var sha = SHA1.Create())
            {
                var hash = sha.ComputeHash(Encoding.UTF8.GetBytes(source));
                var hex = string.Concat(hash.Take(8).Select(b => b.ToString("X2")));
                return string.Join("-", Enumerable.Range(0, 4).Select(i => hex.Substring(i * 4, 4)));
            }
        }

        public string Licence
        {
            get { return ""; }
        }
    }
}
