// Stands in for XPO's collections and views (DevExpress.Xpo): XPCollection, XPCollection(Of T)
// (criteria, sorting, paging, association collections), XPView with ViewRecord, XPQuery(Of T)
// over loaded objects, and XpoDefault (default dictionary, data layer and providers by connection string).
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using DevExpress.Data.Filtering;
using DevExpress.Xpo.DB;
using DevExpress.Xpo.Helpers;
using DevExpress.Xpo.Metadata;

namespace DevExpress.Xpo
{
    public enum XPCollectionChangedType { BeforeAdd, AfterAdd, BeforeRemove, AfterRemove }
    public partial class XPCollectionChangedEventArgs : EventArgs
    {
        public XPCollectionChangedEventArgs(XPCollectionChangedType type, object changedObject) : this(type, changedObject, -1) { }
        public XPCollectionChangedEventArgs(XPCollectionChangedType type, object changedObject, int newIndex) { CollectionChangedType = type; ChangedObject = changedObject; NewIndex = newIndex; }
        public XPCollectionChangedType CollectionChangedType { get; } public object ChangedObject { get; } public int NewIndex { get; }
    }
    public delegate void XPCollectionChangedEventHandler(object sender, XPCollectionChangedEventArgs e);
    [Flags] public enum CollectionBindingBehavior { AllowNone = 0, AllowNew = 1, AllowRemove = 2, AllowNewAndRemove = 3 }

    public abstract partial class XPBaseCollection : Component, IList, IBindingList, ITypedList, ISessionProvider, IXPClassInfoAndSessionProvider
    {
        XPClassInfo IXPClassInfoProvider.ClassInfo => ObjectClassInfo;
        /// <summary>The members a grid shows by default for a class: its public persistent members and keys (no service fields).</summary>
        public static System.Collections.Specialized.StringCollection GetDefaultDisplayableProperties(XPClassInfo info)
        {
            var res = new System.Collections.Specialized.StringCollection();
            foreach (var m in info.Members.Where(m => m.IsPublic && !m.IsService && !m.IsCollection && (m.IsPersistent || m.IsAliased || m.IsKey))) res.Add(m.Name);
            return res;
        }
        protected readonly List<object> items = new List<object>();
        bool loaded;
        CriteriaOperator criteria, filter;
        protected object owner; protected XPMemberInfo refProperty;

        protected XPBaseCollection() { }
        protected XPBaseCollection(Session session, XPClassInfo classInfo) { Session = session; ObjectClassInfo = classInfo; }
        public Session Session { get; set; }
        public XPClassInfo ObjectClassInfo { get; protected set; }
        public Type ObjectType => ObjectClassInfo?.ClassType;
        public XPDictionary Dictionary => Session?.Dictionary;
        // Changed on a loaded collection, XPO empties it and tells its binding (a grid over it loads it again with the new criteria).
        public CriteriaOperator Criteria { get => criteria; set { var bol = loaded; criteria = value; loaded = false; if (bol) ListChanged?.Invoke(this, new ListChangedEventArgs(ListChangedType.Reset, -1)); } }
        public string CriteriaString { get => CriteriaOperator.ToString(criteria); set => Criteria = CriteriaOperator.Parse(value); }
        /// <summary>A filter applied to the loaded objects in memory.</summary>
        public CriteriaOperator Filter { get => filter; set { filter = value; } }
        /// <summary>The sort order; changed on a loaded collection (or set to null: none), the loaded objects are sorted again in memory.</summary>
        public SortingCollection Sorting { get => sorting; set => sorting = value ?? new SortingCollection(); }
        SortingCollection sorting = new SortingCollection();
        string zoradenePodla = "";
        string PodpisZoradenia => string.Join(";", sorting.Select(s => s.PropertyName + " " + s.Direction));
        public int TopReturnedObjects { get; set; }
        public int SkipReturnedObjects { get; set; }
        public bool SelectDeleted { get; set; }
        public bool LoadingEnabled { get; set; } = true;
        public bool IsLoaded => loaded;
        public bool CaseSensitive { get; set; }
        public bool DeleteObjectOnRemove { get; set; }
        public bool HintCollection { get; set; }
        public CollectionBindingBehavior BindingBehavior { get; set; } = CollectionBindingBehavior.AllowNewAndRemove;
        public string DisplayableProperties { get; set; }
        public object Owner => owner;
        public XPMemberInfo RefProperty => refProperty;
        public event XPCollectionChangedEventHandler CollectionChanged;
        public event ListChangedEventHandler ListChanged;
        protected virtual void OnCollectionChanged(XPCollectionChangedEventArgs args) => CollectionChanged?.Invoke(this, args);
        protected virtual object CreateAddNewInstance() => ObjectClassInfo.CreateNewObject(Session);

