// STUB: stands in for the commercial AppLife Update controller (Kjs.AppLife.Update.Controller),
// which no package registry serves. It carries only the members that e_grep's designers and code use.
// There is no update server: a check always completes with "no update available".
using System;
using System.ComponentModel;
using System.Drawing;
using System.Threading;
using System.Windows.Forms;

namespace Kjs.AppLife.Update.Controller
{
    public enum ApplyUpdateOptions { None = 0, AutoClose = 1, AutoRestart = 2 }

    public enum ControllerDisplayMode { Hidden = 0, Minimal = 1, Compact = 2, Full = 3 }

    /// <summary>Result of an update check: Result is true when an update is available.</summary>
    public class CheckForUpdateCompletedEventArgs : AsyncCompletedEventArgs
    {
        public CheckForUpdateCompletedEventArgs(bool result, Exception error, bool cancelled)
            : base(error, cancelled, null)
        {
            Result = result;
        }

        public bool Result { get; private set; }
    }

    public delegate void CheckForUpdateCompletedEventHandler(object sender, CheckForUpdateCompletedEventArgs e);

    /// <summary>Update controller component. Without an update server every check finds no update.</summary>
    public class UpdateController : Component
    {
        public UpdateController() { }

        public UpdateController(IContainer container)
        {
            if (container != null) container.Add(this);
        }

        /// <summary>
        /// In this stub, ApplicationId, UpdateLocation and the other settings below are only stored
        /// and no check reads them, whereas the AppLife controller uses them to find and verify
        /// updates.
        /// </summary>
        public Guid ApplicationId { get; set; }
        public bool BypassProxyOnLocal { get; set; }
        public string ClientAccessKey { get; set; }
        public bool DisableAppLifeServerChecks { get; set; }
        public string PublicKeyToken { get; set; }
        public string UpdateLocation { get; set; }
        public bool UseHostAssemblyVersion { get; set; }

        public event CheckForUpdateCompletedEventHandler CheckForUpdateCompleted;

        /// <summary>Starts a check; it completes on the caller's thread with no update found.</summary>
        public void CheckForUpdateAsync()
        {
            var args = new CheckForUpdateCompletedEventArgs(false, null, false);
            var context = SynchronizationContext.Current;
            if (context != null)
                context.Post(_ => OnCheckForUpdateCompleted(args), null);
            else
                OnCheckForUpdateCompleted(args);
        }

        protected virtual void OnCheckForUpdateCompleted(CheckForUpdateCompletedEventArgs e)
        {
            CheckForUpdateCompleted?.Invoke(this, e);
        }
    }

    /// <summary>Control that shows the state of its UpdateController's last check.</summary>
    public class UpdateDisplay : Control, ISupportInitialize
    {
        private UpdateController _controller;
        private string _status = "";

        public string ApplicationName { get; set; }
        public ApplyUpdateOptions ApplyUpdateOptions { get; set; }
        public Color BorderColor { get; set; } = SystemColors.ControlDark;
        public ControllerDisplayMode DisplayMode { get; set; }
        public string NoUpdateCustomText { get; set; }
        public Image NoUpdateImageLarge { get; set; }
        public Image NoUpdateImageSmall { get; set; }
        public string ReadyToApplyCustomText { get; set; }
        public Image ReadyToApplyImageLarge { get; set; }
        public Image ReadyToApplyImageSmall { get; set; }
        public string SummaryCustomHtml { get; set; }
        public string SummaryCustomText { get; set; }

        public UpdateController UpdateController
        {
            get { return _controller; }
            set
            {
                if (_controller != null) _controller.CheckForUpdateCompleted -= ControllerCheckCompleted;
                _controller = value;
                if (_controller != null) _controller.CheckForUpdateCompleted += ControllerCheckCompleted;
            }
        }

        private void ControllerCheckCompleted(object sender, CheckForUpdateCompletedEventArgs e)
        {
            if (e.Cancelled || e.Error != null) _status = e.Error != null ? e.Error.Message : "";
            else if (e.Result) _status = ReadyToApplyCustomText ?? "An update is available.";
            else _status = NoUpdateCustomText ?? "No updates are available.";
            Invalidate();
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            using (var pen = new Pen(BorderColor))
                e.Graphics.DrawRectangle(pen, 0, 0, Width - 1, Height - 1);
            TextRenderer.DrawText(e.Graphics, _status, Font, ClientRectangle, ForeColor,
                TextFormatFlags.VerticalCenter | TextFormatFlags.Left);
        }

        public void BeginInit() { }

        public void EndInit() { }
    }
}
