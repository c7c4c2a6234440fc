// Stands in for DevExpress editors (BaseEdit) bound to data on the .NET Framework: an editor that shows no value
// holds DBNull, and the framework's binding writes a control value back on validation only when the control
// changed it, and never DBNull into a text (reference-typed) member. Mono's binding writes every bound value
// back and passes DBNull on, so the write failed (validation refused, the form could not close: FormZalohovanie's
// password) or would put a stale empty value over one the code had set (FormZalohovanie's last backup path).
// Here an editor still showing no value leaves the member as the data source holds it.
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace DevExpress.XtraEditors
{
    public partial class BaseEdit
    {
        protected override void OnValidating(CancelEventArgs e)
        {
            foreach (Binding b in DataBindings)
            {
                b.Parse -= PrazdnaHodnotaNechaZdroj;
                b.Parse += PrazdnaHodnotaNechaZdroj;
            }
            base.OnValidating(e);
        }

        static void PrazdnaHodnotaNechaZdroj(object sender, ConvertEventArgs e)
        {
            if (e.Value != DBNull.Value || e.DesiredType == null || e.DesiredType.IsValueType) return;
            var b = (Binding)sender;
            var m = b.BindingManagerBase;
            object aktualny = null;
            try
            {
                if (m != null && m.Count > 0) aktualny = m.GetItemProperties().Find(b.BindingMemberInfo.BindingField, true)?.GetValue(m.Current);
            }
            catch (IndexOutOfRangeException) { }
            e.Value = aktualny;
        }
    }
}