        public virtual void Load() { if (!loaded) Reload(); }
        public virtual void Reload()
        {
            items.Clear();
            loaded = true;
            zoradenePodla = PodpisZoradenia;
            if (!LoadingEnabled || Session == null || ObjectClassInfo == null) return;
            if (owner != null && Session.IsNewObject(owner)) { AddPendingChildren(); return; }
            CriteriaOperator crit = criteria;
            var back = refProperty?.GetAssociatedMember();
            if (back != null) crit = GroupOperator.And(new BinaryOperator(new OperandProperty(back.Name), new OperandValue(Session.GetKeyValue(owner)), BinaryOperatorType.Equal), crit);
            foreach (var o in Session.GetObjects(ObjectClassInfo, crit, Sorting, SkipReturnedObjects, TopReturnedObjects, SelectDeleted, false))
                if (!(o is PersistentBase pb && pb.IsDeleted && !SelectDeleted) && (back == null || ReferenceEquals(back.GetValue(o), owner))) items.Add(o);
            if (back != null) AddPendingChildren();
            ListChanged?.Invoke(this, new ListChangedEventArgs(ListChangedType.Reset, -1));
        }
        void AddPendingChildren()
        {
            var back = refProperty?.GetAssociatedMember(); if (back == null) return;
            foreach (var o in Session.GetObjectsToSave().Cast<object>())
                if (ObjectClassInfo.ClassType.IsInstanceOfType(o) && ReferenceEquals(back.GetValue(o), owner) && !items.Contains(o) && !Session.IsObjectMarkedDeleted(o)) items.Add(o);
        }
        void ZoradVPamati()
        {
            zoradenePodla = PodpisZoradenia;
            var ev = new ObjectEvaluator(Session);
            IOrderedEnumerable<object> zoradene = null;
            foreach (var s in sorting)
            {
                var sp = s; Func<object, object> kluc = o => ev.Evaluate(o, sp.Property);
                bool zostupne = sp.Direction == SortingDirection.Descending;
                zoradene = zoradene == null ? (zostupne ? items.OrderByDescending(kluc, Comparer<object>.Default) : items.OrderBy(kluc, Comparer<object>.Default))
                    : (zostupne ? zoradene.ThenByDescending(kluc, Comparer<object>.Default) : zoradene.ThenBy(kluc, Comparer<object>.Default));
            }
            if (zoradene == null) return;
            var zoznam = zoradene.ToList(); items.Clear(); items.AddRange(zoznam);
        }
        // An association's reference set or cleared on a loaded collection: XPO tells the collection's binding (a grid over it shows the row).
        internal void AddInternal(object o) { if (!items.Contains(o)) { items.Add(o); ListChanged?.Invoke(this, new ListChangedEventArgs(ListChangedType.ItemAdded, items.IndexOf(o))); } }
        // A removal is told as XPO tells it, the row deleted at its index (a binding's current row after it moves back).
        internal void RemoveInternal(object o) { var i = items.IndexOf(o); if (i < 0) return; items.RemoveAt(i); ListChanged?.Invoke(this, new ListChangedEventArgs(ListChangedType.ItemDeleted, i)); }
        protected IList<object> Visible
        {
            get
            {
                Load();
                // An object deleted in the session leaves its collections (as XPO drops it), unless they select deleted ones.
                if (!SelectDeleted) items.RemoveAll(o => o is PersistentBase pb && pb.IsDeleted);
                if (PodpisZoradenia != zoradenePodla) ZoradVPamati();
                if (ReferenceEquals(filter, null)) return items;
                var ev = new ObjectEvaluator(Session);
                return items.Where(o => ev.Fit(o, filter)).ToList();
            }
        }
        public int Count => Visible.Count;
        public object this[int index] { get => Visible[index]; set => throw new NotSupportedException(); }
        public virtual int BaseAdd(object newObject)
        {
            Load();
            if (items.Contains(newObject)) return items.IndexOf(newObject);
            OnCollectionChanged(new XPCollectionChangedEventArgs(XPCollectionChangedType.BeforeAdd, newObject));
            var back = refProperty?.GetAssociatedMember();
            if (back != null && !ReferenceEquals(back.GetValue(newObject), owner)) back.SetValue(newObject, owner);
            if (!items.Contains(newObject)) items.Add(newObject);
            var i = items.IndexOf(newObject);
            OnCollectionChanged(new XPCollectionChangedEventArgs(XPCollectionChangedType.AfterAdd, newObject, i));
            ListChanged?.Invoke(this, new ListChangedEventArgs(ListChangedType.ItemAdded, i));
            return i;
        }
        public virtual bool BaseRemove(object theObject)
        {
            Load();
            if (!items.Contains(theObject)) return false;
            OnCollectionChanged(new XPCollectionChangedEventArgs(XPCollectionChangedType.BeforeRemove, theObject));
            var back = refProperty?.GetAssociatedMember();
            items.Remove(theObject);
            if (back != null && ReferenceEquals(back.GetValue(theObject), owner)) back.SetValue(theObject, null);
            if (DeleteObjectOnRemove) Session.Delete(theObject);
            OnCollectionChanged(new XPCollectionChangedEventArgs(XPCollectionChangedType.AfterRemove, theObject));
            ListChanged?.Invoke(this, new ListChangedEventArgs(ListChangedType.Reset, -1));
            return true;
        }
        public int Add(object value) => BaseAdd(value);
        public int BaseIndexOf(object theObject) => Visible.IndexOf(theObject);
        public object BaseGetObject(int index) => Visible[index];
        public object Object(int index) => Visible[index];
        public XPClassInfo GetObjectClassInfo() => ObjectClassInfo;
        public XPCollectionHelper Helper => new XPCollectionHelper(this);
        public void Remove(object value) => BaseRemove(value);
        public void RemoveAt(int index) => BaseRemove(this[index]);
        public bool Contains(object value) => Visible.Contains(value);
        public int IndexOf(object value) => Visible.IndexOf(value);
        public void Insert(int index, object value) => BaseAdd(value);
        public virtual void Clear() { items.Clear(); loaded = true; }
        public void CopyTo(Array array, int index) { foreach (var o in Visible) array.SetValue(o, index++); }
        public IEnumerator GetEnumerator() => Visible.ToList().GetEnumerator();
        public bool IsReadOnly => false;
        public bool IsFixedSize => false;
        public object SyncRoot => this;
        public bool IsSynchronized => false;
        public object AddNew() { var o = CreateAddNewInstance(); BaseAdd(o); return o; }
        public bool AllowNew => (BindingBehavior & CollectionBindingBehavior.AllowNew) != 0;
        public bool AllowEdit => true;
        public bool AllowRemove => (BindingBehavior & CollectionBindingBehavior.AllowRemove) != 0;
        public bool SupportsChangeNotification => true;
        public bool SupportsSearching => false;
        public bool SupportsSorting => true;
        public bool IsSorted => Sorting.Count > 0;
        public PropertyDescriptor SortProperty => null;
        public ListSortDirection SortDirection => ListSortDirection.Ascending;
        public void AddIndex(PropertyDescriptor property) { }
        public void ApplySort(PropertyDescriptor property, ListSortDirection direction) { Sorting = new SortingCollection(new SortProperty(property.Name, direction == ListSortDirection.Ascending ? SortingDirection.Ascending : SortingDirection.Descending)); Reload(); }
        public int Find(PropertyDescriptor property, object key) => -1;
        public void RemoveIndex(PropertyDescriptor property) { }
        public void RemoveSort() { Sorting = new SortingCollection(); }
        public PropertyDescriptorCollection GetItemProperties(PropertyDescriptor[] listAccessors) => ObjectClassInfo == null ? new PropertyDescriptorCollection(new PropertyDescriptor[0]) : TypeDescriptor.GetProperties(ObjectClassInfo.ClassType);
        public string GetListName(PropertyDescriptor[] listAccessors) => ObjectClassInfo?.ClassType.Name ?? "";
        public XPBaseCollection BaseIndexer => this;
        public object Lookup(object key) => Visible.FirstOrDefault(o => Equals(Session.GetKeyValue(o), key));
        /// <summary>
        /// Both methods do nothing in this stub, so ListChanged and CollectionChanged keep firing
        /// between the two calls. In XPO, change notifications are held back until
        /// ResumeChangedEvents is called.
        /// </summary>
        public void SuspendChangedEvents() { } public void ResumeChangedEvents() { }
    }

