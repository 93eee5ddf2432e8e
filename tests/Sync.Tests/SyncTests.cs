/*
 * Exercises the synchronizer: a master bound to a free tcp port and a client connected to it must
 * share named lists in both directions. The master must also keep working after a change it cannot
 * apply. WithMasterAndClient sets both up, creating the master's lists before the client connects
 * so they arrive in its first snapshot, then runs the test body. Changes travel asynchronously, so
 * checks on the other side poll with WaitUntil. A last test feeds ZeromqBeaconConnector two frame
 * layouts from a NetMQ publisher.
 */
using System;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;
using complement.sync;
using EvsaRen;
using MsgPack.Serialization;
using NetMQ;
using NetMQ.Sockets;
using SyncObjects;
using SyveRa;
using Xunit;

namespace Sync.Tests
{
    public class SyncTests
    {
        /// <summary>
        /// Port 0 lets the OS pick a free loopback port; the listener is closed so the test can
        /// bind that port again.
        /// </summary>
        static int FreePort()
        {
            var listener = new TcpListener(IPAddress.Loopback, 0);
            listener.Start();
            int port = ((IPEndPoint)listener.LocalEndpoint).Port;
            listener.Stop();
            return port;
        }

        /// <summary>
        /// Polls every 20 ms and returns false once the deadline passes, so an Assert.True around
        /// it fails instead of the test hanging.
        /// </summary>
        static bool WaitUntil(Func<bool> condition, int milliseconds = 5000)
        {
            var end = DateTime.UtcNow.AddMilliseconds(milliseconds);
            while (!condition())
            {
                if (DateTime.UtcNow > end)
                    return false;
                Thread.Sleep(20);
            }
            return true;
        }

        /// <summary>A master started as Form1.PrepareForm starts it, and a client connected to it over tcp.</summary>
        static void WithMasterAndClient(Action<ISynchronizerMaster, ISynchronizerClient> test)
        {
            int port = FreePort();
            using (var master = SynchronizerFactory.CreateMaster())
            {
                // Binds on all interfaces, while the client connects through 127.0.0.1.
                master.Bind("tcp://*:" + port);
                // The store must exist before lists can be created in it.
                master.WaitForStore();
                master.Store.Create("ROSTER");
                master.Store.Create("BEACON");
                master.Store.Create("GAMEDATA");
                master.Store.Create("CHAT");
                using (var client = SynchronizerFactory.CreateClient())
                {
                    bool listsAtConnect = false;
                    // Records whether the CHAT list already exists at the moment Connected fires.
                    client.Connected += (s, e) => listsAtConnect = client.Store.GetList<string>("CHAT") != null;
                    client.Connect("tcp://127.0.0.1:" + port);
                    client.WaitForStore(5000);
                    // Connected and the end of the wait come once the master's snapshot is in the store.
                    Assert.True(listsAtConnect);
                    Assert.NotNull(client.Store.GetList<string>("CHAT"));
                    test(master, client);
                }
            }
        }

        [Fact]
        public void MasterAndClientExchangeListChangesBothWays()
        {
            WithMasterAndClient((master, client) =>
            {
                int toiEvents = 0;
                master.Store.AddChangeHandler("TOIHOME", (s, e) => Interlocked.Increment(ref toiEvents));

                // client -> master: the EGA side creates and fills the time-on-ice list
                client.Store.Create("TOIHOME");
                // Create does not make the list available at once, so the test waits for GetList
                // to return it before filling it.
                Assert.True(WaitUntil(() => client.Store.GetList<TimeOnIceTeamSnapshot>("TOIHOME") != null));
                var snapshot = new TimeOnIceTeamSnapshot { GameTimeMMSS = "1234" };
                snapshot.PlayersHome.Add(new SinglePlayerSnapshot { JerseyNr = 17, IsOnIce = true });
                client.Store.GetList<TimeOnIceTeamSnapshot>("TOIHOME").SetAll(new[] { snapshot });
                // The ?. covers the time before the master has the list at all.
                Assert.True(WaitUntil(() => master.Store.GetList<TimeOnIceTeamSnapshot>("TOIHOME")?.Count == 1));
                var received = master.Store.GetList<TimeOnIceTeamSnapshot>("TOIHOME").AsList()[0];
                Assert.Equal("1234", received.GameTimeMMSS);
                Assert.Equal(17, received.PlayersHome[0].JerseyNr);
                Assert.True(received.PlayersHome[0].IsOnIce);
                // Both the create and the SetAll reach the master's handler, so it has fired at
                // least twice.
                Assert.True(toiEvents >= 2);

                // master -> client: the program publishes its roster
                master.Store.GetList<SyncPlayer>("ROSTER").SetAll(new[] { new SyncPlayer { JerseyNr = 9, Lastname = "Hansen" } });
                Assert.True(WaitUntil(() => client.Store.GetList<SyncPlayer>("ROSTER").Count == 1));
                Assert.Equal("Hansen", client.Store.GetList<SyncPlayer>("ROSTER")[0].Lastname);
            });
        }

