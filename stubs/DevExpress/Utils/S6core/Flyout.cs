// Stands in for DevExpress.Utils.FlyoutPanel / FlyoutPanelControl, WorkspaceManager, the transition animations
// (DevExpress.Utils.Animation) and the behaviour manager (DevExpress.Utils.Behaviors, DragDrop) of the DevExpress
// WinForms suite. A flyout panel is a Windows Forms panel that ShowBeakForm/ShowPopup pops up under its owner control
// in a ToolStripDropDown; transitions change the control at once (no animation is drawn).
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace DevExpress.Utils
{
    public partial class FlyoutPanelBeakOptions
    {
        public Color BackColor { get; set; }
        public Color BorderColor { get; set; }
    }

    public partial class FlyoutPanelOptions
    {
        public PopupToolWindowAnchor AnchorType { get; set; }
        public bool CloseOnOuterClick { get; set; } = true;
        public Point Location { get; set; }
        public int HorzIndent { get; set; }
        public int VertIndent { get; set; }
    }

    public enum PopupToolWindowAnchor { Bottom, Top, Left, Right, Center, TopLeft, TopRight, Manual }
    public enum BeakPanelBehavior { Default }

    /// <summary>A panel shown as a popup under its owner control.</summary>
    public partial class FlyoutPanel : XtraEditors.PanelControl, ISupportInitialize
    {
        ToolStripDropDown drop;
        public Control OwnerControl { get; set; }
        public FlyoutPanelBeakOptions OptionsBeakPanel { get; } = new FlyoutPanelBeakOptions();
        public FlyoutPanelOptions Options { get; } = new FlyoutPanelOptions();
        public bool IsPopupOpen => drop != null && drop.Visible;
        public event EventHandler Shown;
        public event EventHandler Hidden;
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }

        /// <summary>
        /// ShowBeakForm opens the same plain drop-down as ShowPopup, with no beak, and
        /// OptionsBeakPanel's colours are kept but never drawn, unlike DevExpress, which shows the
        /// panel in a beak-shaped form.
        /// </summary>
        public void ShowBeakForm() => ShowBeakForm(false);
        public void ShowBeakForm(bool immediate) => ShowPopup(immediate);
        public void ShowBeakForm(Point location) => ShowAt(null, location);
        public void ShowPopup() => ShowPopup(false);
        /// <summary>
        /// The immediate flag is ignored and the panel always appears at once, whereas DevExpress
        /// plays the show animation unless immediate is true.
        /// </summary>
        public void ShowPopup(bool immediate)
        {
            // Options.AnchorType, Location and the indents are ignored: the panel opens at the
            // owner's bottom-left corner, or at the cursor when the owner is missing or has no
            // handle, while DevExpress places it by AnchorType.
            if (OwnerControl != null && OwnerControl.IsHandleCreated) ShowAt(OwnerControl, new Point(0, OwnerControl.Height));
            else ShowAt(null, Cursor.Position);
        }
        void ShowAt(Control owner, Point p)
        {
            if (drop == null)
            {
                drop = new ToolStripDropDown { Padding = Padding.Empty, AutoClose = Options.CloseOnOuterClick };
                drop.Closed += (s, e) => Hidden?.Invoke(this, EventArgs.Empty);
            }
            if (drop.Items.Count == 0) drop.Items.Add(new ToolStripControlHost(this) { Margin = Padding.Empty, Padding = Padding.Empty, AutoSize = false, Size = Size });
            if (owner != null) drop.Show(owner, p); else drop.Show(p);
            Shown?.Invoke(this, EventArgs.Empty);
        }
        public void HideBeakForm() => HideBeakForm(false);
        public void HideBeakForm(bool immediate) { if (drop != null && drop.Visible) drop.Close(); }
        public void HidePopup() => HideBeakForm(false);
        public void HidePopup(bool immediate) => HideBeakForm(immediate);
        protected override void Dispose(bool disposing) { if (disposing) { drop?.Dispose(); drop = null; } base.Dispose(disposing); }
    }

    /// <summary>The content panel of a flyout panel.</summary>
    public partial class FlyoutPanelControl : XtraEditors.PanelControl, ISupportInitialize
    {
        public FlyoutPanel FlyoutPanel { get; set; }
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }

    /// <summary>Keeps workspaces (layouts) of a target control; a transition type is kept, none is played.</summary>
    public partial class WorkspaceManager : Component
    {
        public WorkspaceManager() { }
        public WorkspaceManager(IContainer container) { container?.Add(this); }
        public Control TargetControl { get; set; }
        public Animation.BaseTransition TransitionType { get; set; }
        public bool AllowTransitionAnimation { get; set; }
        public bool SaveTargetControlSettings { get; set; }
    }
}

namespace DevExpress.Utils.Animation
{
    public enum PushEffectOptions { FromLeft, FromRight, FromTop, FromBottom }
    public enum SlideEffectOptions { FromLeft, FromRight, FromTop, FromBottom }

