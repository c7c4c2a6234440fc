// Stands in for XPO's data layers: disposing a layer closes its data store only when no other live layer still
// works through it (a layer the program makes for a moment over the default layer's store, e.g. to read its SQL
// formatter, leaves the default layer's connection open). A thread-safe wrapper counts for the store it wraps.
using System.Runtime.CompilerServices;

namespace DevExpress.Xpo
{
    public abstract partial class BaseDataLayer
    {
        static readonly ConditionalWeakTable<object, StrongBox<int>> pouzitia = new ConditionalWeakTable<object, StrongBox<int>>();
        bool uvolnena;

        static int Zmen(object store, int o)
        {
            if (store == null) return 0;
            var b = pouzitia.GetOrCreateValue(store);
            lock (b) return b.Value += o;
        }

        static void Pouzi(DB.IDataStore p, int o)
        {
            Zmen(p, o);
            if (p is DB.STASafeDataStore s) Zmen(s.DataStore, o);
        }

        /// <summary>Releases the layer's use of its store; true when no live layer uses the store any more.</summary>
        bool Uvolni()
        {
            if (uvolnena) return false;
            uvolnena = true;
            var p = ConnectionProvider;
            Pouzi(p, -1);
            var vnutorny = (p as DB.STASafeDataStore)?.DataStore ?? p;
            return Zmen(p, 0) <= 0 && Zmen(vnutorny, 0) <= 0;
        }
    }
}
