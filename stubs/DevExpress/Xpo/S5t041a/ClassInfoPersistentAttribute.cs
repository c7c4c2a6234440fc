// Stands in for DevExpress XPO: a class info whose PersistentAttribute is added at run time maps to the named table
// (XPO reads the table name from the class's attributes; EcoSun maps each yearly class to "<table>_<year>" this way,
// 041 AplikaciaDataEcosun.DoplnDictionaryRocnu, before the data layer is made).
using System;

namespace DevExpress.Xpo.Metadata
{
    public abstract partial class XPClassInfo
    {
        public new void AddAttribute(Attribute attribute)
        {
            base.AddAttribute(attribute);
            var pa = attribute as PersistentAttribute;
            if (pa?.MapTo == null || !IsPersistent) return;
            TableName = pa.MapTo;
            if (Table != null) Table.Name = pa.MapTo;
        }
    }
}
