/*
 * Connects to a beacon source over a plain TCP socket and sends a single "username|password"
 * message once. It then runs the base class's background loop, which passes each received chunk to
 * SetBeacon. Receives time out every 200 ms so the loop can notice stopLoop being set. The loop
 * ends when the remote side closes or any non-timeout socket error occurs, and then it closes the
 * socket itself.
 */
using System;
using System.IO;
using System.Net.Sockets;
using System.Text;

namespace SyveRa
{
  public class BeaconConnector : BeaconConnectorBase
  {
    private Socket socket;

    public override bool OpenBeaconConnection(string address, int port, string username, string password)
    {
      // Joins any previous listener thread before the socket field is replaced, so two loops never
      // share one socket.
      CloseBeaconConnection();
      try
      {
        socket = new Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp);
        socket.Connect(address, port);
        socket.Send(Encoding.UTF8.GetBytes($"{username}|{password}"));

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
      socket.Blocking = true;
      // Without this timeout, Receive would block until data arrived, and CloseBeaconConnection's
      // Join could hang forever on a silent peer.
      socket.ReceiveTimeout = 200;

      byte[] bytes = new byte[4096];
      while (!stopLoop)
      {
        try
        {
          int receiveBytes = socket.Receive(bytes);
          // Zero bytes means the peer closed the connection in an orderly way.
          if (receiveBytes == 0)
          {
            stopLoop = true;
            break;
          }

          // Each Receive result is treated as one whole beacon message; only the filled part of
          // the reused buffer is copied.
          byte[] beaconMsg = new byte[receiveBytes];
          Array.Copy(bytes, 0, beaconMsg, 0, receiveBytes);

          SetBeacon(beaconMsg);
        }
        catch (SocketException ex)
        {
          if (ex.SocketErrorCode == SocketError.TimedOut)
          {
          }
          else
          {
            stopLoop = true;
          }
        }
      }
      socket.Close();
      socket = null;
      // Resets the flag so a later StartLoop's loop does not exit at once.
      stopLoop = false;
    }
  }
}
