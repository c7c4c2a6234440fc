// Stand-in for CoreScanner.CCoreScannerClass, the Zebra scanner SDK's COM class: a session with the scanner service
// (Open/Close), commands sent as XML to a scanner by its ID (ExecCommand) and the BarcodeEvent a scanned label raises.
// No scanner or scale is attached here: opening and closing the session succeed, registering for events (opcode 1001)
// succeeds, and a command addressed to a scanner gets the status "no such scanner" with no output, so a weight read
// gives nothing and no barcode event is ever raised.
using System;
using System.Text.RegularExpressions;

namespace CoreScanner
{
    public delegate void _ICoreScannerEvents_BarcodeEventEventHandler(short eventType, ref string pscanData);

    public class CCoreScannerClass
    {
        /// <summary>Status of a call that succeeded.</summary>
        public const int StatusSuccess = 0;
        /// <summary>Status of a command addressed to a scanner that is not attached.</summary>
        public const int StatusNoScanner = 10;
        /// <summary>Opcode that registers the session for events.</summary>
        public const int OpcodeRegisterForEvents = 1001;

        bool otvorene;

        public event _ICoreScannerEvents_BarcodeEventEventHandler BarcodeEvent;

        public void Open(int appHandle, short[] sfScannerTypesArray, short lpScannerTypes, out int status)
        {
            otvorene = true;
            status = StatusSuccess;
        }

        public void Close(int appHandle, out int status)
        {
            otvorene = false;
            status = StatusSuccess;
        }

        public void ExecCommand(int opcode, ref string inXml, out string outXml, out int status)
        {
            outXml = string.Empty;
            if (!otvorene) { status = StatusNoScanner; return; }
            if (opcode == OpcodeRegisterForEvents) { status = StatusSuccess; return; }
            // Every other command names a scanner (<scannerID>); none is attached.
            status = Regex.IsMatch(inXml ?? "", "<scannerID>") ? StatusNoScanner : StatusSuccess;
        }

        /// <summary>Raised for a scanned label; nothing raises it here, as no scanner is attached.</summary>
        protected void OnBarcode(short eventType, string scanData) => BarcodeEvent?.Invoke(eventType, ref scanData);
    }
}
