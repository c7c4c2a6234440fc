// Stands in for the COM class DynamicCapture of the signature-capture library (FlSigCaptLib),
// which is not to be had here: a capture shows Who/Why on the pad stand-in (SignaturePad.Pad),
// takes the signer's next input and puts the captured signature into the signature control.
using System;
using System.Collections.Generic;
using System.Drawing;
using SignaturePad;

namespace FlSigCaptLib
{
    public class DynamicCapture : IDynamicCapture3
    {
        private readonly Dictionary<string, object> properties = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);

        public DynamicCaptureResult Capture(FLSIGCTLLib.ISigCtl2 SigCtl, object Who, object Why, object What, object Key)
        {
            if (SigCtl == null)
                return DynamicCaptureResult.DynCaptError;
            if (!Pad.Connected || Pad.HeldBy != null)
                return DynamicCaptureResult.DynCaptPadError;
            Pad.Prompt = (Who as string) + Environment.NewLine + (Why as string);
            Point[][] strokes;
            if (!Pad.TakeInput(out strokes))
                return DynamicCaptureResult.DynCaptError;
            if (strokes == null)
                return DynamicCaptureResult.DynCaptCancel;
            SigCtl.Signature = new FLSIGCTLLib.SigObj(strokes, Pad.Area, Who as string, Why as string, What as string, DateTime.Now);
            return DynamicCaptureResult.DynCaptOK;
        }

        public bool SetProperty(string Name, object Value)
        {
            properties[Name] = Value;
            return true;
        }

        public object GetProperty(string Name)
        {
            object value;
            return properties.TryGetValue(Name, out value) ? value : null;
        }

        public DynamicCaptureResult BeginCapture(object SigCtl, object Who, object Why, object What)
        {
            throw new NotSupportedException("Only the blocking Capture is stood in for.");
        }

        public void FireClick(CaptWndButton Btn)
        {
            throw new NotSupportedException("Only the blocking Capture is stood in for.");
        }
    }
}
