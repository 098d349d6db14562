// Stands in for WMI (Windows Management Instrumentation, the "winmgmts:" service the suite binds
// with GetObject), which Mono does not have: queries of this computer's system
// (Win32_ComputerSystem: its name and the DNS domain it belongs to) and of its network adapters
// (Win32_NetworkAdapterConfiguration: addresses, MAC) are answered from this machine; any other
// class is refused with WMI's "invalid class" error, as a query WMI cannot answer.
using System;
using System.Collections;
using System.Net.NetworkInformation;
using System.Runtime.InteropServices;
using System.Text.RegularExpressions;

namespace Wmi
{
    public class ServicoWmi
    {
        const int WbemInvalidClass = unchecked((int)0x80041010);

        // "Select * from Win32_ComputerSystem" and the like: one item per instance of the class
        public IEnumerable ExecQuery(string consulta)
        {
            var classe = Regex.Match(consulta ?? "", @"\bfrom\s+(\w+)", RegexOptions.IgnoreCase).Groups[1].Value;
            if (classe.Equals("Win32_ComputerSystem", StringComparison.OrdinalIgnoreCase))
                return new[] { new Win32_ComputerSystem() };
            if (classe.Equals("Win32_NetworkAdapterConfiguration", StringComparison.OrdinalIgnoreCase))
                return Array.ConvertAll(NetworkInterface.GetAllNetworkInterfaces(), n => new Win32_NetworkAdapterConfiguration(n));
            throw new COMException("Invalid class", WbemInvalidClass);
        }
    }

    // this machine as Win32_ComputerSystem describes it
    public class Win32_ComputerSystem
    {
        public string Name => Environment.MachineName;
        public string Domain => IPGlobalProperties.GetIPGlobalProperties().DomainName;
    }

    // one network adapter of this machine as Win32_NetworkAdapterConfiguration describes it
    public class Win32_NetworkAdapterConfiguration
    {
        readonly NetworkInterface placa;
        public Win32_NetworkAdapterConfiguration(NetworkInterface placa) { this.placa = placa; }
        public string Description => placa.Description;
        public bool IPEnabled => placa.OperationalStatus == OperationalStatus.Up && placa.GetIPProperties().UnicastAddresses.Count > 0;
        // the adapter's addresses, or null (DBNull through COM) when it has none
        public object IPAddress
        {
            get
            {
                var enderecos = new System.Collections.Generic.List<string>();
                foreach (var u in placa.GetIPProperties().UnicastAddresses) enderecos.Add(u.Address.ToString());
                return enderecos.Count == 0 ? (object)DBNull.Value : enderecos.ToArray();
            }
        }
        // "00:1A:2B:3C:4D:5E"
        public string MacAddress => string.Join(":", Array.ConvertAll(placa.GetPhysicalAddress().GetAddressBytes(), b => b.ToString("X2")));
    }
}
