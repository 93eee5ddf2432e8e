/*
 * Pauses a control's painting during bulk changes and repaints it afterwards. On Windows under
 * .NET the WM_SETREDRAW message turns the window's redraw flag off and then on again; otherwise
 * layout is suspended instead. Each SuspendDrawing is meant to be matched by a ResumeDrawing on
 * the same control, and FormExtensions only forwards these calls for forms.
 */
using System;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace e_grep.ui.extensions
{
    /// <summary>
    /// Stops a control from repainting while many of its children change, and repaints it once
    /// afterwards. On Windows this sends WM_SETREDRAW; elsewhere (mono) it falls back to
    /// SuspendLayout/ResumeLayout.
    /// </summary>
    public static class ControlHelper
    {
        private const int WM_SETREDRAW = 0x000B;

        [DllImport("user32.dll")]
        private static extern IntPtr SendMessage(IntPtr hWnd, int msg, IntPtr wParam, IntPtr lParam);

        /// <summary>
        /// Checked on every call; true only on Windows NT when no Mono runtime type is loaded.
        /// </summary>
        private static bool UseRedrawMessage =>
            Environment.OSVersion.Platform == PlatformID.Win32NT && Type.GetType("Mono.Runtime") == null;

        public static void SuspendDrawing(Control control)
        {
            // The handle check avoids creating a window just to send the message; a control
            // without one takes the layout route.
            if (UseRedrawMessage && control.IsHandleCreated)
                SendMessage(control.Handle, WM_SETREDRAW, IntPtr.Zero, IntPtr.Zero);
            else
                control.SuspendLayout();
        }

        public static void ResumeDrawing(Control control, bool redraw)
        {
            if (UseRedrawMessage && control.IsHandleCreated)
            {
                // wParam 1 turns redraw back on, but Windows does not repaint by itself, so
                // Refresh forces a repaint when asked.
                SendMessage(control.Handle, WM_SETREDRAW, new IntPtr(1), IntPtr.Zero);
                if (redraw) control.Refresh();
            }
            else
            {
                control.ResumeLayout(redraw);
                if (redraw) control.Invalidate(true);
            }
        }
    }

    public static class FormExtensions
    {
        public static void SuspendDrawing(this Form form)
        {
            ControlHelper.SuspendDrawing(form);
        }

        public static void ResumeDrawing(this Form form, bool redraw)
        {
            ControlHelper.ResumeDrawing(form, redraw);
        }
    }
}
