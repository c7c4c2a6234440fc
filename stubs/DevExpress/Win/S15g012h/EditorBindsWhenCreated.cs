// Stands in for the .NET Framework's binding of a DevExpress editor: there a Binding joins its data only once the
// control is created (Binding.SetBindableComponent binds "only when the control is created"), so editors bound in a
// form's constructor get their values, and raise EditValueChanged, when the form is shown and has its window handle.
// Mono's Binding pushes the value as soon as the control reaches a BindingContext, in the constructor, where a handler's
// BeginInvoke threw (012 EditUctZav). Here an editor offers its bindings no BindingContext until its handle exists.
using System;
using System.Windows.Forms;

namespace DevExpress.XtraEditors
{
    public partial class BaseEdit
    {
        public override BindingContext BindingContext { get => IsHandleCreated ? base.BindingContext : null; set => base.BindingContext = value; }
        protected override void OnHandleCreated(EventArgs e) { base.OnHandleCreated(e); OnBindingContextChanged(EventArgs.Empty); SledujZdroje(); }
    }
}