    public partial class XPCollection : XPBaseCollection
    {
        public XPCollection() { Session = XpoDefault.Session ?? new Session(); } // as the default session of a designer-made collection
        public XPCollection(IContainer container) { container?.Add(this); }
        public XPCollection(Type objType) : this(XpoDefault.Session, objType) { }
        public XPCollection(Type objType, CriteriaOperator theCriteria, params SortProperty[] sortProperties) : this(XpoDefault.Session, objType, theCriteria, sortProperties) { }
        public XPCollection(Session session, Type objType) : this(session, session.GetClassInfo(objType)) { }
        public XPCollection(Session session, XPClassInfo objType) : base(session, objType) { }
        public XPCollection(Session session, Type objType, bool loadingEnabled) : this(session, objType) { LoadingEnabled = loadingEnabled; }
        public XPCollection(Session session, XPClassInfo objType, bool loadingEnabled) : this(session, objType) { LoadingEnabled = loadingEnabled; }
        public XPCollection(Session session, Type objType, CriteriaOperator theCriteria, params SortProperty[] sortProperties) : this(session, session.GetClassInfo(objType), theCriteria, sortProperties) { }
        public XPCollection(Session session, XPClassInfo objType, CriteriaOperator theCriteria, params SortProperty[] sortProperties) : base(session, objType) { Criteria = theCriteria; Sorting = new SortingCollection(sortProperties); }
        public XPCollection(PersistentCriteriaEvaluationBehavior criteriaEvaluationBehavior, Session session, XPClassInfo objType, CriteriaOperator condition, bool selectDeleted) : this(session, objType, condition) { SelectDeleted = selectDeleted; }
        public XPCollection(PersistentCriteriaEvaluationBehavior criteriaEvaluationBehavior, Session session, XPClassInfo objType, CriteriaOperator condition) : this(session, objType, condition) { }
        public XPCollection(PersistentCriteriaEvaluationBehavior criteriaEvaluationBehavior, Session session, Type objType, CriteriaOperator condition) : this(session, objType, condition) { }
        public XPCollection(Session session, object theOwner, XPMemberInfo refProperty) : base(session, refProperty.CollectionElementType) { owner = theOwner; this.refProperty = refProperty; }
        /// <summary>
        /// The caseSensitive argument is ignored in this stub, and CaseSensitive is left unset. In
        /// XPO it sets whether string comparisons in the copy filter are case-sensitive.
        /// </summary>
        public XPCollection(Session session, XPClassInfo objType, IEnumerable originalCollection, CriteriaOperator copyFilter, bool caseSensitive) : base(session, objType) { CopyFrom(originalCollection, copyFilter); }
        public XPCollection(Session session, XPClassInfo objType, IEnumerable originalCollection, CriteriaOperator copyFilter) : this(session, objType, originalCollection, copyFilter, false) { }
        public XPCollection(Session session, XPClassInfo objType, IEnumerable originalCollection) : this(session, objType, originalCollection, null, false) { }
        public XPCollection(Session session, XPBaseCollection originalCollection, CriteriaOperator copyFilter, bool caseSensitive) : base(session, originalCollection.ObjectClassInfo) { CopyFrom(originalCollection, copyFilter); }
        public XPCollection(Session session, XPBaseCollection originalCollection, CriteriaOperator copyFilter) : this(session, originalCollection, copyFilter, false) { }
        public XPCollection(Session session, XPBaseCollection originalCollection) : this(session, originalCollection, null, false) { }
        public XPCollection(XPBaseCollection originalCollection, CriteriaOperator filter, bool caseSensitive) : this(originalCollection.Session, originalCollection, filter, caseSensitive) { }
        public XPCollection(XPBaseCollection originalCollection, CriteriaOperator filter) : this(originalCollection.Session, originalCollection, filter, false) { }
        public XPCollection(XPBaseCollection originalCollection) : this(originalCollection.Session, originalCollection, null, false) { }
        protected XPCollection(XPCollectionHelper helper) { }
        protected void CopyFrom(IEnumerable original, CriteriaOperator copyFilter)
        {
            var ev = new ObjectEvaluator(Session);
            LoadingEnabled = false; Clear();
            foreach (var o in original) if (ev.Fit(o, copyFilter)) items.Add(o);
        }
    }

