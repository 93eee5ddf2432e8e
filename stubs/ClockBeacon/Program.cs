// Stand-in for the clock system (timing "beacon") that e_grep's ZeromqBeaconConnector (011 SyveRa) subscribes to.
// A ZeroMQ PUB socket (NetMQ) on tcp://127.0.0.1:25035 by default; it runs a down-counting period clock and publishes
// it once a second in one of the two forms BeaconConnectorBase.SetBeacon parses:
//   tsr       (default) a MsgPack string "MM:SS period", periods 1..N (N > regular periods = overtime), BeaconType.DKH;
//   databoard a UTF-8 text over 100 bytes, MMSS at chars 10..13 and a 4-digit period code at 16..19
//             (regular 1..9, overtime 10+n), BeaconType.FFX.
// Usage: ClockBeacon.exe [address] [port] [tsr|databoard] [period minutes] [regular periods]
using System;
using System.IO;
using System.Text;
using System.Threading;
using MsgPack.Serialization;
using NetMQ;
using NetMQ.Sockets;

namespace ClockBeacon
{
    static class Program
    {
        static int Main(string[] args)
        {
            string address = args.Length > 0 ? args[0] : "127.0.0.1";
            int port = args.Length > 1 ? int.Parse(args[1]) : 25035;
            bool dataBoard = args.Length > 2 && args[2].Equals("databoard", StringComparison.OrdinalIgnoreCase);
            int periodSeconds = (args.Length > 3 ? int.Parse(args[3]) : 20) * 60;
            int regularPeriods = args.Length > 4 ? int.Parse(args[4]) : 3;

            using (var pub = new PublisherSocket())
            {
                pub.Bind($"tcp://{address}:{port}");
                Console.WriteLine($"Clock beacon publishing on tcp://{address}:{port} ({(dataBoard ? "databoard" : "tsr")}), Ctrl+C stops.");

                var serializer = MessagePackSerializer.Get<string>();
                for (int period = 1; ; period++)
                {
                    for (int left = periodSeconds; left >= 0; left--)
                    {
                        string mm = (left / 60).ToString("00"), ss = (left % 60).ToString("00");
                        byte[] frame;
                        string shown;
                        if (dataBoard)
                        {
                            int code = period <= regularPeriods ? period : 10 + period - regularPeriods;
                            shown = ("CLOCK " + "RUN " + mm + ss + "  " + code.ToString("0000")).PadRight(110, ' ');
                            frame = Encoding.UTF8.GetBytes(shown);
                        }
                        else
                        {
                            shown = $"{mm}:{ss} {period}";
                            using (var stream = new MemoryStream())
                            {
                                serializer.Pack(stream, shown);
                                frame = stream.ToArray();
                            }
                        }
                        pub.SendFrame(frame);
                        Console.WriteLine(shown.TrimEnd());
                        Thread.Sleep(1000);
                    }
                }
            }
        }
    }
}
