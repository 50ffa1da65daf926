// Stands in for Windows' DpapiProtectedConfigurationProvider ("DataProtectionConfigurationProvider"),
// whose Mono version empties the section it protects: the section's XML is protected with
// System.Security.Cryptography.ProtectedData and kept as EncryptedData/CipherData/CipherValue (Mono hands
// Decrypt the section element around it).
using System;
using System.Collections.Specialized;
using System.Configuration;
using System.Security.Cryptography;
using System.Text;
using System.Xml;

namespace DataProtection
{
    public class DataProtectionConfigurationProvider : ProtectedConfigurationProvider
    {
        private DataProtectionScope scope = DataProtectionScope.LocalMachine;
        private byte[] entropy;

        public override void Initialize(string name, NameValueCollection config)
        {
            string machine = config["useMachineProtection"];
            string key = config["keyEntropy"];
            config.Remove("useMachineProtection");
            config.Remove("keyEntropy");
            base.Initialize(name, config);
            if (machine != null && !bool.Parse(machine)) scope = DataProtectionScope.CurrentUser;
            if (!string.IsNullOrEmpty(key)) entropy = Encoding.UTF8.GetBytes(key);
        }

        public override XmlNode Encrypt(XmlNode node)
        {
            byte[] cipher = ProtectedData.Protect(Encoding.UTF8.GetBytes(node.OuterXml), entropy, scope);
            var doc = new XmlDocument { PreserveWhitespace = true };
            doc.LoadXml("<EncryptedData><CipherData><CipherValue>" + Convert.ToBase64String(cipher) +
                        "</CipherValue></CipherData></EncryptedData>");
            return doc.DocumentElement;
        }

        public override XmlNode Decrypt(XmlNode encryptedNode)
        {
            // Windows' provider refuses any node other than an EncryptedData element; this search
            // also finds CipherValue under a wrapping section element, and throws only when there
            // is none.
            XmlNode value = encryptedNode.SelectSingleNode("descendant-or-self::CipherValue");
            if (value == null) throw new ConfigurationErrorsException("No CipherValue in the protected section.");
            byte[] plain = ProtectedData.Unprotect(Convert.FromBase64String(value.InnerText), entropy, scope);
            var doc = new XmlDocument { PreserveWhitespace = true };
            doc.LoadXml(Encoding.UTF8.GetString(plain));
            return doc.DocumentElement;
        }
    }
}
