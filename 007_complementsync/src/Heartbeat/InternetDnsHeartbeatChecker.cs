/*
 * Reports internet reachability by resolving HostName through DNS. A completed lookup counts as
 * success and a SocketException as failure; any other exception escapes the returned task.
 */
using System;
using System.Net;
using System.Net.Sockets;
using System.Threading.Tasks;
using NLog;

namespace complement.sync.Heartbeat
{
    public class InternetDnsHeartbeatChecker : IntervalChecker
    {
        public string HostName { get; set; } = "www.google.com";

        protected override async Task<bool> Check()
        {
            try
            {
                await Dns.GetHostEntryAsync(HostName);
                return true;
            }
            catch (SocketException)
            {
                return false;
            }
        }
    }
}
