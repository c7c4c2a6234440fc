// Stands in for DevExpress XtraMessageBox's Showing event and its arguments (XtraMessageShowingArgs):
// a handler may relabel the box's buttons, found by their DialogResult, before the box is shown.
using System;
using System.Collections.Generic;
using System.Windows.Forms;

namespace DevExpress.XtraEditors
{
    public partial class XtraMessageBoxArgs
    {
        /// <summary>Raised before the box is shown; the handler may change the buttons' texts.</summary>
        public event EventHandler<XtraMessageShowingArgs> Showing;

        /// <summary>Raises Showing for the given buttons (one per DialogResult in Buttons).</summary>
        public XtraMessageShowingArgs RaiseShowing()
        {
            var e = new XtraMessageShowingArgs(this);
            Showing?.Invoke(this, e);
            return e;
        }
    }

    /// <summary>What a Showing handler sees: the box's arguments and its buttons by DialogResult.</summary>
    public class XtraMessageShowingArgs : EventArgs
    {
        public XtraMessageShowingArgs(XtraMessageBoxArgs args)
        {
            MessageBoxArgs = args;
            Buttons = new Dictionary<DialogResult, Button>();
            if (args?.Buttons != null)
                foreach (var r in args.Buttons)
                    if (!Buttons.ContainsKey(r)) Buttons[r] = new Button { Text = r.ToString(), DialogResult = r };
        }
        public XtraMessageBoxArgs MessageBoxArgs { get; }
        public Dictionary<DialogResult, Button> Buttons { get; }
    }
}
