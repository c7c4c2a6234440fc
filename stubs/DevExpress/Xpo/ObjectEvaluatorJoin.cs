// Stand-in for DevExpress XPO: the in-memory evaluation of a free join ([<Class>][condition].Aggregate(expr)), as
// XPO evaluates a PersistentAlias that holds one (tOrganizacia.TrzbyRocne: [<tSaldo>][^.Oid = Organizacia ...].Sum(...)).
// The joined class's objects are read through the object's session; "^." in the condition is the object itself.
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using DevExpress.Data.Filtering;

namespace DevExpress.Xpo.Helpers
{
    public partial class ObjectEvaluator
    {
        /// <summary>
        /// Works out a free join in memory: it reads every object of the joined class through the
        /// session, keeps those matching the condition with the outer object as context, and
        /// aggregates them, giving decimals for Sum and Avg.
        /// </summary>
        object Join(object obj, JoinOperand j)
        {
            var s = session ?? (obj as PersistentBase)?.Session;
            if (s == null) return j.AggregateType == Aggregate.Exists ? false : j.AggregateType == Aggregate.Count || j.AggregateType == Aggregate.Sum ? (object)0 : null;
            var elem = s.Dictionary.Classes.FirstOrDefault(c => c.ClassType.Name == j.JoinTypeName || c.FullName == j.JoinTypeName)
                ?? System.AppDomain.CurrentDomain.GetAssemblies().SelectMany(Metadata.XPDictionary.SafeTypes).Where(t => (t.Name == j.JoinTypeName || t.FullName == j.JoinTypeName) && Metadata.XPClassInfo.IsPersistentCapable(t)).Select(s.GetClassInfo).FirstOrDefault()
                ?? throw new System.InvalidOperationException("Class " + j.JoinTypeName + " not found");
            var items = new XPCollection(s, elem.ClassType).Cast<object>().Where(x => Fit2(x, j.Condition, obj)).ToList();
            var vals = items.Select(x => j.AggregatedExpression is null ? x : Evaluate(x, j.AggregatedExpression, obj)).Where(x => x != null).ToList();
            switch (j.AggregateType)
            {
                case Aggregate.Exists: return items.Count > 0;
                case Aggregate.Count: return items.Count;
                case Aggregate.Sum: return vals.Sum(x => System.Convert.ToDecimal(x, CultureInfo.InvariantCulture));
                case Aggregate.Avg: return vals.Count == 0 ? null : (object)vals.Average(x => System.Convert.ToDecimal(x, CultureInfo.InvariantCulture));
                case Aggregate.Max: return vals.Count == 0 ? null : vals.Aggregate((x, y) => Compare(x, y) >= 0 ? x : y);
                case Aggregate.Min: return vals.Count == 0 ? null : vals.Aggregate((x, y) => Compare(x, y) <= 0 ? x : y);
                default: return vals.FirstOrDefault();
            }
        }
    }
}
