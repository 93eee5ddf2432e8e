/*
 * Subscribes to a ZeroMQ publisher with an empty filter so every message arrives. It then polls on
 * the base class's background thread in 250 ms slices, checking stopLoop between polls. The first
 * frame of each message is passed to SetBeacon. Exceptions inside the loop are swallowed, so it
 * keeps running until stopLoop is set.
 */
using System;
using System.Net.Sockets;
using MsgPack.Serialization;
using ZeroMQ;

namespace SyveRa
{
  public class ZeromqBeaconConnector : BeaconConnectorBase
  {
    private ZSocket socket;

    public override bool OpenBeaconConnection(string address, int port, string username, string password)
    {
      CloseBeaconConnection();
      try
      {
        socket = new ZSocket(ZSocketType.SUB);

        socket.Connect($"tcp://{address}:{port}");
        socket.SubscribeAll();

        StartLoop();
        return true;
      }
      catch (Exception)
      {
        return false;
      }
    }

    protected override void Listen()
    {
      while (!stopLoop)
      {
        try
        {
          var pollItems = ZPollItem.CreateReceiver();
          ZMessage message;
          ZError error;
          var pollResult = ZPollItems.PollIn(socket, pollItems, out message, out error, TimeSpan.FromMilliseconds(250));

          if (pollResult)
          {
            // Only frame 0 is used; any further frames of the message are ignored.
            SetBeacon(message[0].Read());
          }

          socket.SubscribeAll(); // wieso ist dies notwendig um den close call nicht zu beginträchtigen?
        }
        catch (Exception)
        {
        }
      }
      // Closing happens on the listener thread after the loop ends, so CloseBeaconConnection's
      // Join returns only after the socket is disposed.
      socket.Close();
      socket.Dispose();
      socket = null;

      stopLoop = false;
    }
  }
}
