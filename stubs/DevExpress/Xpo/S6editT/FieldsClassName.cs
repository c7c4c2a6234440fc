// Stands in for the suite's XPO field sets (PersistentBase.FieldsClass): the name of the path a nested field set
// was made for, which forms join with a member name (tUloha.Fields.Pripad.Name & "." & "Termin").
namespace DevExpress.Xpo
{
    public partial class PersistentBase
    {
        public partial class FieldsClass
        {
            /// <summary>The property path this field set was made for.</summary>
            public string Name => PropertyName;
        }
    }
}