    public partial class XPCollection<T> : XPBaseCollection, IList<T>
    {
        public XPCollection() : this(XpoDefault.Session) { }
        public XPCollection(Session session) : base(session, session?.GetClassInfo(typeof(T))) { }
        public XPCollection(Session session, bool loadingEnabled) : this(session) { LoadingEnabled = loadingEnabled; }
        public XPCollection(CriteriaOperator theCriteria, params SortProperty[] sortProperties) : this(XpoDefault.Session, theCriteria, sortProperties) { }
        public XPCollection(Session session, CriteriaOperator theCriteria, params SortProperty[] sortProperties) : this(session) { Criteria = theCriteria; Sorting = new SortingCollection(sortProperties); }
        public XPCollection(Session session, object theOwner, XPMemberInfo refProperty) : base(session, refProperty.CollectionElementType ?? session.GetClassInfo(typeof(T))) { owner = theOwner; this.refProperty = refProperty; }
        public XPCollection(Session session, IEnumerable originalCollection, CriteriaOperator copyFilter, bool caseSensitive) : this(session) { CopyFrom(originalCollection, copyFilter); }
        public XPCollection(Session session, IEnumerable originalCollection, CriteriaOperator copyFilter) : this(session, originalCollection, copyFilter, false) { }
        public XPCollection(Session session, IEnumerable originalCollection) : this(session, originalCollection, null, false) { }
        public XPCollection(Session session, XPBaseCollection originalCollection, CriteriaOperator copyFilter, bool caseSensitive) : this(session, (IEnumerable)originalCollection, copyFilter, caseSensitive) { }
        public XPCollection(Session session, XPBaseCollection originalCollection, CriteriaOperator copyFilter) : this(session, (IEnumerable)originalCollection, copyFilter, false) { }
        public XPCollection(Session session, XPBaseCollection originalCollection) : this(session, (IEnumerable)originalCollection, null, false) { }
        public XPCollection(XPBaseCollection originalCollection, CriteriaOperator filter, bool caseSensitive) : this(originalCollection.Session, (IEnumerable)originalCollection, filter, caseSensitive) { }
        public XPCollection(XPBaseCollection originalCollection, CriteriaOperator filter) : this(originalCollection.Session, (IEnumerable)originalCollection, filter, false) { }
        public XPCollection(XPBaseCollection originalCollection) : this(originalCollection.Session, (IEnumerable)originalCollection, null, false) { }
        public XPCollection(PersistentCriteriaEvaluationBehavior criteriaEvaluationBehavior, Session session, CriteriaOperator condition, bool selectDeleted) : this(session, condition) { SelectDeleted = selectDeleted; }
        public XPCollection(PersistentCriteriaEvaluationBehavior criteriaEvaluationBehavior, Session session, CriteriaOperator condition) : this(session, condition) { }
        void CopyFrom(IEnumerable original, CriteriaOperator copyFilter)
        {
            var ev = new ObjectEvaluator(Session);
            LoadingEnabled = false; Clear();
            foreach (var o in original) if (ev.Fit(o, copyFilter)) items.Add(o);
        }
        public new T this[int index] { get => (T)base[index]; set => throw new NotSupportedException(); }
        public int Add(T newObject) => BaseAdd(newObject);
        void ICollection<T>.Add(T item) => BaseAdd(item);
        public bool Remove(T theObject) => BaseRemove(theObject);
        public bool Contains(T theObject) => base.Contains(theObject);
        public int IndexOf(T theObject) => base.IndexOf(theObject);
        public void Insert(int index, T item) => BaseAdd(item);
        public void AddRange(IEnumerable<T> objects) { foreach (var o in objects) BaseAdd(o); }
        public void CopyTo(T[] array, int arrayIndex) { foreach (var o in Visible) array[arrayIndex++] = (T)o; }
        public new IEnumerator<T> GetEnumerator() => Visible.Cast<T>().ToList().GetEnumerator();
        IEnumerator<T> IEnumerable<T>.GetEnumerator() => GetEnumerator();
        public T Lookup(object key) => (T)base.Lookup(key);
        public new T Object(int index) => (T)base.Object(index);
    }

