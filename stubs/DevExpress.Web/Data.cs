// Stand-in for DevExpress.Web.Data (the grid's data editing event arguments) and XPO's XpoDataSource (DevExpress.Xpo
// in the DevExpress.Web assembly) on System.Web's DataSourceControl.
using System;
using System.Collections.Specialized;
using System.ComponentModel;
using System.Web.UI;

namespace DevExpress.Web.Data
{
    public class ASPxDataValidationEventArgs : EventArgs { }
    public class ASPxDataInitNewRowEventArgs : EventArgs { public OrderedDictionary NewValues { get; } = new OrderedDictionary(); }
    public class ASPxDataInsertingEventArgs : CancelEventArgs { public OrderedDictionary NewValues { get; } = new OrderedDictionary(); }
    public class ASPxDataUpdatingEventArgs : CancelEventArgs
    {
        public OrderedDictionary Keys { get; } = new OrderedDictionary();
        public OrderedDictionary OldValues { get; } = new OrderedDictionary();
        public OrderedDictionary NewValues { get; } = new OrderedDictionary();
    }
    public class ASPxDataDeletingEventArgs : CancelEventArgs
    {
        public OrderedDictionary Keys { get; } = new OrderedDictionary();
        public OrderedDictionary Values { get; } = new OrderedDictionary();
    }
}
namespace DevExpress.Xpo
{
    public class XpoDataSource : DataSourceControl
    {
        protected override DataSourceView GetView(string viewName) { return null; }
    }
}
