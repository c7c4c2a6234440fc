// Stands in for DevExpress.XtraEditors.SpinEdit.ValueChanged (the spin editor's value changed), which 003's
// InfoVypocetOdstupne handles; raised with EditValueChanged (as DateEdit.DateTimeChanged in Editors.cs).
using System;

namespace DevExpress.XtraEditors
{
    public partial class SpinEdit
    {
        public event EventHandler ValueChanged { add => EditValueChanged += value; remove => EditValueChanged -= value; }
    }
}
