/*
 * Implements the interval check as one ICMP ping to HostName, reporting healthy only when the
 * reply status is Success.
 */
using System;
using System.Net.NetworkInformation;
using System.Threading.Tasks;

namespace complement.sync.Heartbeat
{
    public class PingChecker : IntervalChecker
    {
        public string HostName { get; set; } = "heartbeat-host.example";
        public int TimeoutSeconds { get; set; } = 2;

        protected override async Task<bool> Check()
        {
            try
            {
                Ping ping = new System.Net.NetworkInformation.Ping();
                var reply = await ping.SendPingAsync(HostName, this.TimeoutSeconds * 1000);
                return (reply.Status == IPStatus.Success);
            }
            catch(Exception)
            {
                // Any exception, such as a host name that cannot be resolved, becomes an unhealthy
                // result instead of escaping the check.
                return false;
            }
        }
    }
}