    public partial class ViewProperty
    {
        public ViewProperty() { }
        public ViewProperty(string name, SortDirection sorting, string property, bool group, bool fetch) : this(name, sorting, CriteriaOperator.Parse(property), group, fetch) { }
        public ViewProperty(string name, SortDirection sorting, CriteriaOperator property, bool group, bool fetch) { Name = name; Sorting = sorting; Property = property; Group = group; Fetch = fetch; }
        public string Name { get; set; }
        public SortDirection Sorting { get; set; }
        public CriteriaOperator Property { get; set; }
        public string PropertyString { get => CriteriaOperator.ToString(Property); set => Property = CriteriaOperator.Parse(value); }
        public bool Group { get; set; }
        public bool Fetch { get; set; } = true;
    }
    public enum SortDirection { None, Ascending, Descending }
    public partial class ViewPropertiesCollection : List<ViewProperty>
    {
        public ViewProperty this[string name] => this.FirstOrDefault(p => p.Name == name);
        public ViewProperty Add(string name, string property) { var p = new ViewProperty(name, SortDirection.None, property, false, true); Add(p); return p; }
    }
    public partial class ViewRecord : ICustomTypeDescriptor
    {
        readonly XPView view; readonly object[] values;
        public ViewRecord(XPView view, object[] values) { this.view = view; this.values = values; }
        public object this[int index] => values[index];
        public object this[string name] { get { int i = view.Properties.FindIndex(p => p.Name == name); if (i < 0) throw new ArgumentException("No view property " + name); return values[i]; } }
        public object this[CriteriaOperator property] { get { int i = view.Properties.FindIndex(p => CriteriaOperator.CriterionEquals(p.Property, property)); return i < 0 ? null : values[i]; } }
        public object GetObject() => view.ObjectClassInfo.KeyProperty == null ? null : view.Session.GetObjectByKey(view.ObjectClassInfo, this[view.ObjectClassInfo.KeyProperty.Name]);
        public XPView View => view;
        AttributeCollection ICustomTypeDescriptor.GetAttributes() => AttributeCollection.Empty;
        string ICustomTypeDescriptor.GetClassName() => nameof(ViewRecord);
        string ICustomTypeDescriptor.GetComponentName() => null;
        TypeConverter ICustomTypeDescriptor.GetConverter() => null;
        EventDescriptor ICustomTypeDescriptor.GetDefaultEvent() => null;
        PropertyDescriptor ICustomTypeDescriptor.GetDefaultProperty() => null;
        object ICustomTypeDescriptor.GetEditor(Type editorBaseType) => null;
        EventDescriptorCollection ICustomTypeDescriptor.GetEvents() => EventDescriptorCollection.Empty;
        EventDescriptorCollection ICustomTypeDescriptor.GetEvents(Attribute[] attributes) => EventDescriptorCollection.Empty;
        PropertyDescriptorCollection ICustomTypeDescriptor.GetProperties() => view.GetItemProperties(null);
        PropertyDescriptorCollection ICustomTypeDescriptor.GetProperties(Attribute[] attributes) => view.GetItemProperties(null);
        object ICustomTypeDescriptor.GetPropertyOwner(PropertyDescriptor pd) => this;
    }
    sealed class ViewRecordPropertyDescriptor : PropertyDescriptor
    {
        readonly int index;
        public ViewRecordPropertyDescriptor(string name, int index) : base(name, null) { this.index = index; }
        public override Type ComponentType => typeof(ViewRecord);
        public override bool IsReadOnly => true;
        public override Type PropertyType => typeof(object);
        public override bool CanResetValue(object component) => false;
        public override object GetValue(object component) => ((ViewRecord)component)[index];
        public override void ResetValue(object component) { }
        public override void SetValue(object component, object value) { }
        public override bool ShouldSerializeValue(object component) => false;
    }

