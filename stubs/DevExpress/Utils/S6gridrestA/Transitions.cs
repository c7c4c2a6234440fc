// Stand-in for DevExpress.Utils.Animation's TransitionManager (animated change of a control's content): the
// manager keeps its transitions per control and brackets a change between StartTransition and EndTransition;
// the stand-in shows the changed control at once (no frames are played) and raises the end event.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;

namespace DevExpress.Utils.Animation
{
    public enum PushEffectOptions { FromLeft, FromTop, FromRight, FromBottom }
    public partial class TransitionParameters { public int FrameInterval { get; set; } = 10000; public int FrameCount { get; set; } = 1000; }
    public partial class PushParameters : TransitionParameters { public PushEffectOptions EffectOptions { get; set; } }
    public abstract partial class BaseTransition { public TransitionParameters Parameters => GetParameters(); protected abstract TransitionParameters GetParameters(); }
    /// <summary>Its Parameters are push parameters (EffectOptions), as the callers set them.</summary>
    public partial class PushTransition : BaseTransition
    {
        readonly PushParameters parameters = new PushParameters();
        public new PushParameters Parameters => parameters;
        protected override TransitionParameters GetParameters() => parameters;
    }
    public partial class FadeTransition : BaseTransition { readonly TransitionParameters p = new TransitionParameters(); protected override TransitionParameters GetParameters() => p; }
    public partial class SlideFadeTransition : BaseTransition { readonly TransitionParameters p = new TransitionParameters(); protected override TransitionParameters GetParameters() => p; }

    public partial class Transition
    {
        public Control Control { get; set; }
        public BaseTransition TransitionType { get; set; }
        public bool ShowWaitingIndicator { get; set; }
    }
    public partial class TransitionCollection : List<Transition>
    {
        /// <summary>The transition of a control (Nothing when it has none).</summary>
        public Transition this[Control control] => this.FirstOrDefault(t => t.Control == control);
    }
    public partial class TransitionEventArgs : EventArgs { public TransitionEventArgs(Control c) { Control = c; } public Control Control { get; } }
    public delegate void TransitionEventHandler(object sender, TransitionEventArgs e);

    public partial class TransitionManager : System.ComponentModel.Component
    {
        public TransitionManager() { }
        public TransitionManager(System.ComponentModel.IContainer container) { container?.Add(this); }
        public TransitionCollection Transitions { get; } = new TransitionCollection();
        public bool ShowWaitingIndicator { get; set; } = true;
        public bool UseDirectXPaint { get; set; }
        Control current;
        public bool IsTransition => current != null;
        public event TransitionEventHandler BeforeTransitionStarts;
        public event TransitionEventHandler AfterTransitionEnds;
        public void StartTransition(Control control)
        {
            current = control;
            BeforeTransitionStarts?.Invoke(this, new TransitionEventArgs(control));
        }
        public void EndTransition()
        {
            var c = current;
            current = null;
            if (c == null) return;
            c.Refresh();
            AfterTransitionEnds?.Invoke(this, new TransitionEventArgs(c));
        }
    }
}
