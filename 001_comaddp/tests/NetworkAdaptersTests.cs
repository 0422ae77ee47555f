/*
 * Compares NetworkAdapters against the test machine's live interface list, and checks that
 * reloading keeps the selected index and raises OnRefreshAdapters only on request.
 */
using System.Linq;
using System.Net.Sockets;
using System.Net.NetworkInformation;
using NetAddp;
using Xunit;

public class NetworkAdaptersTests
{
    [Fact]
    public void ListsThisMachinesAdaptersWithoutLoopback()
    {
        var nics = NetworkInterface.GetAllNetworkInterfaces()
            .Where(n => n.NetworkInterfaceType != NetworkInterfaceType.Loopback).ToList();
        var adapters = new NetworkAdapters();

        Assert.Equal(nics.Select(n => n.Name).OrderBy(n => n), adapters.Connections.Select(a => a.ConnectionName));
        foreach (var a in adapters.Connections)
        {
            var nic = nics.Single(n => n.Name == a.ConnectionName);
            Assert.Equal(nic.Description, a.ShortName);
            // BitConverter gives dash-separated pairs such as 00-1A-2B, while
            // PhysicalAddress.ToString gives 001A2B, so the dashes are removed before comparing.
            Assert.Equal(nic.GetPhysicalAddress().ToString(), a.CurrentMAC.Replace("-", ""));
            var ipv4 = nic.GetIPProperties().UnicastAddresses
                .Where(u => u.Address.AddressFamily == AddressFamily.InterNetwork).Select(u => u.Address.ToString());
            Assert.Equal(ipv4.FirstOrDefault() ?? "", a.IP);
        }
    }

    [Fact]
    public void ReloadKeepsSelectionAndRaisesOnlyWhenAsked()
    {
        var adapters = new NetworkAdapters();
        int raised = 0;
        adapters.OnRefreshAdapters += () => raised++;
        // SelectAdapter stores the index unchecked, so with no adapters this is -1, which the
        // reload leaves alone and the final assertion still matches.
        adapters.SelectAdapter(adapters.Connections.Count - 1);

        adapters.ReloadAdapters(false);
        Assert.Equal(0, raised);
        adapters.ReloadAdapters(true);
        Assert.Equal(1, raised);
        Assert.Equal(adapters.Connections.Count - 1, adapters.SelectedIndex);
    }
}
