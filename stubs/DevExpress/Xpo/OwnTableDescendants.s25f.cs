// Stands in for DevExpress XPO: a query of a persistent class also gives the objects of its descendants that keep
// their rows in tables of their own (MapInheritance OwnTable, XPO's default), as XPO reads a class with its
// descendants (035 EditVyberHarmonogramRevizii reads tZariadenie for a tVtzZariadeniePHP, a reference typed
// tZariadenie loads the extinguisher it holds).
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.Xpo.Metadata;

namespace DevExpress.Xpo
{
    public partial class Session
    {
        static readonly Dictionary<Type, Type[]> ownTableChildren = new Dictionary<Type, Type[]>();

        /// <summary>Classes of the type's assembly whose nearest persistent base is stored in ci's table, stored in tables of their own.</summary>
        IEnumerable<XPClassInfo> OwnTableChildren(XPClassInfo ci)
        {
            Type[] typy;
            lock (ownTableChildren)
                if (!ownTableChildren.TryGetValue(ci.ClassType, out typy))
                    ownTableChildren[ci.ClassType] = typy = XPDictionary.SafeTypes(ci.ClassType.Assembly)
                        .Where(t => t != ci.ClassType && ci.ClassType.IsAssignableFrom(t) && XPClassInfo.IsPersistentCapable(t) && !t.IsAbstract).ToArray();
            foreach (var t in typy)
            {
                var d = Dictionary.GetClassInfo(t);
                if (d == null || !d.IsPersistent || d.Table == null || string.Equals(d.TableName, ci.TableName, StringComparison.OrdinalIgnoreCase)) continue;
                var b = d.PersistentBaseClass;
                if (b != null && string.Equals(b.TableName, ci.TableName, StringComparison.OrdinalIgnoreCase)) yield return d;
            }
        }

        /// <summary>The query's objects in the descendants' own tables (each of them with its own descendants).</summary>
        void AddOwnTableDescendants(ObjectsQuery q, List<object> res)
        {
            foreach (var d in OwnTableChildren(q.ClassInfo))
            {
                if (q.TopSelectedRecords > 0 && res.Count >= q.TopSelectedRecords) return;
                res.AddRange(LoadObjectsCore(new ObjectsQuery(d, q.Criteria, q.Sorting, q.SkipSelectedRecords, q.TopSelectedRecords, q.CollectionCriteriaPatcher, q.Force)));
            }
        }
    }
}
