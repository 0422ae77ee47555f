/*
 * Takes a snapshot of the machine's non-loopback network interfaces. Each interface becomes a
 * NetworkAdapter holding its description, connection name, first IPv4 address and MAC text.
 * NetworkAdapters builds this list on construction without raising its event. ReloadAdapters
 * rebuilds the list in ordinal name order, keeps the selected index inside the new list, and
 * raises OnRefreshAdapters only when asked.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Net.NetworkInformation;
using System.Net.Sockets;

namespace NetAddp
{
    /// <summary>
    /// One network adapter of this machine, as the adapter list shows it.
    /// </summary>
    public class NetworkAdapter
    {
        public string ShortName { get; }
        public string ConnectionName { get; }
        public string IP { get; }
        public string CurrentMAC { get; }

        internal NetworkAdapter(NetworkInterface nic)
        {
            ShortName = nic.Description;
            ConnectionName = nic.Name;
            // Takes the first IPv4 unicast address, or an empty string when the interface has
            // none.
            IP = nic.GetIPProperties().UnicastAddresses
                .Where(a => a.Address.AddressFamily == AddressFamily.InterNetwork)
                .Select(a => a.Address.ToString()).FirstOrDefault() ?? "";
            // Produces dash-separated hex pairs such as 00-1A-2B-3C-4D-5E, or an empty string when
            // there is no hardware address.
            CurrentMAC = BitConverter.ToString(nic.GetPhysicalAddress().GetAddressBytes());
        }
    }

    /// <summary>
    /// The network adapters of this machine, the loopback left out, with the one selected.
    /// </summary>
    public class NetworkAdapters
    {
        public List<NetworkAdapter> Connections { get; private set; } = new List<NetworkAdapter>();
        public int SelectedIndex { get; private set; }

        public event Action OnRefreshAdapters;

        public NetworkAdapters()
        {
            ReloadAdapters(false);
        }

        public void SelectAdapter(int index)
        {
            SelectedIndex = index;
        }

        public void ReloadAdapters(bool raise)
        {
            Connections = NetworkInterface.GetAllNetworkInterfaces()
                .Where(n => n.NetworkInterfaceType != NetworkInterfaceType.Loopback)
                .OrderBy(n => n.Name, StringComparer.Ordinal)
                .Select(n => new NetworkAdapter(n)).ToList();
            // Only trims an index that is too high: a selection of 3 with two adapters left
            // becomes 1, and with none left becomes 0.
            if (SelectedIndex >= Connections.Count)
                SelectedIndex = Math.Max(0, Connections.Count - 1);
            if (raise)
                OnRefreshAdapters?.Invoke();
        }
    }
}