        [Fact]
        public void MasterIgnoresAChangeItCannotApply()
        {
            WithMasterAndClient((master, client) =>
            {
                var chat = client.Store.GetList<string>("CHAT");
                chat.Add("first");
                Assert.True(WaitUntil(() => chat.Count == 1));

                // The list holds one item, so index 5 does not exist.
                chat.Remove(5);        // out of range: dropped by the master, loop keeps running
                chat.Add("second");
                Assert.True(WaitUntil(() => master.Store.GetList<string>("CHAT").Count == 2));
                Assert.Equal(new[] { "first", "second" }, master.Store.GetList<string>("CHAT").AsList());
                // The client's own list also reaches two, so the master kept publishing after
                // dropping the bad change.
                Assert.True(WaitUntil(() => chat.Count == 2));
            });
        }

        [Fact]
        public void BeaconConnectorReadsClockFromPublisher()
        {
            int port = FreePort();
            using (var pub = new PublisherSocket())
            {
                pub.Bind("tcp://127.0.0.1:" + port);
                var connector = new ZeromqBeaconConnector();
                var changed = new AutoResetEvent(false);
                connector.BeaconChanged += (s, e) => changed.Set();
                // Subscribes to the publisher before any frame is sent, and the call must report
                // success.
                Assert.True(connector.OpenBeaconConnection("127.0.0.1", port, "", "BEACON_PASSWORD"));
                try
                {
                    // TSR form: a MsgPack string "MM:SS period"
                    byte[] tsr;
                    using (var stream = new MemoryStream())
                    {
                        // The clock string is MsgPack-encoded, the form the connector reads as
                        // DKH.
                        MessagePackSerializer.Get<string>().Pack(stream, "12:34 E");
                        tsr = stream.ToArray();
                    }
                    Assert.True(PublishUntil(pub, tsr, changed));
                    Assert.Equal(BeaconType.DKH, connector.BeaconType);
                    Assert.Equal("1234", connector.CurrentGameTimeRelativeMMSS);
                    Assert.Equal("E", connector.CurrentPeriod);

                    // DataBoard form: over 100 bytes of text, time at 10..13, period code at 16..19
                    var board = ("HOME-AWAY " + "1534" + "  " + "0011").PadRight(120, ' ');
                    Assert.True(PublishUntil(pub, Encoding.UTF8.GetBytes(board), changed));
                    Assert.Equal(BeaconType.FFX, connector.BeaconType);
                    Assert.Equal("1534", connector.CurrentGameTimeRelativeMMSS);
                    Assert.Equal("0011", connector.CurrentPeriod);
                }
                finally
                {
                    // Closed in finally so the connection ends even when an assert fails.
                    connector.CloseBeaconConnection();
                }
            }
        }

        /// <summary>A subscriber joins a little after connecting, so the frame is sent until it arrives.</summary>
        static bool PublishUntil(PublisherSocket pub, byte[] frame, AutoResetEvent changed)
        {
            // Up to 50 sends with a 100 ms wait each, about five seconds in all, before giving up.
            for (int i = 0; i < 50; i++)
            {
                pub.SendFrame(frame);
                if (changed.WaitOne(100))
                    return true;
            }
            return false;
        }
    }
}
