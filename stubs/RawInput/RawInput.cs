// Stands in for the raw keyboard input library (class ObneDor.Utility.RawInput) that 014's LowLevelKeyboard listens to:
// every key pressed or released in the application, with the name of the keyboard device it came from. Windows'
// raw input (one event per physical device) is not to be had here, so the keys are taken from the application's
// own Windows Forms message loop (WM_KEYDOWN/WM_KEYUP through a message filter) and all of them carry one device
// name, Keyboard: a scanner that types like a keyboard is seen as that device.
using System;
using System.Windows.Forms;

namespace ObneDor.Utility
{
    public delegate void DeviceEventHandler(object sender, RawInputEventArg e);

    /// <summary>Listens to the keys of the application while the window given (or any, see the constructor) is active.</summary>
    public class RawInput : IMessageFilter, IDisposable
    {
        private const int WM_KEYDOWN = 0x100, WM_KEYUP = 0x101, WM_SYSKEYDOWN = 0x104, WM_SYSKEYUP = 0x105;
        public const string DefaultDeviceName = "Keyboard";

        private readonly IntPtr parentHandle;
        private readonly bool captureOnlyIfTopMostWindow;
        private bool disposed;

        public event DeviceEventHandler KeyPressed;

        /// <param name="parentHandle">The window the keys are read for.</param>
        /// <param name="captureOnlyIfTopMostWindow">True: only while that window's form is the active one.</param>
        public RawInput(IntPtr parentHandle, bool captureOnlyIfTopMostWindow)
        {
            this.parentHandle = parentHandle;
            this.captureOnlyIfTopMostWindow = captureOnlyIfTopMostWindow;
            Application.AddMessageFilter(this);
        }

        /// <summary>The number of keyboards seen: this stand-in tells no devices apart.</summary>
        public int NumberOfKeyboards => 1;

        public bool PreFilterMessage(ref Message m)
        {
            if (m.Msg != WM_KEYDOWN && m.Msg != WM_KEYUP && m.Msg != WM_SYSKEYDOWN && m.Msg != WM_SYSKEYUP) return false;
            if (captureOnlyIfTopMostWindow && !JeAktivne()) return false;
            int vkey = (int)((long)m.WParam & 0xFFFF);
            bool dole = m.Msg == WM_KEYDOWN || m.Msg == WM_SYSKEYDOWN;
            var udalost = new KeyPressEvent
            {
                DeviceName = DefaultDeviceName,
                DeviceType = "KEYBOARD",
                DeviceHandle = IntPtr.Zero,
                Message = dole ? (uint)WM_KEYDOWN : (uint)WM_KEYUP,
                KeyPressState = dole ? "MAKE" : "BREAK",
                VKey = vkey,
                VKeyName = ((Keys)vkey).ToString().ToUpperInvariant(),
                Key = ZnakKlavesu((Keys)vkey),
            };
            KeyPressed?.Invoke(this, new RawInputEventArg(udalost));
            return false;
        }

        private bool JeAktivne()
        {
            var aktivne = Form.ActiveForm;
            if (aktivne == null) return false;
            if (parentHandle == IntPtr.Zero || aktivne.Handle == parentHandle) return true;
            var ctrl = Control.FromHandle(parentHandle);
            return ctrl != null && ctrl.FindForm() == aktivne;
        }

        /// <summary>The character a key types (digits of both rows, letters); other keys give their name.</summary>
        private static string ZnakKlavesu(Keys k)
        {
            if (k >= Keys.D0 && k <= Keys.D9) return ((char)('0' + (k - Keys.D0))).ToString();
            if (k >= Keys.NumPad0 && k <= Keys.NumPad9) return ((char)('0' + (k - Keys.NumPad0))).ToString();
            if (k >= Keys.A && k <= Keys.Z) return ((char)('A' + (k - Keys.A))).ToString();
            switch (k)
            {
                case Keys.Space: return " ";
                case Keys.OemPeriod: case Keys.Decimal: return ".";
                case Keys.OemMinus: case Keys.Subtract: return "-";
                case Keys.Oemplus: case Keys.Add: return "+";
                case Keys.Divide: return "/";
                case Keys.Multiply: return "*";
                case Keys.Oemcomma: return ",";
                default: return k.ToString().ToUpperInvariant();
            }
        }

        public void Dispose()
        {
            if (disposed) return;
            disposed = true;
            Application.RemoveMessageFilter(this);
        }
    }

    public class RawInputEventArg : EventArgs
    {
        public RawInputEventArg(KeyPressEvent arg) { KeyPressEvent = arg; }
        public KeyPressEvent KeyPressEvent { get; }
    }

    /// <summary>One key going down (Message 256) or up (257).</summary>
    public class KeyPressEvent
    {
        public string DeviceName { get; set; }
        public string DeviceType { get; set; }
        public IntPtr DeviceHandle { get; set; }
        public uint Message { get; set; }
        public string KeyPressState { get; set; }
        public int VKey { get; set; }
        public string VKeyName { get; set; }
        public string Key { get; set; }
        public override string ToString() => $"Device: {DeviceName} Key: {VKeyName} ({VKey}) {KeyPressState}";
    }
}
