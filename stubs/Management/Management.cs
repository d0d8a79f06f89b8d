// Stand-in for WMI (System.Management): Mono's WMI throws NotImplementedException. It holds only what the callers use:
// Cheque's Program.GetHardDiskSerialNo (Win32_LogicalDisk, VolumeSerialNumber) and App's splash.verifMAC
// (Win32_NetworkAdapterConfiguration, IPEnabled, MacAddress). The answers come from this machine.
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Net.NetworkInformation;

namespace System.Management
{
    public class ManagementClass
    {
        private readonly string _path;

        public ManagementClass(string path)
        {
            _path = path;
        }

        public ManagementObjectCollection GetInstances()
        {
            var items = new List<ManagementObject>();
            if (_path == "Win32_LogicalDisk")
            {
                // The volume that holds the working folder; its id is the file system id the kernel reports for it.
                Mono.Unix.Native.Syscall.statvfs(Environment.CurrentDirectory, out var vfs);
                items.Add(new ManagementObject { ["VolumeSerialNumber"] = vfs.f_fsid.ToString("X") });
            }
            else if (_path == "Win32_NetworkAdapterConfiguration")
            {
                foreach (var nic in NetworkInterface.GetAllNetworkInterfaces().Where(n => n.NetworkInterfaceType != NetworkInterfaceType.Loopback))
                {
                    var mac = string.Join(":", nic.GetPhysicalAddress().GetAddressBytes().Select(b => b.ToString("X2")));
                    items.Add(new ManagementObject
                    {
                        ["IPEnabled"] = nic.OperationalStatus == OperationalStatus.Up,
                        ["MacAddress"] = mac
                    });
                }
            }
            return new ManagementObjectCollection(items);
        }
    }

    public class ManagementObjectCollection : IEnumerable
    {
        private readonly List<ManagementObject> _items;

        internal ManagementObjectCollection(List<ManagementObject> items)
        {
            _items = items;
        }

        public IEnumerator GetEnumerator() => _items.GetEnumerator();
    }

    public class ManagementObject
    {
        private readonly Dictionary<string, object> _properties = new Dictionary<string, object>();

        public object this[string propertyName]
        {
            get => _properties.TryGetValue(propertyName, out var value) ? value : null;
            internal set => _properties[propertyName] = value;
        }
    }
}
