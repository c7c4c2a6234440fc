// Stands in for DevExpress members the Esc windows (016) name: the date-time mask kind that designers pass to
// MaskSettings("MaskManagerType"), and OperandProperty.FullName, the full (nested) property path that the edit
// windows bind their editors to (tPrikazSC.Fields.PrikazCislo.FullName).
namespace DevExpress.Data.Mask
{
    /// <summary>The date-time mask kind named by MaskSettings("MaskManagerType"); the stand-in keeps mask settings only.</summary>
    public class DateTimeMaskManager { }
}

namespace DevExpress.Data.Filtering
{
    public partial class OperandProperty
    {
        /// <summary>The property's full path (the nested name built by the Fields classes), as the binding helpers take it.</summary>
        public string FullName => PropertyName;
    }
}

namespace DevExpress.Xpo
{
    public partial class PersistentBase
    {
        public partial class FieldsClass
        {
            /// <summary>The full path of the property this field set was made for (tOsoba.Fields.Organizacia.FullName).</summary>
            public string FullName => PropertyName;
        }
    }
}

namespace DevExpress.XtraLayout
{
    public partial class BaseLayoutItem
    {
        /// <summary>Raised as the item comes into view, just before Shown (EditSluzobnaCesta picks its route form on it).</summary>
        public event System.EventHandler Showing;
        internal void RaiseShowing() => Showing?.Invoke(this, System.EventArgs.Empty);
    }
}
