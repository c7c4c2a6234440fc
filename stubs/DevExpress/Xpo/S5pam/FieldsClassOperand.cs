// Stand-in for DevExpress XPO (PersistentBase.FieldsClass): added for part 041's payroll classes,
// whose FieldsClass properties declared As OperandProperty return a nested FieldsClass for the
// property path (tPamKmen.FieldsClass.PamKmenParametre, tPamKmenParametre.FieldsClass...).
// A FieldsClass made for a property path stands for that property in criteria.
namespace DevExpress.Xpo
{
    using DevExpress.Data.Filtering;

    public partial class PersistentBase
    {
        public partial class FieldsClass
        {
            /// <summary>The property path this FieldsClass was made for, as an operand.</summary>
            public static implicit operator OperandProperty(FieldsClass fields)
                => fields == null ? null : new OperandProperty(fields.prefix.TrimEnd('.'));
        }
    }
}