    public partial class XPView : Component, IList, ITypedList, IBindingList, ISessionProvider
    {
        List<ViewRecord> records; XPClassInfo classInfo; CriteriaOperator criteria;
        public XPView() { }
        public XPView(IContainer container) { container?.Add(this); }
        public XPView(Session session, Type objType) : this(session, session.GetClassInfo(objType)) { }
        public XPView(Session session, XPClassInfo objType) { Session = session; classInfo = objType; }
        public XPView(Session session, XPClassInfo info, CriteriaOperatorCollection properties, CriteriaOperator criteria) : this(session, info) { foreach (var p in properties) AddProperty(p.ToString(), p); Criteria = criteria; }
        public XPView(Session session, XPClassInfo info, CriteriaOperatorCollection properties, CriteriaOperator criteria, CriteriaOperator groupCriteria) : this(session, info, properties, criteria) { GroupCriteria = groupCriteria; }
        public XPView(Session session, Type objType, CriteriaOperatorCollection properties, CriteriaOperator criteria) : this(session, session.GetClassInfo(objType), properties, criteria) { }
        public XPView(Session session, Type objType, string properties, CriteriaOperator criteria) : this(session, session.GetClassInfo(objType), properties, criteria) { }
        public XPView(Session session, XPClassInfo info, string properties, CriteriaOperator criteria) : this(session, info) { foreach (var p in properties.Split(';').Where(x => x.Trim().Length > 0)) AddProperty(p.Trim(), p.Trim()); Criteria = criteria; }
        public Session Session { get; set; }
        public XPClassInfo ObjectClassInfo { get => classInfo; set { classInfo = value; records = null; } }
        public Type ObjectType { get => classInfo?.ClassType; set { classInfo = value == null ? null : Session.GetClassInfo(value); records = null; } }
        public ViewPropertiesCollection Properties { get; } = new ViewPropertiesCollection();
        public CriteriaOperator Criteria { get => criteria; set { criteria = value; records = null; } }
        public CriteriaOperator Filter { get; set; }
        public CriteriaOperator GroupCriteria { get; set; }
        public SortingCollection Sorting { get; set; } = new SortingCollection();
        public int TopReturnedRecords { get; set; }
        public int SkipReturnedRecords { get; set; }
        public bool SelectDeleted { get; set; }
        public bool IsLoaded => records != null;
        public ViewProperty AddProperty(string name, string property) => AddProperty(name, CriteriaOperator.Parse(property), false, true, Xpo.SortDirection.None);
        public ViewProperty AddProperty(string name, CriteriaOperator property) => AddProperty(name, property, false, true, Xpo.SortDirection.None);
        public ViewProperty AddProperty(string name) => AddProperty(name, new OperandProperty(name));
        public ViewProperty AddProperty(string name, string property, bool group) => AddProperty(name, CriteriaOperator.Parse(property), group, true, Xpo.SortDirection.None);
        public ViewProperty AddProperty(string name, CriteriaOperator property, bool group) => AddProperty(name, property, group, true, Xpo.SortDirection.None);
        public ViewProperty AddProperty(string name, string property, bool group, bool fetch, Xpo.SortDirection sorting) => AddProperty(name, CriteriaOperator.Parse(property), group, fetch, sorting);
        public ViewProperty AddProperty(string name, CriteriaOperator property, bool group, bool fetch, Xpo.SortDirection sorting)
        { var p = new ViewProperty(name, sorting, property, group, fetch); Properties.Add(p); records = null; return p; }
        public void Reload()
        {
            var props = new CriteriaOperatorCollection(Properties.Select(p => p.Property));
            var groups = new CriteriaOperatorCollection(Properties.Where(p => p.Group).Select(p => p.Property));
            var sorting = new SortingCollection((Sorting ?? new SortingCollection()).ToArray());
            foreach (var p in Properties.Where(p => p.Sorting != Xpo.SortDirection.None)) sorting.Add(new SortProperty(p.Property, p.Sorting == Xpo.SortDirection.Descending ? SortingDirection.Descending : SortingDirection.Ascending));
            var rows = Session.SelectData(classInfo, props, criteria, groups.Count > 0 ? groups : null, GroupCriteria, SelectDeleted, SkipReturnedRecords, TopReturnedRecords, sorting);
            records = rows.Select(r => new ViewRecord(this, r)).ToList();
            if (!ReferenceEquals(Filter, null)) { var ev = new ObjectEvaluator(Session); records = records.Where(r => ev.Fit(r, Filter)).ToList(); }
            ListChanged?.Invoke(this, new ListChangedEventArgs(ListChangedType.Reset, -1));
        }
        List<ViewRecord> Records { get { if (records == null) Reload(); return records; } }
        public int Count => Records.Count;
        public ViewRecord this[int index] => Records[index];
        object IList.this[int index] { get => Records[index]; set => throw new NotSupportedException(); }
        public IEnumerator GetEnumerator() => Records.GetEnumerator();
        public int Add(object value) => throw new NotSupportedException();
        public void Clear() { records = new List<ViewRecord>(); }
        public bool Contains(object value) => Records.Contains(value as ViewRecord);
        public int IndexOf(object value) => Records.IndexOf(value as ViewRecord);
        public void Insert(int index, object value) => throw new NotSupportedException();
        public void Remove(object value) => throw new NotSupportedException();
        public void RemoveAt(int index) => throw new NotSupportedException();
        public bool IsReadOnly => true; public bool IsFixedSize => true; public object SyncRoot => this; public bool IsSynchronized => false;
        public void CopyTo(Array array, int index) { foreach (var r in Records) array.SetValue(r, index++); }
        public PropertyDescriptorCollection GetItemProperties(PropertyDescriptor[] listAccessors) => new PropertyDescriptorCollection(Properties.Select((p, i) => (PropertyDescriptor)new ViewRecordPropertyDescriptor(p.Name, i)).ToArray());
        public string GetListName(PropertyDescriptor[] listAccessors) => "";
        public object AddNew() => throw new NotSupportedException();
        public bool AllowNew => false; public bool AllowEdit => false; public bool AllowRemove => false; public bool SupportsChangeNotification => false; public bool SupportsSearching => false; public bool SupportsSorting => false;
        public bool IsSorted => false; public PropertyDescriptor SortProperty => null; public ListSortDirection SortDirection => ListSortDirection.Ascending;
        public event ListChangedEventHandler ListChanged;
        public void AddIndex(PropertyDescriptor property) { } public void ApplySort(PropertyDescriptor property, ListSortDirection direction) { } public int Find(PropertyDescriptor property, object key) => -1;
        public void RemoveIndex(PropertyDescriptor property) { } public void RemoveSort() { }
    }

