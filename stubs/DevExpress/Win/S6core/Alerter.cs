// Stands in for more of DevExpress.XtraBars.Alerter (alert buttons, the alert form list and their events) of the
// DevExpress WinForms suite: buttons are kept, a button click is raised through RaiseButtonClick; no window pops up.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace DevExpress.XtraBars.Alerter
{
    public enum AlertFormShowingEffect { FadeIn, SlideHorizontal, SlideVertical, MoveHorizontal, MoveVertical }
    public enum AlertButtonStyle { Button, CheckButton }

    public partial class AlertButton
    {
        public AlertButton() { }
        public AlertButton(Image image) { Image = image; }
        public string Name { get; set; }
        public string Hint { get; set; }
        public Image Image { get; set; }
        public bool Visible { get; set; } = true;
        public bool Enabled { get; set; } = true;
        public bool Down { get; set; }
        public AlertButtonStyle Style { get; set; }
    }

    /// <summary>The window of one alert.</summary>
    public partial class AlertForm : Form
    {
        public AlertInfo Info { get; set; }
        public AlertControl AlertControl { get; set; }
        public double OpacityLevel { get => Opacity; set => Opacity = value; }
    }

    public partial class AlertButtonClickEventArgs : EventArgs
    {
        public AlertButtonClickEventArgs(AlertButton button, AlertInfo info, AlertForm form) { Button = button; Info = info; AlertForm = form; }
        public AlertButton Button { get; }
        public string ButtonName => Button?.Name;
        public AlertInfo Info { get; }
        public AlertForm AlertForm { get; }
    }
    public delegate void AlertButtonClickEventHandler(object sender, AlertButtonClickEventArgs e);

    public partial class AlertFormEventArgs : EventArgs
    {
        public AlertFormEventArgs(AlertForm form) { AlertForm = form; }
        public AlertForm AlertForm { get; }
    }
    public delegate void AlertFormEventHandler(object sender, AlertFormEventArgs e);

    public partial class AlertControl
    {
        public bool ShowToolTips { get; set; } = true;
        public int FormMaxCount { get; set; }
        public bool AllowHotTrack { get; set; } = true;
        public bool AutoHeight { get; set; }
        /// <summary>Open alert windows (none are opened by the stand-in).</summary>
        public List<AlertForm> AlertFormList { get; } = new List<AlertForm>();
        public event AlertButtonClickEventHandler ButtonClick;
        public event AlertFormEventHandler BeforeFormShow;
        public event AlertFormEventHandler FormLoad;
        /// <summary>
        /// In this stub the arguments' AlertForm is always null, since no alert window is ever
        /// opened; in DevExpress a button is clicked on a shown alert form, which the arguments
        /// carry.
        /// </summary>
        public void RaiseButtonClick(AlertButton button, AlertInfo info) => ButtonClick?.Invoke(this, new AlertButtonClickEventArgs(button, info, null));
    }
}
