/*
 * Keeps the latest beacon text and its kind, shared between a listener thread and callers that
 * read game time and period. A subclass opens its connection and calls StartLoop. Its Listen loop
 * then hands each raw message to SetBeacon, which decodes and stores it under beaconLock.
 * SetBeacon raises BeaconChanged only when the text or type actually changes, posting the event to
 * the SynchronizationContext captured in StartLoop if there is one. CloseBeaconConnection sets
 * stopLoop and joins the thread, so it relies on Listen checking that flag.
 */
using System;
using System.IO;
using System.Text;
using System.Text.RegularExpressions;
using System.Threading;
using MsgPack.Serialization;

namespace SyveRa
{
  public enum BeaconType
  {
    Invalid,
    DataBoard,
    TSR,
    /// <summary>
    /// These aliases share the numeric values of DataBoard and TSR, so comparisons treat them as
    /// identical.
    /// </summary>
    FFX = DataBoard,
    DKH = TSR
  }

  public abstract class BeaconConnectorBase
  {
    protected bool stopLoop = false;
    private object beaconLock = new object();
    private object threadLock = new object();

    private string _currentBeacon;
    private BeaconType _currentBeaconType;
    private Thread loopThread;
    private SynchronizationContext eventContext;

    public BeaconType BeaconType { get => _currentBeaconType; }
    public string CurrentBeacon { get => _currentBeacon; }

    /// <summary>
    /// Group 2 is the text before the last colon of the first token, group 3 the text after it, and
    /// group 4 the rest after spaces; "12:34 2" gives "12", "34" and "2".
    /// </summary>
    private static Regex tsrRegex = new Regex(@"(([^ ]*):([^ ]*))\s*(.*)");

    public event EventHandler BeaconChanged;

    /// <summary>
    /// Run a event if existent
    /// </summary>
    protected void OnBeaconChanged()
    {
      // With no captured context, handlers run synchronously on the listener thread while
      // beaconLock is held; reading the getters from a handler still works, because the lock is
      // re-entrant.
      if (eventContext == null)
        BeaconChanged?.Invoke(this, EventArgs.Empty);
      else
      {
        // The handler and sender are captured now, so the posted call uses the subscribers present
        // at posting time.
        var handler = this.BeaconChanged;
        var sender = this;
        if (handler != null)
          eventContext.Post(_ => handler.Invoke(sender, EventArgs.Empty), null);
      }
    }

    public string CurrentGameTimeRelativeMMSS
    {
      get
      {
        lock (beaconLock)
        {
          try
          {
            if (_currentBeaconType == BeaconType.DataBoard)
            {
              // Characters 10 to 13 of the text; a shorter text throws, and the catch yields
              // "0000".
              return _currentBeacon.Substring(10, 4);
            }

            if (_currentBeaconType == BeaconType.TSR)
            {
              Match match = tsrRegex.Match(_currentBeacon);
              if (!match.Success)
                return "0";

              int mins = 0;
              // A failed parse leaves 0, so "ab:05 1" gives "0005".
              int.TryParse(match.Groups[2].Value, out mins);
              int secs = 0;
              int.TryParse(match.Groups[3].Value, out secs);
              int tens = 0;
              int.TryParse(match.Groups[4].Value, out tens);

              // Pads to two digits each: "5:7 1" becomes "0507".
              return $"{mins:00}{secs:00}";
            }

            return "0000";
          }
          catch (Exception)
          {
            return "0000";
          }
        }
      }
    }

    public string CurrentPeriod {
      get
      {
        lock (beaconLock)
        {
          try
          {
            if (_currentBeaconType == BeaconType.DataBoard)
            {
              // Characters 16 to 19; a shorter text throws and falls to the catch, which returns
              // "0" rather than "ERRO".
              return _currentBeacon.Substring(16, 4);
            }

            if (_currentBeaconType == BeaconType.TSR)
            {
              Match match = tsrRegex.Match(_currentBeacon);
              if (!match.Success)
                return "ERRO";

              // Everything after the time token, possibly empty.
              return match.Groups[4].Value;
            }

            return "ERRO";
          }
          catch (Exception)
          {
            return "0";
          }
        }
      }
    }

    /// <summary>
    /// Open connection to plugin server
    /// </summary>
    /// <param name="address"></param>
    /// <param name="port"></param>
    /// <returns></returns>
    public abstract bool OpenBeaconConnection(string address, int port, string username, string password);
    /// <summary>
    /// Core method to listen for incomming beacon messages
    /// </summary>
    protected abstract void Listen();

    /// <summary>
    /// Close connection to plugin server
    /// </summary>
    public void CloseBeaconConnection()
    {
      // Shares threadLock with StartLoop so starting and stopping cannot interleave.
      lock (threadLock)
      {
        if (loopThread == null)
          return;

        stopLoop = true;
        // Blocks until Listen returns; both subclasses close their socket before returning, so the
        // socket is gone once this finishes.
        loopThread.Join();
        loopThread = null;
        stopLoop = false;
      }
    }

    protected void SetBeacon(byte[] beaconMsg)
    {
      lock (beaconLock)
      {
        string beacon = "";
        BeaconType type = BeaconType.Invalid;

        // A message of exactly 100 bytes still goes to the MessagePack path.
        if (beaconMsg.Length > 100) // assumption: data board beacon messages are longer than 100 chars
        {
          beacon = Encoding.UTF8.GetString(beaconMsg);
          type = BeaconType.DataBoard;
        }
        else
        {
          try
          {
            using (var msgPackBeacon = new MemoryStream(beaconMsg))
            {
              MessagePackSerializer<string> msgSerializer = MessagePackSerializer.Get<string>();
              beacon = msgSerializer.Unpack(msgPackBeacon);
              type = BeaconType.TSR;
            }
          }
          catch (MsgPack.UnpackException)
          {
            // The type stays Invalid, so the getters return their fallback values for this text.
            beacon = "ERROR";
          }
        }

        // Repeated identical messages raise no event.
        if (_currentBeacon != beacon || type != _currentBeaconType)
        {
          _currentBeacon = beacon;
          _currentBeaconType = type;
          OnBeaconChanged();
        }
      }
    }

    protected void StartLoop()
    {
      lock (threadLock)
      {
        // Captured on the calling thread, for example a UI thread, so handlers later run there; it
        // is null on threads without a context.
        eventContext = SynchronizationContext.Current;
        loopThread = new Thread(Listen);
        loopThread.Start();
      }
    }
  }
}