    /// <summary>LINQ over the persistent objects of T: loads them through the session and evaluates in memory.</summary>
    public partial class XPQueryBase { protected readonly Session session; protected XPQueryBase(Session session) { this.session = session; } public Session Session => session; }
    public partial class XPQuery<T> : XPQueryBase, IEnumerable<T>
    {
        readonly bool inTransaction;
        public XPQuery(Session session) : base(session) { }
        public XPQuery(Session session, bool inTransaction) : base(session) { this.inTransaction = inTransaction; }
        public XPQuery(IDataLayer dataLayer) : base(new Session(dataLayer)) { }
        IEnumerable<T> Load()
        {
            var ci = session.GetClassInfo(typeof(T));
            var objs = inTransaction ? session.GetObjectsInTransaction(ci, null, false) : session.GetObjects(ci, null, null, 0, false, false);
            return objs.Cast<object>().Where(o => !(o is PersistentBase pb && pb.IsDeleted)).Cast<T>();
        }
        public virtual IEnumerator<T> GetEnumerator() => Load().ToList().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
        /// <summary>
        /// Every object of T is loaded into a list first, and a LINQ-to-Objects queryable is
        /// returned over it, so Where, OrderBy and the rest run in memory. XPO's XPQuery instead
        /// translates such queries into criteria that the data store runs.
        /// </summary>
        public virtual IQueryable<T> AsQueryable() => Load().ToList().AsQueryable();
        /// <summary>
        /// The criteria argument is ignored in this stub, so the returned query covers every object
        /// of T. XPO applies the criteria to the query it returns.
        /// </summary>
        public static XPQuery<T> TransformExpression(Session session, CriteriaOperator criteria) => new XPQuery<T>(session);
    }

