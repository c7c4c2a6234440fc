// Stands in for DevExpress XPO: members the data classes of parts 007 and 022 use.
// Session.IsNewObject with the include-parent-sessions flag (as IsObjectToSave/IsObjectToDelete have it), and a
// collection's ResolveSession event, through which a handler may give a collection that has no session one.
using System;

namespace DevExpress.Xpo
{
    public delegate void ResolveSessionEventHandler(object sender, ResolveSessionEventArgs e);

    public class ResolveSessionEventArgs : EventArgs
    {
        /// <summary>The session the handler gives; Nothing when it gives none.</summary>
        public Session Session { get; set; }
    }

    public partial class Session
    {
        public bool IsNewObject(object theObject, bool includeParent) => IsNewObject(theObject);
    }

    public abstract partial class XPBaseCollection
    {
        public event ResolveSessionEventHandler ResolveSession;

        /// <summary>Asks the ResolveSession handlers for a session when the collection has none, and keeps the one given.</summary>
        protected Session OnResolveSession()
        {
            if (Session == null && ResolveSession != null)
            {
                var e = new ResolveSessionEventArgs();
                ResolveSession(this, e);
                if (e.Session != null) Session = e.Session;
            }
            return Session;
        }
    }
}
