// Stand-in for DevExpress.Web.Data (the grid's data editing event arguments) and XPO's XpoDataSource (DevExpress.Xpo
// in the DevExpress.Web assembly) on System.Web's DataSourceControl.
using System;
using System.Collections.Specialized;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Web.UI.WebControls;
using System.Web.UI;

namespace DevExpress.Web.Data
{
    public class ASPxDataValidationEventArgs : EventArgs
    {
        public bool IsNewRow { get; set; }
        public string RowError { get; set; }
        public Dictionary<string, string> Errors { get; } = new Dictionary<string, string>();
        public OrderedDictionary Keys { get; } = new OrderedDictionary();
        public OrderedDictionary OldValues { get; } = new OrderedDictionary();
        public OrderedDictionary NewValues { get; } = new OrderedDictionary();
    }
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
    public class XpoDataSourceInsertedEventArgs : EventArgs
    {
        public XpoDataSourceInsertedEventArgs(object value) { Value = value; }
        public object Value { get; private set; }
    }
    public delegate void XpoDataSourceInsertedEventHandler(object sender, XpoDataSourceInsertedEventArgs e);

    // XPO's web data source: selects the persistent objects of TypeName from Session that fit Criteria (with
    // CriteriaParameters' values for its "?" in order), as an XPCollection.
    public class XpoDataSource : DataSourceControl
    {
        public Session Session { get; set; }
        public string TypeName { get; set; }
        public string Criteria { get; set; }
        public string DefaultSorting { get; set; }
        /// <summary>
        /// Stored only: Select builds the same full XPCollection either way, where the real source
        /// in server mode loads data page by page from the database.
        /// </summary>
        public bool ServerMode { get; set; }
        public ParameterCollection CriteriaParameters { get; } = new ParameterCollection();
        public event XpoDataSourceInsertedEventHandler Inserted;
        protected virtual void OnInserted(XpoDataSourceInsertedEventArgs e) { Inserted?.Invoke(this, e); }

        internal Type ObjectType()
        {
            if (string.IsNullOrEmpty(TypeName)) return null;
            foreach (var a in AppDomain.CurrentDomain.GetAssemblies())
            {
                var t = a.GetType(TypeName, false);
                if (t != null) return t;
            }
            return null;
        }
        internal IEnumerable Select()
        {
            var t = ObjectType();
            if (t == null || Session == null) return new object[0];
            var values = new List<object>();
            var ctx = System.Web.HttpContext.Current;
            var vals = CriteriaParameters.GetValues(ctx, this);
            foreach (DictionaryEntry v in vals) values.Add(v.Value);
            var crit = string.IsNullOrEmpty(Criteria) ? null : DevExpress.Data.Filtering.CriteriaOperator.Parse(Criteria, values.ToArray());
            var col = new XPCollection(Session, t, crit);
            if (!string.IsNullOrEmpty(DefaultSorting))
                foreach (var part in DefaultSorting.Split(','))
                {
                    var p = part.Trim().Split(' ');
                    col.Sorting.Add(new SortProperty(p[0], p.Length > 1 && p[1].ToUpperInvariant().StartsWith("DESC") ? DevExpress.Xpo.DB.SortingDirection.Descending : DevExpress.Xpo.DB.SortingDirection.Ascending));
                }
            return col;
        }
        /// <summary>
        /// Only selection is handled: this view supports no insert, update or delete, and nothing
        /// here raises Inserted, unlike the real XpoDataSource, which writes changes through its
        /// Session and reports each inserted object.
        /// </summary>
        protected override DataSourceView GetView(string viewName) { return new XpoDataSourceView(this, viewName); }
    }
    class XpoDataSourceView : DataSourceView
    {
        readonly XpoDataSource owner;
        public XpoDataSourceView(XpoDataSource owner, string name) : base(owner, name) { this.owner = owner; }
        protected override IEnumerable ExecuteSelect(DataSourceSelectArguments arguments) { return owner.Select(); }
    }
}
