// Stand-in for the timing-beacon (databoard) chat server that e_grep's timing-beacon tab (002 Form1.7/8/9.vb, DataPacket.vb)
// connects to with its Winsock component; the device-side program can't be had. TCP on 127.0.0.1:25025 by default.
// Framing as the Winsock_Orcas stand-in sends and reads it: one UTF-8 text line per message, ending in "\n".
// Client to server: "/login user password", "/cname name", "/startstop", "/setpenh1|h2|g1|g2 MMSS", "/period N",
// "/corrtime +-ms"; any text without a slash is chat for the others.
// Server to client: "/u_lst name name ..." (all users, after a login), "/a_lst name", "/r_lst name", "/c_lst old new",
// chat lines, and once a second (and after every clock command) the 70-character databoard packet (see Databoard.cs).
// Usage: mono TimingBeaconServer.exe [--port 25025] [--period-length 20] [--ot-length 5]
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace TimingBeaconServer
{
    public class Program
    {
        private class Client
        {
            public TcpClient Tcp;
            public StreamWriter Writer;
            public string Name; // null until /login
        }

        private readonly object sync = new object();
        private readonly List<Client> clients = new List<Client>();
        private readonly Databoard board;
        private readonly TcpListener listener;
        private Timer ticker;

        public Program(int port, int periodMinutes, int overtimeMinutes)
        {
            board = new Databoard(periodMinutes, overtimeMinutes);
            listener = new TcpListener(IPAddress.Loopback, port);
        }

        public static int Main(string[] args)
        {
            int port = 25025, periodMinutes = 20, overtimeMinutes = 5;
            for (int i = 0; i < args.Length; i++)
            {
                if (args[i] == "--port" && i + 1 < args.Length) port = int.Parse(args[++i]);
                else if (args[i] == "--period-length" && i + 1 < args.Length) periodMinutes = int.Parse(args[++i]);
                else if (args[i] == "--ot-length" && i + 1 < args.Length) overtimeMinutes = int.Parse(args[++i]);
                else if (int.TryParse(args[i], out int p)) port = p;
                else
                {
                    Console.Error.WriteLine("usage: TimingBeaconServer.exe [--port N] [--period-length MIN] [--ot-length MIN]");
                    return 2;
                }
            }
            new Program(port, periodMinutes, overtimeMinutes).Run();
            return 0;
        }

        private void Run()
        {
            listener.Start();
            Console.WriteLine("timing-beacon stand-in listening on {0}", listener.LocalEndpoint);
            ticker = new Timer(_ => BroadcastPacket(), null, 1000, 1000);
            while (true)
            {
                var tcp = listener.AcceptTcpClient();
                var client = new Client
                {
                    Tcp = tcp,
                    Writer = new StreamWriter(tcp.GetStream(), new UTF8Encoding(false)) { NewLine = "\n", AutoFlush = true }
                };
                lock (sync) clients.Add(client);
                Console.WriteLine("{0:HH:mm:ss} connection from {1}", DateTime.Now, tcp.Client.RemoteEndPoint);
                new Thread(() => Read(client)) { IsBackground = true }.Start();
            }
        }

        private void Read(Client client)
        {
            try
            {
                var reader = new StreamReader(client.Tcp.GetStream(), Encoding.UTF8);
                string line;
                while ((line = reader.ReadLine()) != null)
                {
                    line = line.Trim();
                    if (line.Length == 0) continue;
                    lock (sync) Handle(client, line);
                }
            }
            catch (IOException) { }
            catch (ObjectDisposedException) { }
            lock (sync)
            {
                clients.Remove(client);
                client.Tcp.Close();
                Console.WriteLine("{0:HH:mm:ss} {1} left", DateTime.Now, client.Name ?? "a client");
                if (client.Name != null) SendToAll("/r_lst " + client.Name);
            }
        }

        private void Handle(Client client, string line)
        {
            Console.WriteLine("{0:HH:mm:ss} {1}: {2}", DateTime.Now, client.Name ?? "?", line);
            if (!line.StartsWith("/"))
            {
                if (client.Name == null) Send(client, "Please log in first: /login user password");
                else SendToAll(client.Name + ": " + line);
                return;
            }

            int space = line.IndexOf(' ');
            string command = (space < 0 ? line.Substring(1) : line.Substring(1, space - 1)).ToLowerInvariant();
            string argument = space < 0 ? "" : line.Substring(space + 1).Trim();

            if (command == "login")
            {
                string[] parts = argument.Split(new[] { ' ' }, StringSplitOptions.RemoveEmptyEntries);
                if (parts.Length != 2) { Send(client, "Usage: /login user password"); return; }
                if (client.Name != null) { Send(client, "You are logged in as " + client.Name); return; }
                client.Name = UniqueName(parts[0]);
                SendToAll("/a_lst " + client.Name, except: client);
                Send(client, "/u_lst " + string.Join(" ", LoggedIn().Select(c => c.Name)));
                Send(client, board.Packet(LoggedIn().Count()));
                return;
            }
            if (client.Name == null) { Send(client, "Please log in first: /login user password"); return; }

            switch (command)
            {
                case "cname":
                    if (argument == "") { Send(client, "Usage: /cname name"); return; }
                    string old = client.Name;
                    client.Name = UniqueName(argument.Replace(' ', '_'));
                    SendToAll($"/c_lst {old} {client.Name}");
                    return;
                case "startstop":
                    board.StartStop();
                    SendToAll($"{client.Name} {(board.Running ? "started" : "stopped")} the clock");
                    break;
                case "setpenh1":
                case "setpenh2":
                case "setpeng1":
                case "setpeng2":
                    if (argument.Length != 4 || !argument.All(char.IsDigit) || int.Parse(argument.Substring(2)) > 59)
                    {
                        Send(client, "Penalty time must be MMSS, e.g. 0200");
                        return;
                    }
                    int slot = (command[6] == 'h' ? 0 : 2) + (command[7] - '1');
                    board.SetPenalty(slot, int.Parse(argument.Substring(0, 2)), int.Parse(argument.Substring(2)));
                    break;
                case "period":
                    if (!int.TryParse(argument, out int period) || period < 1 || period > 9)
                    {
                        Send(client, "Period must be 1 to 9 (8 overtime, 9 second overtime/shootout)");
                        return;
                    }
                    board.SetPeriod(period);
                    break;
                case "corrtime":
                    if (!int.TryParse(argument, out int ms)) { Send(client, "Usage: /corrtime +-milliseconds"); return; }
                    board.CorrectTime(ms);
                    break;
                default:
                    Send(client, "Unrecognized command.");
                    return;
            }
            SendToAll(board.Packet(LoggedIn().Count()));
        }

        private IEnumerable<Client> LoggedIn() => clients.Where(c => c.Name != null).ToList();

        private string UniqueName(string wanted)
        {
            string name = wanted;
            for (int i = 2; clients.Any(c => c.Name == name); i++) name = wanted + "_" + i;
            return name;
        }

        private void BroadcastPacket()
        {
            lock (sync)
            {
                if (LoggedIn().Any()) SendToAll(board.Packet(LoggedIn().Count()));
            }
        }

        private void SendToAll(string message, Client except = null)
        {
            foreach (var c in LoggedIn().Where(c => c != except)) Send(c, message);
        }

        private static void Send(Client client, string message)
        {
            try { client.Writer.WriteLine(message); }
            catch (IOException) { client.Tcp.Close(); }
            catch (ObjectDisposedException) { }
        }
    }
}
