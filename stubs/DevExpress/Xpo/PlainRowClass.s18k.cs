// Stands in for XPO's class info of a plain class (one that derives from no XPO base class), written for 002's
// GridPodkladyNaMzdy(Pelvino), whose grid rows are such a class held in an XPCollection in memory: the class gets a
// non-persistent class info (its public properties as members, no key, no table), so a collection, a grid over it and
// Session.GetKeyValue (Nothing: no key) work; QueryClassInfo still answers Nothing for it, as for any non-XPO type.
using System;
using System.Collections.Concurrent;

namespace DevExpress.Xpo.Metadata
{
    public abstract partial class XPDictionary
    {
        readonly ConcurrentDictionary<Type, XPClassInfo> plainRowClasses = new ConcurrentDictionary<Type, XPClassInfo>();
        /// <summary>The in-memory class info of a plain class of the program (not of the framework), or null.</summary>
        internal XPClassInfo QueryPlainRowClassInfo(Type t)
        {
            if (t == null || !t.IsClass || t.IsAbstract || t.IsGenericTypeDefinition || t.IsArray || typeof(Delegate).IsAssignableFrom(t)
                || typeof(IXPSimpleObject).IsAssignableFrom(t) || t.Assembly == typeof(object).Assembly || t.Assembly == typeof(XPDictionary).Assembly
                || (t.Assembly.GetName().Name ?? "").StartsWith("System", StringComparison.Ordinal)) return null;
            return plainRowClasses.GetOrAdd(t, x => { var ci = new ReflectionClassInfo(x, this) { PlainRow = true }; ci.Init(); return ci; });
        }
    }

    public sealed partial class ReflectionClassInfo
    {
        /// <summary>A plain class held in memory: never persistent, no optimistic-lock field.</summary>
        internal bool PlainRow { get; set; }
    }
}
