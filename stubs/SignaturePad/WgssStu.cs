// Stands in for the wgssSTU COM library of the Wacom STU SDK (device list and tablet connection),
// working on the pad stand-in (Pad): the members PodpisovanieWacom calls.
using System;
using SignaturePad;

namespace wgssSTU
{
    public interface IErrorCode
    {
        int value { get; }
    }

    public interface IInformation
    {
        string modelName { get; }
    }

    public sealed class UsbDevice
    {
        internal UsbDevice() { }
    }

    /// <summary>Pads plugged in when the list is made.</summary>
    public class UsbDevices
    {
        private readonly UsbDevice[] devices;

        public UsbDevices()
        {
            devices = Pad.Connected ? new[] { new UsbDevice() } : new UsbDevice[0];
        }

        public int Count { get { return devices.Length; } }

        public UsbDevice this[int index] { get { return devices[index]; } }
    }

    public class Tablet
    {
        private sealed class ErrorCode : IErrorCode
        {
            public int value { get; set; }
        }

        private sealed class Information : IInformation
        {
            public string modelName { get; set; }
        }

        private const int ERROR_NONE = 0;
        private const int ERROR_NOT_CONNECTED = 1;
        private const int ERROR_IN_USE = 2;

        private bool connected;

        /// <summary>An exclusive connection keeps others (and captures) off the pad until disconnect.</summary>
        public IErrorCode usbConnect(UsbDevice usbDevice, bool exclusiveLock)
        {
            if (usbDevice == null || !Pad.Connected)
                return new ErrorCode { value = ERROR_NOT_CONNECTED };
            if (Pad.HeldBy != null && Pad.HeldBy != this)
                return new ErrorCode { value = ERROR_IN_USE };
            if (exclusiveLock)
                Pad.HeldBy = this;
            connected = true;
            return new ErrorCode { value = ERROR_NONE };
        }

        public void disconnect()
        {
            if (Pad.HeldBy == this)
                Pad.HeldBy = null;
            connected = false;
        }

        public IInformation getInformation()
        {
            CheckConnected();
            return new Information { modelName = Pad.ModelName };
        }

        public string getUid2()
        {
            CheckConnected();
            return Pad.SerialNumber;
        }

        public uint getUid()
        {
            CheckConnected();
            return uint.Parse(Pad.SerialNumber);
        }

        public void setBacklightBrightness(ushort brightness)
        {
            CheckConnected();
            Pad.Backlight = brightness;
        }

        private void CheckConnected()
        {
            if (!connected || !Pad.Connected)
                throw new InvalidOperationException("The tablet is not connected.");
        }
    }
}
