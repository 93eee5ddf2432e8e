/*
 * States an IntervalChecker reports, from started through Ok, Warn and Error to Disabled.
 */
using System;

namespace complement.sync.Heartbeat
{
    [Flags]
    public enum ServiceStatus
    {
        Undefined = 0,
        CheckStarted = 1,
        Ok = 2,
        Warn = 3,
        Error = 4,
        Disabled = 5,
    }
}