    public partial class TransitionParameters
    {
        public int FrameInterval { get; set; } = 10000;
        public int FrameCount { get; set; }
        public object EffectOptions { get; set; }
        public Color Background { get; set; }
    }
    public partial class PushParameters : TransitionParameters { public new PushEffectOptions EffectOptions { get => base.EffectOptions is PushEffectOptions o ? o : default; set => base.EffectOptions = value; } }

    public abstract partial class BaseTransition
    {
        public virtual TransitionParameters Parameters { get; } = new TransitionParameters();
    }
    public partial class PushTransition : BaseTransition
    {
        readonly PushParameters p = new PushParameters();
        public new PushParameters Parameters => p;
    }
    public partial class FadeTransition : BaseTransition { }
    public partial class DissolveTransition : BaseTransition { }
    public partial class SlideFadeTransition : BaseTransition { }
    public partial class CoverTransition : BaseTransition { }
    public partial class ClockTransition : BaseTransition { }
    public partial class ZoomTransition : BaseTransition { }
    public partial class ShapeTransition : BaseTransition { }
    public partial class CombTransition : BaseTransition { }

    public partial class Transition
    {
        public Control Control { get; set; }
        public BaseTransition TransitionType { get; set; }
        public bool ShowWaitingIndicator { get; set; }
    }

    public partial class TransitionCollection : System.Collections.ObjectModel.Collection<Transition>
    {
        public Transition this[Control control] { get { foreach (var t in this) if (t.Control == control) return t; return null; } }
    }

    /// <summary>Start/EndTransition bracket a change of a control; the change shows at once.</summary>
    public partial class TransitionManager : Component
    {
        public TransitionManager() { }
        public TransitionManager(IContainer container) { container?.Add(this); }
        public TransitionCollection Transitions { get; } = new TransitionCollection();
        public bool ShowWaitingIndicator { get; set; }
        public bool IsTransition { get; private set; }
        public event EventHandler BeforeTransitionStarts;
        public event EventHandler AfterTransitionEnds;
        /// <summary>
        /// Only IsTransition and the event change here; the control and the Transitions list are
        /// ignored and nothing is animated, unlike DevExpress, which captures the control here and
        /// animates to its new look at EndTransition.
        /// </summary>
        public void StartTransition(Control control) { IsTransition = true; BeforeTransitionStarts?.Invoke(this, EventArgs.Empty); }
        public void EndTransition() { IsTransition = false; AfterTransitionEnds?.Invoke(this, EventArgs.Empty); }
        public void StopTransition() => EndTransition();
    }
}

namespace DevExpress.Utils.Behaviors
{
    public abstract partial class Behavior { }

    /// <summary>Keeps the behaviours attached to each control.</summary>
    public partial class BehaviorManager : Component
    {
        readonly Dictionary<object, List<Behavior>> map = new Dictionary<object, List<Behavior>>();
        public BehaviorManager() { }
        public BehaviorManager(IContainer container) { container?.Add(this); }
        /// <summary>
        /// Behaviours are only stored per target and never attached to the control, so none of them
        /// changes how the control acts, unlike DevExpress, where attaching a behaviour makes it
        /// take effect.
        /// </summary>
        public void SetBehaviors(object target, Behavior[] behaviors) { map[target] = new List<Behavior>(behaviors ?? new Behavior[0]); }
        public void Attach<T>(object target, Action<T> setup = null) where T : Behavior, new() { var b = new T(); setup?.Invoke(b); if (!map.TryGetValue(target, out var l)) map[target] = l = new List<Behavior>(); l.Add(b); }
        public void Detach(object target) => map.Remove(target);
        public T GetBehavior<T>(object target) where T : Behavior { if (map.TryGetValue(target, out var l)) foreach (var b in l) if (b is T t) return t; return null; }
    }
}

namespace DevExpress.Utils.DragDrop
{
    /// <summary>Drag-and-drop events a behaviour raises.</summary>
    public partial class DragDropEvents : Component
    {
        public DragDropEvents() { }
        public DragDropEvents(IContainer container) { container?.Add(this); }
    }

    public partial class DragDropBehavior : Behaviors.Behavior
    {
        public Type SourceType { get; private set; }
        public bool AllowDrop { get; set; }
        public bool AllowDrag { get; set; }
        public bool PreviewVisible { get; set; }
        public bool InsertIndicatorVisible { get; set; }
        public DragDropEvents Events { get; private set; }
        public static DragDropBehavior Create(Type sourceType, bool previewVisible, bool insertIndicatorVisible, bool allowDrop, bool allowDrag, DragDropEvents events)
            => new DragDropBehavior { SourceType = sourceType, PreviewVisible = previewVisible, InsertIndicatorVisible = insertIndicatorVisible, AllowDrop = allowDrop, AllowDrag = allowDrag, Events = events };
    }
}
