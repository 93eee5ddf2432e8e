// STUB: stands in for the Winsock_Orcas component library (a Winsock-style TCP component),
// which no package registry serves. It carries only the members that e_grep's Form1 uses,
// over System.Net.Sockets.TcpClient. Framing: each Send writes one UTF-8 text line ending in "\n";
// each received line raises DataArrival once and Get() returns that line.
// Events are raised on the thread whose SynchronizationContext was current at Connect (the UI thread).
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace Winsock_Orcas
{
    public enum WinsockStates { Closed, Open, Listening, ConnectionPending, ResolvingHost, HostResolved, Connecting, Connected, Closing, Error }

    public enum WinsockProtocol { Tcp, Udp }

    public class WinsockStateChangedEventArgs : EventArgs
    {
        public WinsockStateChangedEventArgs(WinsockStates oldState, WinsockStates newState)
        {
            Old_State = oldState;
            New_State = newState;
        }

        public WinsockStates Old_State { get; private set; }
        public WinsockStates New_State { get; private set; }
    }

    public class WinsockDataArrivalEventArgs : EventArgs
    {
        public WinsockDataArrivalEventArgs(int totalBytes, string sourceIP, int sourcePort)
        {
            TotalBytes = totalBytes;
            SourceIP = sourceIP;
            SourcePort = sourcePort;
        }

        public int TotalBytes { get; private set; }
        public string SourceIP { get; private set; }
        public int SourcePort { get; private set; }
    }

    public class WinsockErrorReceivedEventArgs : EventArgs
    {
        public WinsockErrorReceivedEventArgs(string function, Exception ex)
        {
            Function = function;
            Exception = ex;
        }

        public string Function { get; private set; }
        public Exception Exception { get; private set; }
        public string Message { get { return Exception?.Message; } }
    }

    public delegate void WinsockStateChangedEventHandler(object sender, WinsockStateChangedEventArgs e);
    public delegate void WinsockDataArrivalEventHandler(object sender, WinsockDataArrivalEventArgs e);
    public delegate void WinsockErrorReceivedEventHandler(object sender, WinsockErrorReceivedEventArgs e);

    /// <summary>TCP client component: Connect, Send lines, Get received lines, Close.</summary>
    public class Winsock : Component
    {
        private readonly object _sync = new object();
        private readonly Queue<string> _received = new Queue<string>();
        private SynchronizationContext _context;
        private TcpClient _client;
        private NetworkStream _stream;
        private WinsockStates _state = WinsockStates.Closed;

        public Winsock()
        {
            _context = SynchronizationContext.Current;
        }

        public int BufferSize { get; set; } = 8192;
        /// <summary>
        /// LegacySupport, LocalPort, MaxPendingConnections and Protocol are stored but never read
        /// here: this stub only connects as a TCP client and has no Listen, while the library can
        /// also listen for connections and use UDP.
        /// </summary>
        public bool LegacySupport { get; set; }
        public int LocalPort { get; set; }
        public int MaxPendingConnections { get; set; } = 1;
        public WinsockProtocol Protocol { get; set; } = WinsockProtocol.Tcp;
        public string RemoteHost { get; set; } = "localhost";
        public int RemotePort { get; set; }

        public WinsockStates State { get { return _state; } }

        public event WinsockStateChangedEventHandler StateChanged;
        public event EventHandler Disconnected;
        public event WinsockDataArrivalEventHandler DataArrival;
        public event WinsockErrorReceivedEventHandler ErrorReceived;

        public void Connect(string remoteHost, int remotePort)
        {
            if (_state != WinsockStates.Closed)
                throw new InvalidOperationException("The socket must be closed before it connects.");
            if (SynchronizationContext.Current != null) _context = SynchronizationContext.Current;
            RemoteHost = remoteHost;
            RemotePort = remotePort;
            var client = new TcpClient();
            _client = client;
            SetState(WinsockStates.Connecting);
            client.BeginConnect(remoteHost, remotePort, ar =>
            {
                try
                {
                    client.EndConnect(ar);
                    lock (_sync)
                    {
                        if (_client != client) return;
                        _stream = client.GetStream();
                    }
                    SetState(WinsockStates.Connected);
                    ReadLoop(client, _stream);
                }
                catch (Exception ex)
                {
                    Fail("Connect", client, ex);
                }
            }, null);
        }

        public void Connect()
        {
            Connect(RemoteHost, RemotePort);
        }

        /// <summary>Sends the text as one line.</summary>
        public void Send(object data)
        {
            NetworkStream stream;
            lock (_sync) stream = _stream;
            if (stream == null || _state != WinsockStates.Connected)
                throw new InvalidOperationException("The socket is not connected.");
            var bytes = Encoding.UTF8.GetBytes(Convert.ToString(data) + "\n");
            try
            {
                stream.Write(bytes, 0, bytes.Length);
            }
            catch (Exception ex)
            {
                Fail("Send", _client, ex);
            }
        }

        /// <summary>Returns the oldest received line that was not yet taken, or null.</summary>
        public object Get()
        {
            lock (_sync) return _received.Count > 0 ? _received.Dequeue() : null;
        }

        public void Close()
        {
            TcpClient client;
            lock (_sync)
            {
                client = _client;
                _client = null;
                _stream = null;
                _received.Clear();
            }
            if (client == null) return;
            SetState(WinsockStates.Closing);
            client.Close();
            SetState(WinsockStates.Closed);
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing) Close();
            base.Dispose(disposing);
        }

        private void ReadLoop(TcpClient client, NetworkStream stream)
        {
            var buffer = new byte[Math.Max(BufferSize, 256)];
            var decoder = Encoding.UTF8.GetDecoder();
            var chars = new char[buffer.Length];
            var line = new StringBuilder();
            AsyncCallback callback = null;
            callback = ar =>
            {
                int read;
                try
                {
                    read = stream.EndRead(ar);
                }
                catch (Exception ex)
                {
                    Fail("Receive", client, ex);
                    return;
                }
                if (read == 0)
                {
                    RemoteClosed(client);
                    return;
                }
                int count = decoder.GetChars(buffer, 0, read, chars, 0);
                for (int i = 0; i < count; i++)
                {
                    if (chars[i] == '\n')
                    {
                        string text = line.ToString().TrimEnd('\r');
                        line.Clear();
                        lock (_sync)
                        {
                            if (_client != client) return;
                            _received.Enqueue(text);
                        }
                        int bytes = Encoding.UTF8.GetByteCount(text);
                        Raise(() => DataArrival?.Invoke(this, new WinsockDataArrivalEventArgs(bytes, RemoteHost, RemotePort)));
                    }
                    else
                    {
                        line.Append(chars[i]);
                    }
                }
                try
                {
                    stream.BeginRead(buffer, 0, buffer.Length, callback, null);
                }
                catch (Exception ex)
                {
                    Fail("Receive", client, ex);
                }
            };
            stream.BeginRead(buffer, 0, buffer.Length, callback, null);
        }

        private void RemoteClosed(TcpClient client)
        {
            lock (_sync)
            {
                if (_client != client) return;
                _client = null;
                _stream = null;
            }
            client.Close();
            SetState(WinsockStates.Closed);
            Raise(() => Disconnected?.Invoke(this, EventArgs.Empty));
        }

        private void Fail(string function, TcpClient client, Exception ex)
        {
            lock (_sync)
            {
                if (client == null || _client != client) return;
                _client = null;
                _stream = null;
            }
            client.Close();
            Raise(() => ErrorReceived?.Invoke(this, new WinsockErrorReceivedEventArgs(function, ex)));
            SetState(WinsockStates.Closed);
        }

        private void SetState(WinsockStates newState)
        {
            var old = _state;
            if (old == newState) return;
            _state = newState;
            Raise(() => StateChanged?.Invoke(this, new WinsockStateChangedEventArgs(old, newState)));
        }

        private void Raise(Action action)
        {
            var context = _context;
            if (context != null && SynchronizationContext.Current != context)
                context.Post(_ => action(), null);
            else
                action();
        }
    }
}
