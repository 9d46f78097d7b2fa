// Stand-in for TreeksLicensingLibrary2 and its licence server (not served). It always refuses: no
// licence is ever found (MyLicense is null), every activation and the trial answer with a refusal,
// and no key, setting or date makes it grant one. The hardware ID is computed from this machine.
using System;
using System.Collections.Generic;
using System.Security.Cryptography;
using System.Text;

namespace TreeksLicensingLibrary2.EasyIntegration
{
    public class TLLInterface
    {
        public TLLInterface(byte[] initChunk, string initKey, bool silent)
        {
        }

        /// <summary>Texts of the library's registration window, in the library's order.</summary>
        public List<string> RegistrationFormTranslations { get; } = new List<string>();

        public HardwareIdSettings HWID { get; } = new HardwareIdSettings();

        /// <summary>The active licence; this stand-in never has one.</summary>
        public License MyLicense => null;

        public string ActivateTrial(string email) => "Trial period for this computer has already been used.";

        public string ActivateHWID() => "No license was found for this hardware ID.";

        public string ActivateSerial(string serial, string email, string name, string company) =>
            string.IsNullOrWhiteSpace(serial) ? "Enter serial number please." : "Serial number is not valid.";

        public bool OnlineRevocationCheck() => false;

        public void AsyncSilentReactivation()
        {
        }

        /// <summary>
        /// SHA-256 of the machine's name, user domain, operating system and processor count (and,
        /// in the more distinct mode, the system folder and CLR version), as dashed hex groups.
        /// </summary>
        public string GetActualHardwareID()
        {
            var source = string.Join("|", Environment.MachineName, Environment.UserDomainName,
                Environment.OSVersion.VersionString, Environment.ProcessorCount);
            if (HWID.EnableMoreDistinctMode)
                source += "|" + Environment.SystemDirectory + "|" + Environment.Version;
            using (var sha = SHA256.Create())
            {
                var hex = BitConverter.ToString(sha.ComputeHash(Encoding.UTF8.GetBytes(source))).Replace("-", "");
                return string.Join("-", hex.Substring(0, 4), hex.Substring(4, 4), hex.Substring(8, 4), hex.Substring(12, 4));
            }
        }
    }

    public class HardwareIdSettings
    {
        public bool EnableMoreDistinctMode { get; set; }
    }

    /// <summary>The shape of a licence the program reads; the stand-in never creates one.</summary>
    public class License
    {
        public string Info2 { get; }
        public string Info3 { get; }
        public bool IsDemo { get; }
        public DateTime ExpirationDate { get; }
        public string OwnerName { get; }
    }
}
