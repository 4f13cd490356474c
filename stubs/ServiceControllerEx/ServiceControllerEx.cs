// Small stand-in for the ServiceControllerEx helper, written for this project: a ServiceController
// whose StartupType ("Automatic", "Manual", "Disabled") is read from and written to the service's
// registry value HKLM\SYSTEM\CurrentControlSet\Services\<name>\Start (2, 3, 4).
using System;
using System.ServiceProcess;
using Microsoft.Win32;

namespace ServiceControllerExtended
{
    public class ServiceControllerEx : ServiceController
    {
        private readonly string _name;

        public ServiceControllerEx(string serviceName) : base(serviceName) { _name = serviceName; }

        private string KeyPath { get { return @"SYSTEM\CurrentControlSet\Services\" + _name; } }

        /// <summary>"Automatic", "Manual" or "Disabled" (or "Boot"/"System" for drivers; null if unknown).</summary>
        public string StartupType
        {
            get
            {
                using (RegistryKey key = Registry.LocalMachine.OpenSubKey(KeyPath))
                {
                    object start = key?.GetValue("Start");
                    if (!(start is int)) return null;
                    switch ((int)start)
                    {
                        case 0: return "Boot";
                        case 1: return "System";
                        case 2: return "Automatic";
                        case 3: return "Manual";
                        case 4: return "Disabled";
                        default: return null;
                    }
                }
            }
            set
            {
                int start;
                switch ((value ?? "").Trim().ToLowerInvariant())
                {
                    case "automatic": case "auto": start = 2; break;
                    case "manual": case "demand": start = 3; break;
                    case "disabled": start = 4; break;
                    default: throw new ArgumentException("Startup type must be Automatic, Manual or Disabled.", nameof(value));
                }
                using (RegistryKey key = Registry.LocalMachine.OpenSubKey(KeyPath, true))
                {
                    if (key == null) throw new InvalidOperationException("Service '" + _name + "' is not registered.");
                    key.SetValue("Start", start, RegistryValueKind.DWord);
                }
            }
        }
    }
}
