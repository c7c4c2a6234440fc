// Stands in for the .NET Framework's binding of an editor to an object: there a Binding hears the object's
// INotifyPropertyChanged (its property descriptor hooks it) and shows a value the code sets on the object. Mono's
// Binding hears only a "<Member>Changed" event, so an editor kept showing the value it was first filled with (014
// EditPrikaz: the account lookup's handler clears the order's home-banking type and sets its lookup again to the
// same entry, which then raised no change and the type stayed empty). Here an editor reads its value again when the
// object it is bound to reports the member changed, except while the editor itself is writing its own change back;
// bound to a list, when its current item does (002 EditShopPredaj: the quantity field of the line being entered, bound
// to the receipt's lines, kept its 1 when the scale's weight was set on the line).
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Windows.Forms;

namespace DevExpress.XtraEditors
{
    public partial class BaseEdit
    {
        readonly List<INotifyPropertyChanged> sledovaneZdroje = new List<INotifyPropertyChanged>();
        readonly List<BindingManagerBase> sledovaneZoznamy = new List<BindingManagerBase>();
        bool meniSamo, sleduje;

        /// <summary>Listens to the objects its bindings show (once the editor's bindings join, and when one is added).</summary>
        void SledujZdroje()
        {
            if (!sleduje)
            {
                sleduje = true;
                DataBindings.CollectionChanged += (s, e) => SledujZdroje();
                Disposed += (s, e) => { foreach (var z in sledovaneZdroje) z.PropertyChanged -= ZdrojZmeneny; sledovaneZdroje.Clear(); };
            }
            foreach (Binding b in DataBindings)
            {
                if (b.DataSource is INotifyPropertyChanged z) { if (!sledovaneZdroje.Contains(z)) { sledovaneZdroje.Add(z); z.PropertyChanged += ZdrojZmeneny; } }
                // Bound to a list, the editor shows the list's current item: that one is listened to, anew when it changes.
                else if (b.BindingManagerBase is BindingManagerBase m)
                {
                    if (!sledovaneZoznamy.Contains(m)) { sledovaneZoznamy.Add(m); m.CurrentChanged += (s, e) => SledujZdroje(); }
                    if (AktualnyZaznam(m) is INotifyPropertyChanged c && !sledovaneZdroje.Contains(c)) { sledovaneZdroje.Add(c); c.PropertyChanged += ZdrojZmeneny; }
                }
            }
        }

        static object AktualnyZaznam(BindingManagerBase m) => m != null && m.Position >= 0 && m.Position < m.Count ? m.Current : null;

        void ZdrojZmeneny(object zdroj, PropertyChangedEventArgs e)
        {
            if (meniSamo || IsDisposed) return;
            foreach (var b in DataBindings.Cast<Binding>().ToList())
                if ((b.DataSource == zdroj || !(b.DataSource is INotifyPropertyChanged) && AktualnyZaznam(b.BindingManagerBase) == zdroj) && b.IsBinding && b.BindingMemberInfo.BindingPath.Length == 0 &&
                    (string.IsNullOrEmpty(e.PropertyName) || e.PropertyName == b.BindingMemberInfo.BindingField.TrimEnd('!')))
                    b.ReadValue();
        }
    }
}
