// Stands in for XPO's PersistentBase.FieldsClass.PropertyName (added by the tech group, session 5): a nested
// field set such as tZariadenie.Fields.Stav names the reference path it was made for, so validators can take
// its name (tZariadenie.Fields.Stav.PropertyName is "Stav").
namespace DevExpress.Xpo
{
    public partial class PersistentBase
    {
        public partial class FieldsClass
        {
            /// <summary>The path this field set was created for; empty for the class's own fields.</summary>
            public string PropertyName => prefix.TrimEnd('.');
        }
    }
}
