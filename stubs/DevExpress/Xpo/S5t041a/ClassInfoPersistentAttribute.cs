// Stands in for DevExpress XPO: a class info whose PersistentAttribute is added at run time maps to the named table
// (XPO reads the table name from the class's attributes; EcoSun maps each yearly class to "<table>_<year>" this way,
// 041 AplikaciaDataEcosun.DoplnDictionaryRocnu, before the data layer is made).
using System;
using System.Linq;

namespace DevExpress.Xpo.Metadata
{
    public abstract partial class XPClassInfo
    {
        public new void AddAttribute(Attribute attribute)
        {
            base.AddAttribute(attribute);
            var pa = attribute as PersistentAttribute;
            if (pa?.MapTo == null || !IsPersistent) return;
            // A class stored in its parent's table (MapInheritance ParentTable) keeps the parent's table, as in XPO;
            // renaming the parent's table renames it for those classes too (tKartaSkladova's rows are tKarta_<year>'s).
            if (StoredInParentTable) return;
            var old = TableName;
            TableName = pa.MapTo;
            if (Table != null) Table.Name = pa.MapTo;
            foreach (var d in Dictionary.Classes.Cast<XPClassInfo>().Where(c => c != this && c.StoredInParentTable && c.IsAssignableTo(this)
                         && string.Equals(c.TableName, old, StringComparison.OrdinalIgnoreCase)).ToList())
            {
                d.TableName = pa.MapTo;
                if (d.Table != null) d.Table.Name = pa.MapTo;
            }
        }

        bool StoredInParentTable => PersistentBaseClass != null && ClassType.GetCustomAttributes(typeof(MapInheritanceAttribute), true)
            .Cast<MapInheritanceAttribute>().FirstOrDefault()?.MapType == MapInheritanceType.ParentTable;
    }
}
