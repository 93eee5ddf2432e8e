// Stand-in for the remote EGA app, which shares lists with e_grep over the local sync master (007 complementsync,
// tcp://127.0.0.1:25125). It connects with 007's own SynchronizerClient, writes the lists the EGA side owns from an
// input file (TOIHOME/TOIAWAY: EvsaRen.TimeOnIceTeamSnapshot, SHOTS: SyncShot, FACEOFFS: SyncFaceoff, CHAT: text lines)
// and prints what the master publishes (ROSTER, BEACON, GAMEDATA) whenever it changes.
// Usage: EgaClient.exe [input.json] [tcp://127.0.0.1:25125] [--once]
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Threading;
using complement.sync;
using EvsaRen;
using Newtonsoft.Json;
using SyncObjects;

namespace EgaClient
{
    class EgaInput
    {
        public List<TimeOnIceTeamSnapshot> TOIHOME { get; set; } = new List<TimeOnIceTeamSnapshot>();
        public List<TimeOnIceTeamSnapshot> TOIAWAY { get; set; } = new List<TimeOnIceTeamSnapshot>();
        public List<SyncShot> SHOTS { get; set; } = new List<SyncShot>();
        public List<SyncFaceoff> FACEOFFS { get; set; } = new List<SyncFaceoff>();
        public List<string> CHAT { get; set; } = new List<string>();
    }

    static class Program
    {
        static int Main(string[] args)
        {
            var positional = args.Where(a => !a.StartsWith("--")).ToArray();
            string inputFile = positional.Length > 0 ? positional[0] : Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ega-input.json");
            string address = positional.Length > 1 ? positional[1] : "tcp://127.0.0.1:25125";
            bool once = args.Contains("--once");

            var input = JsonConvert.DeserializeObject<EgaInput>(File.ReadAllText(inputFile));

            var client = SynchronizerFactory.CreateClient();
            client.Connect(address);
            client.WaitForStore(10000);
            if (client.Store == null)
            {
                Console.WriteLine($"No sync master answered on {address}.");
                client.Dispose();
                return 1;
            }
            Console.WriteLine($"Connected to {address}");
            var store = client.Store;

            foreach (var key in new[] { "ROSTER", "BEACON", "GAMEDATA" })
            {
                store.AddChangeHandler(key, (s, e) => Print(store, e.Key));
                Print(store, key);
            }

            SetAll(store, "TOIHOME", input.TOIHOME);
            SetAll(store, "TOIAWAY", input.TOIAWAY);
            SetAll(store, SyncShot.STORAGE_KEY, input.SHOTS);
            SetAll(store, SyncFaceoff.STORAGE_KEY, input.FACEOFFS);
            // The program creates CHAT itself; lines are added to what is there.
            var chat = EnsureList<string>(store, "CHAT");
            foreach (var line in input.CHAT)
                chat.Add(line);
            Console.WriteLine($"Wrote {input.TOIHOME.Count} TOIHOME, {input.TOIAWAY.Count} TOIAWAY, {input.SHOTS.Count} SHOTS, {input.FACEOFFS.Count} FACEOFFS, {input.CHAT.Count} CHAT lines from {inputFile}");

            if (once)
                Thread.Sleep(1000);
            else
            {
                Console.WriteLine("Listening; Ctrl+C stops.");
                var stop = new ManualResetEvent(false);
                Console.CancelKeyPress += (s, e) => { e.Cancel = true; stop.Set(); };
                stop.WaitOne();
            }
            client.Dispose();
            return 0;
        }

        /// <summary>The list as the master holds it; created through the master first when it is missing.</summary>
        static ISynchronizedList<T> EnsureList<T>(ISynchronizedStore store, string key)
        {
            var list = store.GetList<T>(key);
            if (list != null)
                return list;
            store.Create(key);
            for (int i = 0; i < 500 && list == null; i++)
            {
                Thread.Sleep(10);
                list = store.GetList<T>(key);
            }
            if (list == null)
                throw new TimeoutException("The master did not create list " + key);
            return list;
        }

        static void SetAll<T>(ISynchronizedStore store, string key, List<T> items)
        {
            EnsureList<T>(store, key).SetAll(items);
        }

        static void Print(ISynchronizedStore store, string key)
        {
            if (key == "ROSTER")
            {
                var roster = store.GetList<SyncPlayer>(key);
                if (roster == null)
                    return;
                Console.WriteLine($"ROSTER ({roster.Count} players):");
                foreach (var p in roster.AsList())
                    Console.WriteLine($"  team {p.Team} #{p.JerseyNr} {p.Lastname}, {p.Firstname} {p.PositionAsString} line {p.LineupLine}{(p.IsStartingPlayer ? " (starting)" : "")}");
            }
            else
            {
                var list = store.GetList<string>(key);
                if (list != null)
                    Console.WriteLine($"{key}: {string.Join(" | ", list.AsList())}");
            }
        }
    }
}
