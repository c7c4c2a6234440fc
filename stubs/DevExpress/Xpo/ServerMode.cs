// Stands in for XPO's grid server mode (DevExpress.Xpo.XPServerCollectionSource and its
// Helpers.XpoServerModeCore): a list source over one persistent class and a fixed filter. Here the
// list it gives a grid is an XPCollection loaded with that filter (no paging on the server).
using System;
using System.Collections;
using System.ComponentModel;
using DevExpress.Data.Filtering;
using DevExpress.Xpo.Helpers;
using DevExpress.Xpo.Metadata;

namespace DevExpress.Xpo
{
    public partial class XPServerCollectionSource : Component, IListSource, ISupportInitialize
    {
        CriteriaOperator fixedFilter;
        XpoServerModeCore list;
        public XPServerCollectionSource() { }
        public XPServerCollectionSource(Session session, XPClassInfo objectClassInfo) : this(session, objectClassInfo, null) { }
        public XPServerCollectionSource(Session session, XPClassInfo objectClassInfo, CriteriaOperator fixedFilterCriteria)
        { Session = session; ObjectClassInfo = objectClassInfo; fixedFilter = fixedFilterCriteria; }
        public XPServerCollectionSource(Session session, Type objectType) : this(session, objectType, null) { }
        public XPServerCollectionSource(Session session, Type objectType, CriteriaOperator fixedFilterCriteria)
            : this(session, session.GetClassInfo(objectType), fixedFilterCriteria) { }

        public Session Session { get; set; }
        public XPClassInfo ObjectClassInfo { get; set; }
        public Type ObjectType { get => ObjectClassInfo?.ClassType; set => ObjectClassInfo = value == null ? null : Session.GetClassInfo(value); }
        public CriteriaOperator FixedFilterCriteria { get => fixedFilter; set { fixedFilter = value; list = null; } }
        public string FixedFilterString { get => CriteriaOperator.ToString(fixedFilter); set => FixedFilterCriteria = CriteriaOperator.Parse(value); }
        public string DisplayableProperties { get; set; }
        public string DefaultSorting { get; set; }
        public bool AllowNew { get; set; }
        public bool AllowEdit { get; set; }
        public bool AllowRemove { get; set; }
        public bool ContainsListCollection => false;
        public IList GetList()
        {
            if (list == null) list = new XpoServerModeCore(Session, ObjectClassInfo, fixedFilter);
            return list;
        }
        public void Reload() => list = null;
        public void BeginInit() { }
        public void EndInit() { }
    }
}

namespace DevExpress.Xpo.Helpers
{
    /// <summary>The list a server-mode source hands to a grid: its class's objects that fit the fixed criteria.</summary>
    public partial class XpoServerModeCore : XPCollection
    {
        public XpoServerModeCore(Session session, XPClassInfo classInfo, CriteriaOperator fixedCriteria) : base(session, classInfo, fixedCriteria) { FixedCriteria = fixedCriteria; }
        public CriteriaOperator FixedCriteria { get; }
    }
    /// <summary>The list wrapper a server-mode grid sees while a source is being set up; it holds no criteria.</summary>
    public partial class XpoServerCollectionFlagger { }
}
