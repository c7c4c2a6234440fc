// Stand-in for DevExpress XPO (PersistentBase.FieldsClass.Dot): the path of a property under this field set's
// property, as the Melvavel windows (020) build binding paths (tMelvavelKrst.Fields.Osoba.Dot(tOsoba.Fields.Meno)).
namespace DevExpress.Xpo
{
    using DevExpress.Data.Filtering;

    public partial class PersistentBase
    {
        public partial class FieldsClass
        {
            /// <summary>The operand for the property path under this one (this path, a dot, that path).</summary>
            public OperandProperty Dot(OperandProperty property) => new OperandProperty(PropertyName + "." + property.PropertyName);
        }
    }
}
