// Stand-in for CoreScanner.CCoreScannerClass, the Zebra scanner SDK's COM class: a session with the scanner service
// (Open/Close), commands sent as XML to a scanner by its ID (ExecCommand) and the BarcodeEvent a scanned label raises.
// Opening and closing the session succeed, registering for events (opcode 1001) succeeds; a command addressed to a
// scanner that is not attached (AttachedScales) gets the status "no such scanner" with no output. No barcode event is
// ever raised.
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
        /// <summary>Opcode that reads a scanner scale's weight.</summary>
        public const int OpcodeReadWeight = 7000;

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
            // Every other command names a scanner (<scannerID>): one attached (AttachedScales) answers it.
            var id = Regex.Match(inXml ?? "", "<scannerID>(\\d+)</scannerID>");
            if (!id.Success) { status = Regex.IsMatch(inXml ?? "", "<scannerID>") ? StatusNoScanner : StatusSuccess; return; }
            if (!AttachedScales.TryGet(int.Parse(id.Groups[1].Value), out decimal kg)) { status = StatusNoScanner; return; }
            status = StatusSuccess;
            if (opcode == OpcodeReadWeight)
                outXml = "<outArgs><scannerID>" + id.Groups[1].Value + "</scannerID><arg-xml><weight>" + kg.ToString("0.000", System.Globalization.CultureInfo.InvariantCulture) + "</weight></arg-xml></outArgs>";
        }

        /// <summary>Raised for a scanned label; nothing raises it here, as no scanner is attached.</summary>
        protected void OnBarcode(short eventType, string scanData) => BarcodeEvent?.Invoke(eventType, ref scanData);
    }
}
