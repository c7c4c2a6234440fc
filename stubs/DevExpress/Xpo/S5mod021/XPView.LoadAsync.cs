// Stands in for XPO's XPView.LoadAsync (DevExpress.Xpo): loads the view's records and hands them to the callback
// (021 FenrevelAnalytikaNacitanie awaits it). The stand-in loads on the calling thread; an error goes to the callback.
using System;
using System.Collections;
using DevExpress.Xpo.Helpers;

namespace DevExpress.Xpo
{
    public partial class XPView
    {
        public bool LoadAsync(AsyncLoadObjectsCallback callback)
        {
            try { Reload(); }
            catch (Exception ex) { callback?.Invoke(null, ex); return true; }
            callback?.Invoke(new ICollection[] { this }, null);
            return true;
        }
    }
}
