// Stand-in for DevExpress XPO (PersistentBase.FieldsClass): added for part 041's payroll classes,
// whose FieldsClass properties declared As OperandProperty return a nested FieldsClass for the
// property path (tPamKmen.FieldsClass.PamKmenParametre, tPamKmenParametre.FieldsClass...).
// A FieldsClass made for a property path stands for that property in criteria, and its
// PropertyName is that path (tPamRodina.Fields.Meno.PropertyName in the validators).
namespace DevExpress.Xpo
{
    using DevExpress.Data.Filtering;

    public partial class PersistentBase
    {
        public partial class FieldsClass
        {
            /// <summary>The property path this FieldsClass was made for, as an operand.</summary>
            public static implicit operator OperandProperty(FieldsClass fields)
                => fields == null ? null : new OperandProperty(fields.PropertyName);

            /// <summary>The property path this FieldsClass was made for (validators name their property by it).</summary>
            public string PropertyName => prefix.TrimEnd('.');
        }
    }
}