    public static partial class XpoDefault
    {
        static XPDictionary dictionary;
        public static IDataLayer DataLayer { get; set; }
        public static Session Session { get; set; }
        public static string ConnectionString { get; set; }
        public static bool TrackPropertiesModifications { get; set; }
        public static OptimisticLockingReadBehavior OptimisticLockingReadBehavior { get; set; }
        public static IdentityMapBehavior IdentityMapBehavior { get; set; }
        public static bool UseFastAccessors { get; set; } = true;
        public static bool DefaultCaseSensitive { get; set; }
        public static bool RegisterBonusProviders() => true;
        public static XPDictionary Dictionary { get => dictionary ?? (dictionary = new ReflectionDictionary()); set => dictionary = value; }
        public static XPDictionary GetDictionary() => Dictionary;
        public static IDataStore GetConnectionProvider(string connectionString, AutoCreateOption defaultAutoCreateOption) => GetConnectionProvider(connectionString, defaultAutoCreateOption, out _);
        public static IDataStore GetConnectionProvider(string connectionString, AutoCreateOption defaultAutoCreateOption, out IDisposable[] objectsToDisposeOnDisconnect)
        {
            var provider = ConnectionStringParser.Get(connectionString, DataStoreBase.XpoProviderTypeParameterName) ?? throw new ArgumentException("The connection string names no XpoProvider: " + connectionString);
            // As XPO does, the provider gets the connection string without its XpoProvider part.
            return DataStoreBase.QueryDataStore(provider, ConnectionStringParser.Remove(connectionString, DataStoreBase.XpoProviderTypeParameterName), defaultAutoCreateOption, out objectsToDisposeOnDisconnect);
        }
        public static IDataStore GetConnectionProvider(System.Data.IDbConnection connection, AutoCreateOption autoCreateOption) => DataStoreBase.QueryDataStore(connection, autoCreateOption);
        public static IDataLayer GetDataLayer(string connectionString, AutoCreateOption defaultAutoCreateOption) => GetDataLayer(connectionString, Dictionary, defaultAutoCreateOption);
        public static IDataLayer GetDataLayer(string connectionString, XPDictionary dictionary, AutoCreateOption defaultAutoCreateOption) => new SimpleDataLayer(dictionary, GetConnectionProvider(connectionString, defaultAutoCreateOption));
        public static IDataLayer GetDataLayer(string connectionString, XPDictionary dictionary, AutoCreateOption defaultAutoCreateOption, out IDisposable[] objectsToDisposeOnDisconnect) => new SimpleDataLayer(dictionary, GetConnectionProvider(connectionString, defaultAutoCreateOption, out objectsToDisposeOnDisconnect));
        public static IDataLayer GetDataLayer(System.Data.IDbConnection connection, AutoCreateOption autoCreateOption) => new SimpleDataLayer(Dictionary, GetConnectionProvider(connection, autoCreateOption));
        public static IDataLayer GetDataLayer(System.Data.IDbConnection connection, XPDictionary dictionary, AutoCreateOption autoCreateOption) => new SimpleDataLayer(dictionary, GetConnectionProvider(connection, autoCreateOption));
    }
}

namespace DevExpress.Xpo.Helpers
{
    public partial class XPCollectionHelper
    {
        readonly XPBaseCollection owner;
        public XPCollectionHelper() { }
        public XPCollectionHelper(XPBaseCollection owner) { this.owner = owner; }
        public XPClassInfo ObjectClassInfo => owner?.ObjectClassInfo;
        public Session Session => owner?.Session;
    }
}
