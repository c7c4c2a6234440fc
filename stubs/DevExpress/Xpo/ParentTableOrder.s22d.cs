// Stands in for DevExpress XPO: a class stored in its parent's table (MapInheritance ParentTable) keeps the parent's
// table even when its class info is set up while its parent's is still being set up (classes that refer to each
// other: tDokladFS's members name tDokladPE, whose base tDokladPEVE is still waiting for tDokladFS), as XPO maps it.
using System;
using System.Linq;

namespace DevExpress.Xpo.Metadata
{
    public sealed partial class ReflectionClassInfo
    {
        /// <summary>Once the outermost set-up is done: the parent's table, with its ObjectType column.</summary>
        internal void TakeParentTable()
        {
            if (!IsPersistent || ClassType.IsDefined(typeof(PersistentAttribute), false)) return;
            var mi = ClassType.GetCustomAttributes(typeof(MapInheritanceAttribute), true).Cast<MapInheritanceAttribute>().FirstOrDefault();
            var b = PersistentBaseClass;
            if (mi?.MapType != MapInheritanceType.ParentTable || b == null || string.Equals(b.TableName, TableName, StringComparison.OrdinalIgnoreCase)) return;
            TableName = b.TableName;
            if (Table != null) Table.Name = TableName;
            EnsureObjectTypeField();
            for (; b != null && string.Equals(b.TableName, TableName, StringComparison.OrdinalIgnoreCase); b = b.PersistentBaseClass) b.EnsureObjectTypeField();
        }
    }
}
