using System;
using System.Windows.Forms;

namespace ShipBridge.ExtensibilityCSharp
{
    /// <summary>
    /// Shows the wait cursor until disposed: <c>using (new WaitCursor(this)) { ... }</c>. With a
    /// control, that control keeps the wait cursor too; the old state comes back on Dispose.
    /// </summary>
    public class WaitCursor : IDisposable
    {
        private readonly Cursor _oldCursor;
        private readonly Control? _control;
        private readonly bool _oldUseWaitCursor;

        public WaitCursor()
        {
            _oldCursor = Cursor.Current;
            Cursor.Current = Cursors.WaitCursor;
        }

        public WaitCursor(Control control) : this()
        {
            _control = control;
            if (_control != null)
            {
                _oldUseWaitCursor = _control.UseWaitCursor;
                _control.UseWaitCursor = true;
            }
        }

        public void Dispose()
        {
            if (_control != null && !_control.IsDisposed)
                _control.UseWaitCursor = _oldUseWaitCursor;
            Cursor.Current = _oldCursor;
        }
    }

    /// <summary>
    /// Disables a control until disposed, then gives it back its old Enabled state.
    /// </summary>
    public class Disabler : IDisposable
    {
        private readonly Control _control;
        private readonly bool _oldEnabled;

        public Disabler(Control control)
        {
            _control = control;
            _oldEnabled = control.Enabled;
            control.Enabled = false;
        }

        public void Dispose()
        {
            if (!_control.IsDisposed)
                _control.Enabled = _oldEnabled;
        }
    }
}

namespace ShipBridge.ExtensibilityCSharp.Extensions
{
    public static class ControlExtensions
    {
        /// <summary>
        /// Sets the protected Control.DoubleBuffered, e.g. to stop a grid flickering.
        /// </summary>
        public static void DoubleBuffered(this Control control, bool value)
        {
            typeof(Control).GetProperty("DoubleBuffered", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic)
                .SetValue(control, value, null);
        }
    }
}
