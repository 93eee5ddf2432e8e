/*
 * Runs a dedicated thread that owns network traffic for the subclass's listen socket. The thread
 * polls that socket and an in-process PAIR control socket. Incoming network messages go to
 * ProcessMessage, and messages queued on the control socket go to InternalSendMessage, so the
 * network socket is written from the loop thread. Other threads call SendMessage, which writes to
 * a second PAIR socket connected to the same inproc address. Each instance gets its own inproc
 * address from a process-wide counter. EndLoop signals stopEvent and joins the thread.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Linq;
using System.Threading;
using NLog;
using ZeroMQ;

namespace complement.sync
{
    internal abstract class SocketLoopBase
    {
        static Logger logger = LogManager.GetLogger("sync.net.socketloopbase");
        /// <summary>
        /// Starts at 1 because an instance's inprocCount of 0 means no number has been taken yet.
        /// </summary>
        static int globalInprocCount = 1;
        static object globalInprocCountLock = new object();
        object threadLock = new object();
        Thread loopThread = null;
        ManualResetEvent stopEvent = new ManualResetEvent(false);
        int inprocCount = 0;
        ZSocket sendSocket = null;

        protected abstract ZSocket listenSocket { get; }

        protected abstract void ProcessMessage(ZMessage msg);

        protected abstract void InternalSendMessage(ZMessage msg);

        /// <summary>
        /// Created on first use and connected to this instance's inproc address, where the loop
        /// thread's control socket is bound.
        /// </summary>
        ZSocket SendSocket
        {
            get
            {
                if (sendSocket == null)
                {
                    sendSocket = new ZSocket(ZSocketType.PAIR);
                    sendSocket.Connect(InprocSocketName);
                }

                return sendSocket;
            }
        }

        protected void SendMessage(ZMessage message)
        {
            SendSocket.SendMessage(message);
        }

        /// <summary>
        /// Double-checked so each instance takes exactly one number from the shared counter. For
        /// example, the first two instances get 1 and 2, and each keeps its number.
        /// </summary>
        int InprocCount
        {
            get
            {
                if (inprocCount == 0)
                {
                    lock (globalInprocCountLock)
                    {
                        if (inprocCount == 0)
                        {
                            inprocCount = globalInprocCount;
                            globalInprocCount++;
                        }
                    }
                }
                return inprocCount;
            }
        }

        string InprocSocketName
        {
            get { return String.Format("inproc://syncbase/#{0}", InprocCount); }
        }

        protected void StartLoop()
        {
            logger.Debug("Starting socket loop (Thread: {0})", Thread.CurrentThread.ManagedThreadId);
            lock (threadLock)
            {
                // Only one loop per instance; EndLoop must run before StartLoop is called again.
                Debug.Assert(loopThread == null);
                stopEvent.Reset();
                loopThread = new Thread(MessageLoop);
                loopThread.Start();
            }
        }

        protected void EndLoop()
        {
            lock (threadLock)
            {
                if (loopThread != null)
                {
                    stopEvent.Set();
                    // The loop checks stopEvent only between polls, so this join can wait up to
                    // the one-second poll timeout.
                    loopThread.Join();
                    loopThread = null;
                }
            }
        }

        void MessageLoop()
        {
            logger.Debug("Loop started (Thread: {0})", Thread.CurrentThread.ManagedThreadId);
            var controlReceiver = ZPollItem.CreateReceiver();

            ZSocket controlReceiverSock = new ZSocket(ZSocketType.PAIR);
            controlReceiverSock.Bind(InprocSocketName);

            // The order matters: messages[0] comes from the network socket and messages[1] from
            // the control socket.
            var sockets = new List<ZSocket> { listenSocket, controlReceiverSock };

            while (!stopEvent.WaitOne(0))
            {
                ZPollItem receiver = ZPollItem.CreateReceiver();
                ZPollItem receiver2 = ZPollItem.CreateReceiver();
                ZPollItem[] items = { receiver, receiver2 };

                ZMessage[] messages;
                ZError error;

                // The one-second timeout bounds how long the loop takes to notice stopEvent.
                if (ZPollItems.PollIn(sockets, items, out messages, out error, TimeSpan.FromMilliseconds(1000)))
                {
                    if (messages[0] != null)
                    {
                        ProcessMessage(messages[0]);
                    }
                    if (messages[1] != null)
                    {
                        InternalSendMessage(messages[1]);
                    }
                }
            }
            // Only the control socket is disposed here; the listen socket belongs to the subclass.
            controlReceiverSock.Dispose();
            stopEvent.Reset();
        }
    }
}
