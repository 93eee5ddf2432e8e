// Stand-in for the league server ("LOS") JSON web API that e_grep calls (002 Splash/Form1, 004 forms, 011 LOS6WebApi).
// The real server can't be had; this console program serves the same paths, query parameters and JSON shapes from its
// data file (data/league-data.json) plus what clients send it, which it keeps in memory and appends to an "arrived" folder.
// Usage: mono LOSServer.exe [--port 51886] [--data data/league-data.json] [--arrived DIR]
using System;
using System.IO;
using System.Threading;

namespace LOSServer
{
    public static class Program
    {
        public static int Main(string[] args)
        {
            string baseDir = AppDomain.CurrentDomain.BaseDirectory;
            int port = 51886;
            string dataFile = Path.Combine(baseDir, "data", "league-data.json");
            string arrivedDir = Path.Combine(baseDir, "arrived");

            for (int i = 0; i < args.Length; i++)
            {
                string a = args[i];
                if (a == "--port" && i + 1 < args.Length) port = int.Parse(args[++i]);
                else if (a == "--data" && i + 1 < args.Length) dataFile = Path.GetFullPath(args[++i]);
                else if (a == "--arrived" && i + 1 < args.Length) arrivedDir = Path.GetFullPath(args[++i]);
                else if (int.TryParse(a, out int p)) port = p;
                else
                {
                    Console.Error.WriteLine("usage: LOSServer.exe [--port N] [--data league-data.json] [--arrived DIR]");
                    return 2;
                }
            }

            var data = LeagueData.Load(dataFile);
            var server = new LeagueServer(data, arrivedDir, port);
            server.Start();
            Console.WriteLine("LOS stand-in listening on http://localhost:{0}/ (API prefix http://localhost:{0}/api, easyRef http://localhost:{0}/easyref)", port);
            Console.WriteLine("data: {0}", dataFile);
            Console.WriteLine("arrivals: {0} (and GET http://localhost:{1}/status)", arrivedDir, port);

            var stop = new ManualResetEvent(false);
            Console.CancelKeyPress += (s, e) => { e.Cancel = true; stop.Set(); };
            stop.WaitOne();
            server.Stop();
            return 0;
        }
    }
}
