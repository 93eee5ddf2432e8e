/*
 * Base for service health checkers that exposes a Status and an IsChecking flag. Their setters
 * raise StatusChanged or IsCheckingChange only when the value actually changes. Each event is
 * posted to SynchronizationContext when one is set, so handlers run asynchronously there;
 * otherwise it fires synchronously on the thread that set the value. Status starts as Undefined
 * until a subclass assigns it.
 */
using System;
using System.Threading;
using NLog;

namespace complement.sync.Heartbeat
{
    public abstract class ServiceChecker : IDisposable
    {
        #region properties
        
        /// <summary>
        /// Optional context for raising events. It is read once per raise, so replacing it affects
        /// only later changes.
        /// </summary>
        public SynchronizationContext SynchronizationContext { get; set; }

        ServiceStatus _status = ServiceStatus.Undefined;
        public ServiceStatus Status {
            get { return _status; }
            protected set {
                if (_status != value) {
                    _status = value;
                    OnStatusChange();
                }
            }}

        bool _isChecking = false;
        public bool IsChecking
        {
            get { return _isChecking; }
            protected set
            {
                if (_isChecking != value)
                {
                    _isChecking = value;
                    OnIsCheckingChange();
                }
            }
        }

        #endregion

        #region events

        public event EventHandler StatusChanged;
        public event EventHandler IsCheckingChange;

        protected virtual void OnStatusChange() {
            var eventSyncContext = SynchronizationContext;
            if (eventSyncContext != null)
                eventSyncContext.Post(_ => StatusChanged?.Invoke(this, EventArgs.Empty), null);
            else
                StatusChanged?.Invoke(this, EventArgs.Empty);
        }

        protected virtual void OnIsCheckingChange()
        {
            var eventSyncContext = SynchronizationContext;
            if (eventSyncContext != null)
                eventSyncContext.Post(_ => IsCheckingChange?.Invoke(this, EventArgs.Empty), null);
            else
                IsCheckingChange?.Invoke(this, EventArgs.Empty);
        }
        
        #endregion

        #region dispose

        /// <summary>
        /// Turns repeated Dispose calls into no-ops. Subclasses override Dispose(bool) to release
        /// their own resources and should call this base version.
        /// </summary>
        bool disposedValue = false; // To detect redundant calls

        protected virtual void Dispose(bool disposing)
        {
            if (!disposedValue)
            {
                if (disposing)
                {
                }
                disposedValue = true;
            }
        }

        public void Dispose()
        {
            Dispose(true);
        }
        #endregion
    }
}
