// Stands in for XPO's Session and UnitOfWork (DevExpress.Xpo): identity map, loading objects through
// the object layer, saving/deleting with optimistic locking and deferred deletion, transactions,
// Evaluate/SelectData and SQL passed through to the data store.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Linq;
using System.Reflection;
using DevExpress.Data.Filtering;
using DevExpress.Xpo.DB;
using DevExpress.Xpo.DB.Exceptions;
using DevExpress.Xpo.Helpers;
using DevExpress.Xpo.Metadata;

namespace DevExpress.Xpo
{
    public enum LockingOption { None, Optimistic }
    public enum OptimisticLockingReadBehavior { Default, Ignore, ReloadObject, Mixed, ThrowException, MergeCollisionIgnore, MergeCollisionThrowException, MergeCollisionReload, ConfigureLockingOnTransaction }
    public enum PersistentCriteriaEvaluationBehavior { BeforeTransaction, InTransaction }
    public enum IdentityMapBehavior { Default, Weak, Strong }

    public partial class ObjectManipulationEventArgs : EventArgs
    {
        public ObjectManipulationEventArgs(object theObject) { Object = theObject; }
        public ObjectManipulationEventArgs(Session session, object theObject) : this(theObject) { Session = session; }
        public object Object { get; } public Session Session { get; }
    }
    public partial class ObjectsManipulationEventArgs : EventArgs
    {
        public ObjectsManipulationEventArgs(Session session, ICollection objects) { Session = session; Objects = objects; }
        public ICollection Objects { get; } public Session Session { get; }
    }
    public partial class SessionManipulationEventArgs : EventArgs { public SessionManipulationEventArgs(Session session) { Session = session; } public Session Session { get; } }
    public partial class SessionOperationFailEventArgs : EventArgs { public SessionOperationFailEventArgs(Exception e) { Exception = e; } public Exception Exception { get; } public bool Handled { get; set; } }
    public delegate void ObjectManipulationEventHandler(object sender, ObjectManipulationEventArgs e);
    public delegate void ObjectsManipulationEventHandler(object sender, ObjectsManipulationEventArgs e);
    public delegate void SessionManipulationEventHandler(object sender, SessionManipulationEventArgs e);
    public delegate void SessionOperationFailEventHandler(object sender, SessionOperationFailEventArgs e);

    public partial class SortProperty
    {
        public SortProperty() { }
        public SortProperty(string propertyName, SortingDirection direction) : this(new OperandProperty(propertyName), direction) { }
        public SortProperty(CriteriaOperator property, SortingDirection direction) { Property = property; Direction = direction; }
        public CriteriaOperator Property { get; set; }
        public string PropertyName { get => (Property as OperandProperty)?.PropertyName ?? CriteriaOperator.ToString(Property); set => Property = CriteriaOperator.Parse(value); }
        public SortingDirection Direction { get; set; }
    }
    public partial class SortingCollection : List<SortProperty>
    {
        public SortingCollection() { }
        public SortingCollection(params SortProperty[] sortProperties) { if (sortProperties != null) AddRange(sortProperties.Where(s => s != null)); }
        public SortingCollection(object owner, params SortProperty[] sortProperties) : this(sortProperties) { }
        public new SortProperty this[int index] { get => base[index]; set => base[index] = value; }
    }

    public partial class ObjectsQuery
    {
        public ObjectsQuery(XPClassInfo classInfo, CriteriaOperator criteria, SortingCollection sorting, int skipSelectedRecords, int topSelectedRecords, CollectionCriteriaPatcher collectionCriteriaPatcher, bool force)
        { ClassInfo = classInfo; Criteria = criteria; Sorting = sorting; SkipSelectedRecords = skipSelectedRecords; TopSelectedRecords = topSelectedRecords; CollectionCriteriaPatcher = collectionCriteriaPatcher ?? new CollectionCriteriaPatcher(false); Force = force; }
        public ObjectsQuery(XPClassInfo classInfo, CriteriaOperator criteria, SortingCollection sorting, int topSelectedRecords, CollectionCriteriaPatcher collectionCriteriaPatcher, bool force)
            : this(classInfo, criteria, sorting, 0, topSelectedRecords, collectionCriteriaPatcher, force) { }
        public XPClassInfo ClassInfo; public CriteriaOperator Criteria; public SortingCollection Sorting; public int SkipSelectedRecords, TopSelectedRecords; public CollectionCriteriaPatcher CollectionCriteriaPatcher; public bool Force;
    }
    public partial class CollectionCriteriaPatcher
    {
        public CollectionCriteriaPatcher(bool selectDeleted) { SelectDeleted = selectDeleted; }
        public CollectionCriteriaPatcher(bool selectDeleted, object typesManager) : this(selectDeleted) { }
        public bool SelectDeleted { get; }
    }

    public interface IDataLayer : IDisposable
    {
        XPDictionary Dictionary { get; }
        IDataStore ConnectionProvider { get; }
        IDbConnection Connection { get; }
        AutoCreateOption AutoCreateOption { get; }
        SelectedData SelectData(params SelectStatement[] selects);
        ModificationResult ModifyData(params ModificationStatement[] dmlStatements);
        UpdateSchemaResult UpdateSchema(bool dontCreateIfFirstTableNotExist, params XPClassInfo[] types);
        IDbCommand CreateCommand();
    }
    public interface IObjectLayer
    {
        ICollection[] LoadObjects(Session session, ObjectsQuery[] queries);
        object LoadObjectsAsync(Session session, ObjectsQuery[] queries, AsyncLoadObjectsCallback callback);
        List<object[]> SelectData(Session session, ObjectsQuery query, CriteriaOperatorCollection properties, CriteriaOperatorCollection groupProperties, CriteriaOperator groupCriteria);
        object SelectDataAsync(Session session, ObjectsQuery query, CriteriaOperatorCollection properties, CriteriaOperatorCollection groupProperties, CriteriaOperator groupCriteria, AsyncSelectDataCallback callback);
        IDataLayer DataLayer { get; }
        XPDictionary Dictionary { get; }
    }
    public delegate void AsyncSelectDataCallback(List<object[]> result, Exception ex);

    /// <summary>A data layer: hands statements to its data store and keeps the schema of the classes it has met up to date.</summary>
    public abstract partial class BaseDataLayer : IDataLayer, ICommandChannel
    {
        readonly HashSet<string> updated = new HashSet<string>();
        protected BaseDataLayer(XPDictionary dictionary, IDataStore provider) { Dictionary = dictionary ?? XpoDefault.GetDictionary(); ConnectionProvider = provider; Pouzi(provider, 1); }
        public XPDictionary Dictionary { get; }
        public IDataStore ConnectionProvider { get; }
        public IDbConnection Connection => (ConnectionProvider as ISqlDataStore)?.Connection;
        public virtual AutoCreateOption AutoCreateOption => ConnectionProvider.AutoCreateOption;
        public virtual IDbCommand CreateCommand() => (ConnectionProvider as ISqlDataStore)?.CreateCommand();
        public virtual SelectedData SelectData(params SelectStatement[] selects) => ConnectionProvider.SelectData(selects);
        public virtual ModificationResult ModifyData(params ModificationStatement[] dmlStatements) => ConnectionProvider.ModifyData(dmlStatements);
        public virtual UpdateSchemaResult UpdateSchema(bool dontCreateIfFirstTableNotExist, params XPClassInfo[] types)
        {
            var todo = types.Where(t => t.IsPersistent && t.Table != null).ToArray();
            lock (updated)
            {
                var fresh = todo.Where(t => !updated.Contains(t.FullName)).ToArray();
                if (fresh.Length == 0) return UpdateSchemaResult.SchemaExists;
                var r = ConnectionProvider.UpdateSchema(dontCreateIfFirstTableNotExist, Dictionary.GetDataStoreSchema(fresh));
                if (r == UpdateSchemaResult.SchemaExists) foreach (var t in fresh) updated.Add(t.FullName);
                return r;
            }
        }
        internal void EnsureSchema(XPClassInfo ci)
        {
            if (ci == null || !ci.IsPersistent || ci.Table == null) return;
            if (AutoCreateOption == AutoCreateOption.None || AutoCreateOption == AutoCreateOption.SchemaAlreadyExists) return;
            lock (updated) if (updated.Contains(ci.FullName)) return;
            UpdateSchema(false, ci);
        }
        public void ClearStatesCache() { lock (updated) updated.Clear(); }
        object ICommandChannel.Do(string command, object args) => Do(command, args);
        protected virtual object Do(string command, object args)
        {
            if (ConnectionProvider is ICommandChannel ch) return ch.Do(command, args);
            throw new NotSupportedException("The data store does not take commands: " + command);
        }
        public virtual void Dispose() { if (Uvolni()) (ConnectionProvider as IDisposable)?.Dispose(); }
    }
    public partial class SimpleDataLayer : BaseDataLayer
    {
        /// <summary>
        /// Nothing in this stub reads this flag, so setting it changes nothing. In XPO it switches
        /// off the layer's checks against reentrant and cross-thread use, and this stub has no such
        /// checks.
        /// </summary>
        public static bool SuppressReentrancyAndThreadSafetyCheck { get; set; }
        public SimpleDataLayer(IDataStore provider) : base(null, provider) { }
        public SimpleDataLayer(XPDictionary dictionary, IDataStore provider) : base(dictionary, provider) { }
    }
    public partial class ThreadSafeDataLayer : BaseDataLayer
    {
        readonly object sync = new object();
        public ThreadSafeDataLayer(XPDictionary dictionary, IDataStore provider) : base(dictionary, provider) { }
        public ThreadSafeDataLayer(XPDictionary dictionary, IDataStore provider, params Assembly[] persistentObjectsAssemblies) : base(dictionary, provider) { dictionary?.CollectClassInfos(persistentObjectsAssemblies); }
        public override SelectedData SelectData(params SelectStatement[] selects) { lock (sync) return base.SelectData(selects); }
        public override ModificationResult ModifyData(params ModificationStatement[] dmlStatements) { lock (sync) return base.ModifyData(dmlStatements); }
        protected override object Do(string command, object args) { lock (sync) return base.Do(command, args); }
    }

    /// <summary>The object layer: turns object queries into statements for the data layer and rows into objects.</summary>
    public partial class SimpleObjectLayer : IObjectLayer
    {
        public SimpleObjectLayer(IDataLayer dataLayer) { DataLayer = dataLayer; }
        public IDataLayer DataLayer { get; }
        public XPDictionary Dictionary => DataLayer.Dictionary;
        public Session Uow { get; set; }
        public virtual ICollection[] LoadObjects(Session session, ObjectsQuery[] queries) => queries.Select(q => (ICollection)session.LoadObjectsCore(q)).ToArray();
        /// <summary>
        /// Runs the load on the calling thread, calls the callback before returning, and returns
        /// null. XPO instead loads in the background and calls back later.
        /// </summary>
        public virtual object LoadObjectsAsync(Session session, ObjectsQuery[] queries, AsyncLoadObjectsCallback callback) { var r = LoadObjects(session, queries); callback?.Invoke(r, null); return null; }
        public virtual List<object[]> SelectData(Session session, ObjectsQuery query, CriteriaOperatorCollection properties, CriteriaOperatorCollection groupProperties, CriteriaOperator groupCriteria)
            => session.SelectDataCore(query, properties, groupProperties, groupCriteria);
        /// <summary>
        /// As with LoadObjectsAsync, the select runs synchronously, the callback fires before the
        /// method returns, and the result is null rather than an object standing for a pending
        /// request.
        /// </summary>
        public virtual object SelectDataAsync(Session session, ObjectsQuery query, CriteriaOperatorCollection properties, CriteriaOperatorCollection groupProperties, CriteriaOperator groupCriteria, AsyncSelectDataCallback callback)
        { var r = SelectData(session, query, properties, groupProperties, groupCriteria); callback?.Invoke(r, null); return null; }
    }

    [ToolboxItem(false)]
    public partial class Session : Component
    {
        readonly Dictionary<string, object> identityMap = new Dictionary<string, object>();
        readonly List<object> toSave = new List<object>();
        readonly List<object> toDelete = new List<object>();
        internal int loadingDepth;
        bool inTransaction, committing, preparingSave, notifyingSaved;
        bool commitAgain; // a commit asked for from OnSaved of the flush under way (the asset card's depreciation plan)
        IDisposable[] disposeOnDisconnect;
        IDataLayer dataLayer; IObjectLayer objectLayer;
        string connectionString; IDbConnection connection;
        static readonly Random gcRandom = new Random();

        public Session() : this((IDataLayer)null, null) { }
        public Session(IContainer container) : this() { container?.Add(this); }
        public Session(XPDictionary dictionary) : this() { this.dictionary = dictionary; }
        public Session(IDataLayer layer, params IDisposable[] disposeOnDisconnect) { dataLayer = layer; this.disposeOnDisconnect = disposeOnDisconnect; }
        public Session(IDataLayer layer) : this(layer, null) { }
        public Session(IObjectLayer layer, params IDisposable[] disposeOnDisconnect) { objectLayer = layer; dataLayer = layer?.DataLayer; this.disposeOnDisconnect = disposeOnDisconnect; }
        // A layer passed under the program's own layer interface (a data layer that is also an
        // IDataLayer or IObjectLayer): taken as whichever of the two it is.
        public Session(object layer, params IDisposable[] disposeOnDisconnect)
        {
            if (layer is IObjectLayer ol) { objectLayer = ol; dataLayer = ol.DataLayer; }
            else dataLayer = (IDataLayer)layer;
            this.disposeOnDisconnect = disposeOnDisconnect;
        }
        XPDictionary dictionary;

        public IDataLayer DataLayer
        {
            get
            {
                if (dataLayer == null && objectLayer == null)
                {
                    if (connection != null) dataLayer = new SimpleDataLayer(Dictionary, DataStoreBase.QueryDataStore(connection, AutoCreateOption));
                    else if (!string.IsNullOrEmpty(connectionString)) dataLayer = XpoDefault.GetDataLayer(connectionString, Dictionary, AutoCreateOption);
                    else dataLayer = XpoDefault.DataLayer;
                    if (dataLayer == null) throw new InvalidOperationException("The session has no data layer: set XpoDefault.DataLayer or a connection string.");
                }
                return dataLayer ?? objectLayer.DataLayer;
            }
        }
        public IObjectLayer ObjectLayer => objectLayer ?? (objectLayer = new SimpleObjectLayer(DataLayer));
        public XPDictionary Dictionary => dictionary ?? dataLayer?.Dictionary ?? objectLayer?.Dictionary ?? XpoDefault.GetDictionary();
        public IDataStore ConnectionProvider => DataLayer.ConnectionProvider;
        public IDbConnection Connection { get => connection ?? dataLayer?.Connection; set { connection = value; dataLayer = null; } }
        public string ConnectionString { get => connectionString ?? Connection?.ConnectionString; set { connectionString = value; dataLayer = null; } }
        public AutoCreateOption AutoCreateOption { get; set; } = AutoCreateOption.DatabaseAndSchema;
        public LockingOption LockingOption { get; set; } = LockingOption.Optimistic;
        public OptimisticLockingReadBehavior OptimisticLockingReadBehavior { get; set; } = OptimisticLockingReadBehavior.Default;
        /// <summary>
        /// Nothing in this stub reads this. Updates carry only the members changed since they were
        /// read unless a subclass overrides TrackAllMembers. In XPO, updates carry every member
        /// unless this is true.
        /// </summary>
        public bool TrackPropertiesModifications { get; set; }
        /// <summary>
        /// Nothing in this stub reads this; string comparisons follow whatever the data store and
        /// ObjectEvaluator do. In XPO it sets whether in-memory criteria evaluation compares
        /// strings with case.
        /// </summary>
        public bool CaseSensitive { get; set; }
        /// <summary>
        /// Nothing in this stub reads this. The identity map is a plain dictionary holding strong
        /// references, so loaded objects stay until DropIdentityMap or Dispose. In XPO, weak
        /// behavior lets unused objects be collected.
        /// </summary>
        public IdentityMapBehavior IdentityMapBehavior { get; set; }
        public bool IsConnected => dataLayer != null || objectLayer != null;
        public bool IsObjectsLoading => loadingDepth > 0;
        public bool IsObjectsSaving => committing;
        public virtual bool InTransaction => inTransaction;
        /// <summary>
        /// Always false here, even inside a designer, whereas XPO reports whether the session sits
        /// in a design-time host.
        /// </summary>
        public bool IsDesignMode => false;
        public bool IsDisposed { get; private set; }
        public object Tag { get; set; }

        public event ObjectManipulationEventHandler ObjectSaving, ObjectSaved, ObjectDeleting, ObjectDeleted, ObjectLoaded, ObjectLoading;
        public event ObjectsManipulationEventHandler ObjectsSaved;
        public event SessionManipulationEventHandler BeforeFlushChanges, AfterFlushChanges, BeforeCommitTransaction, AfterCommitTransaction, BeforeRollbackTransaction, AfterRollbackTransaction, BeforeBeginTransaction, AfterBeginTransaction;
        public event SessionOperationFailEventHandler FailedCommitTransaction, FailedFlushChanges;
        public event ObjectChangeEventHandler ObjectChanged;

        BaseDataLayer Base => DataLayer as BaseDataLayer;
        public void EnsureSchema(XPClassInfo ci) => Base?.EnsureSchema(ci);

        // ---------- class info helpers
        public XPClassInfo GetClassInfo(object theObject) => theObject is XPClassInfo ci ? ci : Dictionary.GetClassInfo(theObject is Type t ? t : theObject.GetType());
        public XPClassInfo GetClassInfo(Type classType) => Dictionary.GetClassInfo(classType);
        public XPClassInfo GetClassInfo<T>() => Dictionary.GetClassInfo(typeof(T));
        public XPClassInfo GetClassInfo(string assemblyName, string className) => Dictionary.GetClassInfo(assemblyName, className);
        public object GetKeyValue(object theObject) => theObject == null ? null : GetClassInfo(theObject).KeyProperty?.GetValue(theObject);
        static string MapKey(XPClassInfo ci, object key) => ci.TableName + "|" + (key is Guid g ? g.ToString() : Convert.ToString(key, System.Globalization.CultureInfo.InvariantCulture));

        // ---------- new / changed objects
        internal void RegisterNewObject(PersistentBase obj)
        {
            if (!toSave.Contains(obj) && (InTransaction || this is UnitOfWork)) toSave.Add(obj);
        }
        internal void OnObjectChanged(PersistentBase obj)
        {
            if ((InTransaction || this is UnitOfWork) && !obj.IsDeleted && !toSave.Contains(obj) && (!committing || preparingSave || notifyingSaved)) toSave.Add(obj);
            ObjectChanged?.Invoke(this, new ObjectChangeEventArgs(this, obj, ObjectChangeReason.PropertyChanged, null, null, null));
        }
        internal void OnReferenceChanged(PersistentBase obj, XPMemberInfo member, object oldOwner, object newOwner)
        {
            var coll = member.GetAssociatedMember(); if (coll == null) return;
            if (oldOwner is PersistentBase o && o.collections.TryGetValue(coll.Name, out var oc) && oc.IsLoaded) oc.RemoveInternal(obj);
            if (newOwner is PersistentBase n && n.collections.TryGetValue(coll.Name, out var nc) && nc.IsLoaded) nc.AddInternal(obj);
        }
        // As in XPO, a loaded object whose key was changed is not found under its key: it is saved as a new row.
        public bool IsNewObject(object theObject) => theObject is PersistentBase pb ? pb.isNew || pb.modifiedOld.ContainsKey(pb.ClassInfo.KeyProperty.Name) : GetKeyValue(theObject) == null;
        public bool IsObjectToSave(object theObject) => toSave.Contains(theObject);
        /// <summary>
        /// includeParent is ignored and only this session's own list is checked. Unlike XPO, this
        /// stub's NestedUnitOfWork keeps no link from its lists to the parent's pending objects.
        /// </summary>
        public bool IsObjectToSave(object theObject, bool includeParent) => IsObjectToSave(theObject);
        public bool IsObjectToDelete(object theObject) => toDelete.Contains(theObject);
        /// <summary>
        /// includeParent is ignored, as in IsObjectToSave above.
        /// </summary>
        public bool IsObjectToDelete(object theObject, bool includeParent) => IsObjectToDelete(theObject);
        public bool IsObjectMarkedDeleted(object theObject) => theObject is PersistentBase pb && pb.IsDeleted;
        public ICollection GetObjectsToSave() => toSave.ToList();
        /// <summary>
        /// includeParent is ignored; the copy holds only this session's own pending objects.
        /// </summary>
        public ICollection GetObjectsToSave(bool includeParent) => GetObjectsToSave();
        public ICollection GetObjectsToDelete() => toDelete.ToList();
        /// <summary>
        /// includeParent is ignored; the copy holds only this session's own pending deletions.
        /// </summary>
        public ICollection GetObjectsToDelete(bool includeParent) => GetObjectsToDelete();
        public bool IsNewObjectInTransaction(object o) => IsNewObject(o);
        public IEnumerable<object> GetLoadedObjects() => identityMap.Values.ToList();

        internal object CreateObjectInternal(XPClassInfo ci, bool loading)
        {
            if (loading) loadingDepth++;
            try
            {
                var t = ci.ClassType;
                foreach (var c in t.GetConstructors(BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic).OrderByDescending(c => c.GetParameters().Length == 1 ? c.GetParameters()[0].ParameterType.IsAssignableFrom(GetType()) ? (c.GetParameters()[0].ParameterType == GetType() ? 3 : 2) : 0 : 0))
                {
                    var ps = c.GetParameters();
                    if (ps.Length == 1 && ps[0].ParameterType.IsAssignableFrom(GetType())) return c.Invoke(new object[] { this });
                }
                if (ci.ClassType.GetConstructor(Type.EmptyTypes) != null) return Activator.CreateInstance(t);
                // A class whose constructor takes only a narrower session (a UnitOfWork subclass) is still read through a
                // wider one (XPO reads such rows, e.g. a query's projection, without the class's constructor): the object
                // gets the persistent base's state and then the row's values.
                if (loading && typeof(PersistentBase).IsAssignableFrom(t))
                {
                    var o = System.Runtime.Serialization.FormatterServices.GetUninitializedObject(t);
                    typeof(PersistentBase).GetConstructor(BindingFlags.Instance | BindingFlags.NonPublic, null, new[] { typeof(Session) }, null).Invoke(o, new object[] { this });
                    return o;
                }
                throw new InvalidOperationException("Class " + t.FullName + " has no constructor taking " + GetType().Name);
            }
            finally { if (loading) loadingDepth--; }
        }

        // ---------- loading
        // ---------- classes sharing one table (ObjectType)
        readonly Dictionary<string, int> typeOids = new Dictionary<string, int>();
        internal int TypeOid(XPClassInfo ci)
        {
            if (!typeOids.TryGetValue(ci.FullName, out var id)) { id = GetObjectType(ci).Oid; typeOids[ci.FullName] = id; }
            return id;
        }
        XPClassInfo ClassOfTypeOid(int oid)
        {
            var name = typeOids.FirstOrDefault(kv => kv.Value == oid).Key ?? (GetObjectByKey(typeof(XPObjectType), oid) as XPObjectType)?.TypeName;
            return name == null ? null : Dictionary.Classes.FirstOrDefault(c => c.FullName == name);
        }
        /// <summary>Rows of the class and of its descendants in the same table; the table's own class also takes rows without a type.</summary>
        CriteriaOperator TypeCondition(XPClassInfo ci)
        {
            if (ci.ObjectTypeMember == null) return null;
            foreach (var t in XPClassInfo.ParentTableDescendants(ci.ClassType)) Dictionary.QueryClassInfo(t);
            var classes = Dictionary.Classes.Where(c => c.IsPersistent && c.ObjectTypeMember != null && string.Equals(c.TableName, ci.TableName, StringComparison.OrdinalIgnoreCase) && c.IsAssignableTo(ci)).ToList();
            if (!classes.Contains(ci)) classes.Add(ci);
            CriteriaOperator cond = new InOperator(new OperandProperty(DevExpress.Xpo.Metadata.Helpers.ObjectTypeField.StaticName), classes.Select(c => (CriteriaOperator)new OperandValue(TypeOid(c))));
            var b = ci.PersistentBaseClass;
            if (b == null || !string.Equals(b.TableName, ci.TableName, StringComparison.OrdinalIgnoreCase)) cond = CriteriaOperator.Or(cond, new NullOperator(DevExpress.Xpo.Metadata.Helpers.ObjectTypeField.StaticName));
            return cond;
        }

        internal List<object> LoadObjectsCore(ObjectsQuery q)
        {
            var ci = q.ClassInfo;
            if (!ci.IsPersistent) return new List<object>(); // a non-persistent class has no table: XPO loads none of it
            EnsureSchema(ci);
            var conv = new CriteriaToStatement(this, ci, "N0", null);
            var st = new SelectStatement(ci.Table, "N0");
            var members = ci.PersistentProperties.Where(m => ci.Table.GetColumn(m.MappingField) != null).ToList();
            foreach (var m in members) st.Operands.Add(new QueryOperand(m.MappingField, "N0"));
            st.Condition = conv.Root(CriteriaOperator.And(q.Criteria, TypeCondition(ci)), q.CollectionCriteriaPatcher.SelectDeleted);
            if (q.Sorting != null) foreach (var s in q.Sorting) st.SortProperties.Add(new SortingColumn(conv.Convert(s.Property), s.Direction));
            st.SkipSelectedRecords = q.SkipSelectedRecords; st.TopSelectedRecords = q.TopSelectedRecords;
            conv.Attach(st);
            var data = DataLayer.SelectData(st);
            var res = new List<object>();
            foreach (var row in data.ResultSet[0].Rows) res.Add(Materialize(ci, members, row.Values));
            AddOwnTableDescendants(q, res);
            return res;
        }
        object Materialize(XPClassInfo ci, List<XPMemberInfo> members, object[] values)
        {
            var key = ValueConvert.To(values[0], ci.KeyProperty.StorageType);
            var mk = MapKey(ci, key);
            if (identityMap.TryGetValue(mk, out var existing))
            {
                var pbx = existing as PersistentBase;
                if (pbx == null || (pbx.modifiedOld.Count == 0 && !toSave.Contains(existing) && !pbx.IsDeleted)) Fill(existing, members, values);
                return existing;
            }
            if (ci.ObjectTypeMember != null)
            {
                // A row of a derived class sharing the table is loaded as that class.
                var ti = members.IndexOf(ci.ObjectTypeMember);
                var real = ti >= 0 && values[ti] != null && !(values[ti] is DBNull) ? ClassOfTypeOid(System.Convert.ToInt32(values[ti])) : null;
                if (real != null && real != ci && real.IsAssignableTo(ci)) return GetObjectByKey(real, key, true);
            }
            var obj = CreateObjectInternal(ci, true);
            identityMap[mk] = obj;
            Fill(obj, members, values);
            var pb = obj as PersistentBase;
            if (pb != null) { pb.isNew = false; pb.modifiedOld.Clear(); }
            ObjectLoaded?.Invoke(this, new ObjectManipulationEventArgs(this, obj));
            (obj as IXPObject)?.OnLoaded();
            return obj;
        }
        void Fill(object obj, List<XPMemberInfo> members, object[] values)
        {
            var pb = obj as PersistentBase;
            pb?.SetLoading(true);
            try
            {
                (obj as IXPObject)?.OnLoading();
                for (int i = 0; i < members.Count; i++)
                {
                    var m = members[i]; var v = values[i];
                    var rt = m.ReferenceType;
                    if (rt != null) v = v == null ? null : GetObjectByKey(rt, v);
                    else if (m.Converter != null) v = m.Converter.ConvertFromStorageType(ValueConvert.To(v, m.Converter.StorageType));
                    m.SetValue(obj, v);
                    pb?.RememberStored(m, v == null || v is DBNull ? null : rt != null || m.Converter != null ? v : ValueConvert.To(v, m.MemberType));
                }
            }
            finally { pb?.SetLoading(false); pb?.modifiedOld.Clear(); }
        }

        public object GetObjectByKey(XPClassInfo classInfo, object id) => GetObjectByKey(classInfo, id, false);
        public object GetObjectByKey(XPClassInfo classInfo, object id, bool alwaysGetFromDb)
        {
            if (id == null) return null;
            var k = classInfo.KeyProperty;
            id = ValueConvert.To(id is PersistentBase p ? GetKeyValue(p) : id, k.StorageType);
            if (!alwaysGetFromDb && identityMap.TryGetValue(MapKey(classInfo, id), out var o)) return o;
            var list = ObjectLayer.LoadObjects(this, new[] { new ObjectsQuery(classInfo, new BinaryOperator(new OperandProperty(k.Name), new OperandValue(id), BinaryOperatorType.Equal), null, 0, 1, new CollectionCriteriaPatcher(true), true) })[0];
            return list.Cast<object>().FirstOrDefault();
        }
        public object GetObjectByKey(Type classType, object id) => GetObjectByKey(GetClassInfo(classType), id, false);
        public object GetObjectByKey(Type classType, object id, bool alwaysGetFromDb) => GetObjectByKey(GetClassInfo(classType), id, alwaysGetFromDb);
        public T GetObjectByKey<T>(object id) => (T)GetObjectByKey(typeof(T), id);
        public T GetObjectByKey<T>(object id, bool alwaysGetFromDb) => (T)GetObjectByKey(typeof(T), id, alwaysGetFromDb);
        public object GetLoadedObjectByKey(XPClassInfo classInfo, object id) => identityMap.TryGetValue(MapKey(classInfo, id), out var o) ? o : null;
        public T GetLoadedObjectByKey<T>(object id) => (T)GetLoadedObjectByKey(GetClassInfo(typeof(T)), id);
        public ICollection GetObjectsByKey(XPClassInfo classInfo, ICollection idList, bool alwaysGetFromDb) => idList.Cast<object>().Select(i => GetObjectByKey(classInfo, i, alwaysGetFromDb)).Where(o => o != null).ToList();

        public ICollection GetObjects(XPClassInfo classInfo, CriteriaOperator criteria, SortingCollection sorting, int topSelectedRecords, bool selectDeleted, bool force)
            => GetObjects(classInfo, criteria, sorting, 0, topSelectedRecords, selectDeleted, force);
        public ICollection GetObjects(XPClassInfo classInfo, CriteriaOperator criteria, SortingCollection sorting, int skipSelectedRecords, int topSelectedRecords, bool selectDeleted, bool force)
            => ObjectLayer.LoadObjects(this, new[] { new ObjectsQuery(classInfo, criteria, sorting, skipSelectedRecords, topSelectedRecords, new CollectionCriteriaPatcher(selectDeleted), force) })[0];
        public ICollection GetObjects(ObjectsQuery query) => ObjectLayer.LoadObjects(this, new[] { query })[0];
        public ICollection[] GetObjects(params ObjectsQuery[] queries) => ObjectLayer.LoadObjects(this, queries);
        public ICollection<T> GetObjects<T>(CriteriaOperator criteria) => GetObjects(GetClassInfo(typeof(T)), criteria, null, 0, false, false).Cast<T>().ToList();
        public ICollection GetObjectsInTransaction(XPClassInfo classInfo, CriteriaOperator criteria, bool selectDeleted)
        {
            var res = GetObjects(classInfo, criteria, null, 0, selectDeleted, false).Cast<object>().Where(o => !(o is PersistentBase p && p.IsDeleted && !selectDeleted)).ToList();
            var ev = new ObjectEvaluator(this);
            foreach (var o in toSave) if (classInfo.ClassType.IsInstanceOfType(o) && !res.Contains(o) && ev.Fit(o, criteria)) res.Add(o);
            return res.Where(o => ev.Fit(o, criteria)).ToList();
        }

        public object FindObject(XPClassInfo classInfo, CriteriaOperator criteria) => FindObject(classInfo, criteria, false);
        public object FindObject(XPClassInfo classInfo, CriteriaOperator criteria, bool selectDeleted) => GetObjects(classInfo, criteria, null, 1, selectDeleted, false).Cast<object>().FirstOrDefault();
        public object FindObject(Type classType, CriteriaOperator criteria) => FindObject(GetClassInfo(classType), criteria, false);
        public object FindObject(Type classType, CriteriaOperator criteria, bool selectDeleted) => FindObject(GetClassInfo(classType), criteria, selectDeleted);
        public object FindObject(PersistentCriteriaEvaluationBehavior behavior, XPClassInfo classInfo, CriteriaOperator criteria) => FindObject(behavior, classInfo, criteria, false);
        public object FindObject(PersistentCriteriaEvaluationBehavior behavior, XPClassInfo classInfo, CriteriaOperator criteria, bool selectDeleted)
            => behavior == PersistentCriteriaEvaluationBehavior.InTransaction ? GetObjectsInTransaction(classInfo, criteria, selectDeleted).Cast<object>().FirstOrDefault() : FindObject(classInfo, criteria, selectDeleted);
        public object FindObject(PersistentCriteriaEvaluationBehavior behavior, Type classType, CriteriaOperator criteria) => FindObject(behavior, GetClassInfo(classType), criteria, false);
        public object FindObject(PersistentCriteriaEvaluationBehavior behavior, Type classType, CriteriaOperator criteria, bool selectDeleted) => FindObject(behavior, GetClassInfo(classType), criteria, selectDeleted);
        public T FindObject<T>(CriteriaOperator criteria) => (T)FindObject(typeof(T), criteria);
        public T FindObject<T>(CriteriaOperator criteria, bool selectDeleted) => (T)FindObject(typeof(T), criteria, selectDeleted);
        public T FindObject<T>(PersistentCriteriaEvaluationBehavior behavior, CriteriaOperator criteria) => (T)FindObject(behavior, typeof(T), criteria);
        public T FindObject<T>(PersistentCriteriaEvaluationBehavior behavior, CriteriaOperator criteria, bool selectDeleted) => (T)FindObject(behavior, typeof(T), criteria, selectDeleted);
        public XPQuery<T> Query<T>() => new XPQuery<T>(this);
        public IQueryable<T> QueryInTransaction<T>() => new XPQuery<T>(this, true).AsQueryable();

        public void Reload(object theObject) => Reload(theObject, false);
        public void Reload(object theObject, bool forceAggregatesReload)
        {
            var ci = GetClassInfo(theObject);
            var pb = theObject as PersistentBase;
            // under a merging read behavior (set by the program while it merges a locking conflict) XPO keeps the members
            // changed in this session and takes the others from the database; on a collision (a kept member changed there
            // too) MergeCollisionReload takes the database's values and MergeCollisionThrowException throws
            var rb = OptimisticLockingReadBehavior;
            var kept = pb != null && !pb.isNew && (rb == OptimisticLockingReadBehavior.MergeCollisionIgnore || rb == OptimisticLockingReadBehavior.MergeCollisionReload || rb == OptimisticLockingReadBehavior.MergeCollisionThrowException)
                ? ci.PersistentProperties.Cast<XPMemberInfo>().Where(m => !m.IsKey && m != ci.OptimisticLockField && pb.ChangedSinceStored(m)).Select(m => Tuple.Create(m, m.GetValue(theObject), m.GetOldValue(theObject))).ToList() : null;
            pb?.modifiedOld.Clear();
            toSave.Remove(theObject);
            GetObjectByKey(ci, GetKeyValue(theObject), true);
            if (pb != null) foreach (var c in pb.collections.Values) c.Reload();
            if (kept == null || kept.Count == 0) return;
            var collision = kept.Any(t => !PersistentBase.SameAsStored(t.Item3, t.Item1.GetValue(theObject)));
            if (collision && rb == OptimisticLockingReadBehavior.MergeCollisionThrowException) throw new DevExpress.Xpo.DB.Exceptions.LockingException();
            if (collision && rb == OptimisticLockingReadBehavior.MergeCollisionReload) return;
            foreach (var t in kept) t.Item1.SetValue(theObject, t.Item2);
            if (!toSave.Contains(theObject)) toSave.Add(theObject);
        }
        public void DropIdentityMap() { identityMap.Clear(); }
        /// <summary>
        /// Does nothing. XPO loads the named delayed properties and collections of all given
        /// objects in a few batched queries. Here, a collection or delayed member is read when it
        /// is first touched.
        /// </summary>
        public void PreFetch(XPClassInfo classInfo, IEnumerable objects, params string[] properties) { }
        /// <summary>
        /// Does nothing, as the untyped overload above.
        /// </summary>
        public void PreFetch<T>(IEnumerable<T> objects, params string[] properties) { }
        public IList CollectReferencingObjects(object target)
        {
            var res = new List<object>(); var ci = GetClassInfo(target);
            foreach (var c in Dictionary.Classes.Where(c => c.IsPersistent && c.Table != null))
                foreach (var m in c.ObjectProperties.Where(m => ci.IsAssignableTo(m.ReferenceType)))
                    res.AddRange(GetObjects(c, new BinaryOperator(new OperandProperty(m.Name), new OperandValue(GetKeyValue(target)), BinaryOperatorType.Equal), null, 0, false, true).Cast<object>());
            return res;
        }

        // ---------- evaluate / select
        public object Evaluate(XPClassInfo classInfo, CriteriaOperator expression, CriteriaOperator criteria)
        {
            var rows = SelectData(classInfo, new CriteriaOperatorCollection { expression }, criteria, false, 0, null);
            return rows.Count == 0 ? null : rows[0][0];
        }
        public object Evaluate(Type objectType, CriteriaOperator expression, CriteriaOperator criteria) => Evaluate(GetClassInfo(objectType), expression, criteria);
        public object Evaluate<T>(CriteriaOperator expression, CriteriaOperator criteria) => Evaluate(typeof(T), expression, criteria);
        /// <summary>
        /// The behavior is ignored, so the result comes from the database only and pending changes
        /// in this session are not counted. XPO's InTransaction mode counts them.
        /// EvaluateInTransaction below does that for an aggregate expression.
        /// </summary>
        public object Evaluate(PersistentCriteriaEvaluationBehavior behavior, Type objectType, CriteriaOperator expression, CriteriaOperator criteria) => Evaluate(objectType, expression, criteria);
        public List<object[]> SelectData(XPClassInfo classInfo, CriteriaOperatorCollection properties, CriteriaOperator criteria, bool selectDeleted, int topReturnedRecords, SortingCollection sorting)
            => SelectData(classInfo, properties, criteria, null, null, selectDeleted, 0, topReturnedRecords, sorting);
        public List<object[]> SelectData(XPClassInfo classInfo, CriteriaOperatorCollection properties, CriteriaOperator criteria, CriteriaOperatorCollection groupProperties, CriteriaOperator groupCriteria, bool selectDeleted, int topReturnedRecords, SortingCollection sorting)
            => SelectData(classInfo, properties, criteria, groupProperties, groupCriteria, selectDeleted, 0, topReturnedRecords, sorting);
        public List<object[]> SelectData(XPClassInfo classInfo, CriteriaOperatorCollection properties, CriteriaOperator criteria, CriteriaOperatorCollection groupProperties, CriteriaOperator groupCriteria, bool selectDeleted, int skipSelectedRecords, int topReturnedRecords, SortingCollection sorting)
            => ObjectLayer.SelectData(this, new ObjectsQuery(classInfo, criteria, sorting, skipSelectedRecords, topReturnedRecords, new CollectionCriteriaPatcher(selectDeleted), false), properties, groupProperties ?? new CriteriaOperatorCollection(), groupCriteria);
        internal List<object[]> SelectDataCore(ObjectsQuery q, CriteriaOperatorCollection properties, CriteriaOperatorCollection groupProperties, CriteriaOperator groupCriteria)
        {
            var ci = q.ClassInfo; EnsureSchema(ci);
            var conv = new CriteriaToStatement(this, ci, "N0", null);
            var st = new SelectStatement(ci.Table, "N0");
            foreach (var p in properties) st.Operands.Add(conv.Convert(p));
            st.Condition = conv.Root(CriteriaOperator.And(q.Criteria, TypeCondition(ci)), q.CollectionCriteriaPatcher.SelectDeleted);
            if (groupProperties != null) foreach (var g in groupProperties) st.GroupProperties.Add(conv.Convert(g));
            st.GroupCondition = conv.Convert(groupCriteria);
            if (q.Sorting != null) foreach (var s in q.Sorting) st.SortProperties.Add(new SortingColumn(conv.Convert(s.Property), s.Direction));
            st.SkipSelectedRecords = q.SkipSelectedRecords; st.TopSelectedRecords = q.TopSelectedRecords;
            conv.Attach(st);
            var data = DataLayer.SelectData(st);
            var res = new List<object[]>();
            foreach (var row in data.ResultSet[0].Rows)
            {
                var vals = (object[])row.Values.Clone();
                for (int i = 0; i < vals.Length && i < properties.Count; i++)
                {
                    var t = conv.ResultType(properties[i]);
                    if (t != null && vals[i] != null) { var rt = Dictionary.QueryClassInfo(t); vals[i] = rt != null ? GetObjectByKey(rt, vals[i]) : ValueConvert.To(vals[i], t); }
                }
                res.Add(vals);
            }
            return res;
        }

        // ---------- SQL passed through
        object Channel(string command, object args) => ((ICommandChannel)DataLayer).Do(command, args);
        static SqlQueryArgs Args(string sql, string[] names, object[] values)
        {
            var pars = new QueryParameterCollection();
            if (values != null) foreach (var v in values) pars.Add(new OperandValue(v));
            return new SqlQueryArgs(sql, pars, names);
        }
        public SelectedData ExecuteQuery(string sql) => (SelectedData)Channel(CommandChannelHelper.ExecuteQuerySQL, Args(sql, null, null));
        public SelectedData ExecuteQuery(string sql, string[] parameterNames, object[] parameterValues) => (SelectedData)Channel(CommandChannelHelper.ExecuteQuerySQLWithParams, Args(sql, parameterNames, parameterValues));
        public SelectedData ExecuteQuery(string sql, QueryParameterCollection parameters) => (SelectedData)Channel(CommandChannelHelper.ExecuteQuerySQLWithParams, new SqlQueryArgs(sql, parameters, null));
        public SelectedData ExecuteQuery(string sql, QueryParameterCollection parameters, string[] parameterNames) => (SelectedData)Channel(CommandChannelHelper.ExecuteQuerySQLWithParams, new SqlQueryArgs(sql, parameters, parameterNames));
        /// <summary>
        /// Returns the plain result of ExecuteQuery. XPO puts a result set of column names and
        /// types ahead of the data, so code reading ResultSet[1] for rows finds none here.
        /// </summary>
        public SelectedData ExecuteQueryWithMetadata(string sql) => ExecuteQuery(sql);
        public object ExecuteScalar(string sql) => Channel(CommandChannelHelper.ExecuteScalarSQL, Args(sql, null, null));
        public object ExecuteScalar(string sql, string[] parameterNames, object[] parameterValues) => Channel(CommandChannelHelper.ExecuteScalarSQLWithParams, Args(sql, parameterNames, parameterValues));
        public object ExecuteScalar(string sql, QueryParameterCollection parameters) => Channel(CommandChannelHelper.ExecuteScalarSQLWithParams, new SqlQueryArgs(sql, parameters, null));
        public object ExecuteScalar(string sql, QueryParameterCollection parameters, string[] parameterNames) => Channel(CommandChannelHelper.ExecuteScalarSQLWithParams, new SqlQueryArgs(sql, parameters, parameterNames));
        public int ExecuteNonQuery(string sql) => Convert.ToInt32(Channel(CommandChannelHelper.ExecuteNonQuerySQL, Args(sql, null, null)));
        public int ExecuteNonQuery(string sql, string[] parameterNames, object[] parameterValues) => Convert.ToInt32(Channel(CommandChannelHelper.ExecuteNonQuerySQLWithParams, Args(sql, parameterNames, parameterValues)));
        public int ExecuteNonQuery(string sql, QueryParameterCollection parameters) => Convert.ToInt32(Channel(CommandChannelHelper.ExecuteNonQuerySQLWithParams, new SqlQueryArgs(sql, parameters, null)));
        public int ExecuteNonQuery(string sql, QueryParameterCollection parameters, string[] parameterNames) => Convert.ToInt32(Channel(CommandChannelHelper.ExecuteNonQuerySQLWithParams, new SqlQueryArgs(sql, parameters, parameterNames)));

        // ---------- schema
        public void UpdateSchema() => UpdateSchema(Dictionary.Classes.Where(c => c.IsPersistent).ToArray());
        public void UpdateSchema(params Type[] types) => UpdateSchema(types.Select(GetClassInfo).ToArray());
        public void UpdateSchema(params Assembly[] assemblies) { Dictionary.CollectClassInfos(assemblies); UpdateSchema(assemblies.SelectMany(XPDictionary.SafeTypes).Where(XPClassInfo.IsPersistentCapable).Select(GetClassInfo).ToArray()); }
        public void UpdateSchema(params XPClassInfo[] types) { if (types.Length > 0) DataLayer.UpdateSchema(false, types); }
        public void UpdateSchema(bool dontCreateIfFirstTableNotExist, params XPClassInfo[] types) { DataLayer.UpdateSchema(dontCreateIfFirstTableNotExist, types); }
        /// <summary>
        /// Does nothing: no XPObjectType rows are made up front. GetObjectType inserts one through
        /// its own UnitOfWork the first time a class sharing a table needs its type id, in a
        /// query's type condition or a new row's ObjectType.
        /// </summary>
        public void CreateObjectTypeRecords() { }
        /// <summary>
        /// Does nothing, as the overload above.
        /// </summary>
        public void CreateObjectTypeRecords(params XPClassInfo[] types) { }
        /// <summary>
        /// Does nothing, as the overload above.
        /// </summary>
        public void CreateObjectTypeRecords(params Assembly[] assemblies) { }
        public void Connect() { (DataLayer.ConnectionProvider as ConnectionProviderSql)?.OpenForConnect(); }
        public void Connect(AutoCreateOption option) { AutoCreateOption = option; Connect(); }
        public void Disconnect() { if (disposeOnDisconnect != null) foreach (var d in disposeOnDisconnect) d?.Dispose(); disposeOnDisconnect = null; dataLayer = null; objectLayer = null; }

        // ---------- saving and deleting
        public virtual void Save(object theObject)
        {
            if (theObject == null) return;
            if (!toSave.Contains(theObject)) toSave.Add(theObject);
            if (!InTransaction && !(this is UnitOfWork)) FlushChanges();
        }
        public void Save(ICollection objects) { foreach (var o in objects.Cast<object>().ToList()) if (!toSave.Contains(o)) toSave.Add(o); if (!InTransaction && !(this is UnitOfWork)) FlushChanges(); }
        public virtual void Delete(object theObject)
        {
            if (theObject == null || IsObjectMarkedDeleted(theObject) || toDelete.Contains(theObject)) return;
            var ci = GetClassInfo(theObject);
            (theObject as IXPObject)?.OnDeleting();
            OnObjectDeleting(new ObjectManipulationEventArgs(this, theObject));
            // aggregated children go with their owner; other children lose the reference
            foreach (var cm in ci.CollectionProperties)
            {
                var children = ((IEnumerable)cm.GetValue(theObject))?.Cast<object>().ToList() ?? new List<object>();
                var back = cm.GetAssociatedMember();
                foreach (var ch in children)
                {
                    if (cm.IsAggregated) Delete(ch);
                    else if (back != null && ci.GCRecordField != null) back.SetValue(ch, null);
                }
            }
            var pb = theObject as PersistentBase;
            if (pb != null && pb.isNew) { pb.isDeleted = true; toSave.Remove(theObject); }
            else if (ci.GCRecordField != null)
            {
                if (pb != null) pb.SetLoading(true);
                ci.GCRecordField.SetValue(theObject, gcRandom.Next(1, int.MaxValue));
                if (pb != null) { pb.SetLoading(false); pb.modifiedOld["GCRecord"] = null; pb.isDeleted = true; }
                if (!toSave.Contains(theObject)) toSave.Add(theObject);
                toDelete.Add(theObject);
            }
            else { if (pb != null) pb.isDeleted = true; toSave.Remove(theObject); toDelete.Add(theObject); }
            if (!InTransaction && !(this is UnitOfWork)) FlushChanges();
        }
        // Deleted through its collection, an object leaves it, as XPO drops deleted objects from a collection (036 frmDialogList
        // empties its list so; the list's count and grid then show no rows of before).
        public void Delete(ICollection objects)
        {
            var list = objects.Cast<object>().ToList();
            foreach (var o in list) Delete(o);
            if (objects is XPBaseCollection c && !c.SelectDeleted) foreach (var o in list) c.RemoveInternal(o);
        }
        /// <summary>Removes for good the rows marked deleted (GCRecord set) of every class met so far.</summary>
        public PurgeResult PurgeDeletedObjects()
        {
            int purged = 0, processed = 0;
            foreach (var ci in Dictionary.Classes.Where(c => c.IsPersistent && c.Table != null && c.GCRecordField != null).ToList())
            {
                EnsureSchema(ci);
                var del = new DeleteStatement(ci.Table, "N0") { Condition = new UnaryOperator(UnaryOperatorType.Not, new UnaryOperator(UnaryOperatorType.IsNull, new QueryOperand("GCRecord", null))) };
                var cp = ConnectionProvider; while (cp is STASafeDataStore sta) cp = sta.DataStore;
                var fmt = cp as ISqlGeneratorFormatter;
                var n = System.Convert.ToInt32(ExecuteScalar("select count(*) from " + (fmt != null ? fmt.FormatTable("", ci.TableName) : ci.TableName) + " where GCRecord is not null"));
                if (n > 0) DataLayer.ModifyData(del);
                purged += n; processed += n;
            }
            // NonPurged and ReferencedByNonDeletedObjects are always 0. Every row with GCRecord
            // set is deleted whether or not live rows still refer to it. XPO keeps such referenced
            // rows and counts them. Processed equals Purged, e.g. 3 marked rows in one table give
            // (3, 3, 0, 0).
            return new PurgeResult(processed, purged, 0, 0);
        }
        /// <summary>Calls the handler for every loaded or stored object whose reference member points at the target.</summary>
        public void ProcessReferences(object target, ProcessReferenceHandler handler)
        {
            var ci = GetClassInfo(target);
            foreach (var c in Dictionary.Classes.Where(c => c.IsPersistent && c.Table != null).ToList())
                foreach (var m in c.ObjectProperties.Where(m => ci.IsAssignableTo(m.ReferenceType)).ToList())
                    foreach (var o in GetObjects(c, new BinaryOperator(new OperandProperty(m.Name), new OperandValue(GetKeyValue(target)), BinaryOperatorType.Equal), null, 0, false, true).Cast<object>().ToList())
                        handler(o, m);
        }
        public object EvaluateInTransaction(XPClassInfo classInfo, CriteriaOperator expression, CriteriaOperator criteria)
        {
            var objs = GetObjectsInTransaction(classInfo, criteria, false);
            return new ObjectEvaluator(this).Evaluate(null, AggregateOperand.TopLevel(((AggregateOperand)expression).AggregateType, ((AggregateOperand)expression).AggregatedExpression), objs);
        }
        public object EvaluateInTransaction(Type classType, CriteriaOperator expression, CriteriaOperator criteria) => EvaluateInTransaction(GetClassInfo(classType), expression, criteria);
        public XPObjectType GetObjectType(XPClassInfo classInfo)
        {
            // Reads XPObjectType rows through this session. When none exists for the class, one is
            // inserted and committed at once in a separate UnitOfWork, even while this session
            // holds uncommitted work, and then read back.
            var t = FindObject<XPObjectType>(new BinaryOperator("TypeName", classInfo.FullName));
            if (t != null) return t;
            using (var u = new UnitOfWork(DataLayer)) { new XPObjectType(u, classInfo.AssemblyName, classInfo.FullName); u.CommitChanges(); }
            return FindObject<XPObjectType>(new BinaryOperator("TypeName", classInfo.FullName));
        }
        public XPObjectType GetObjectType(Type classType) => GetObjectType(GetClassInfo(classType));
        public ObjectTypesManager TypesManager => new ObjectTypesManager(this);

        protected virtual MemberInfoCollection GetPropertiesListForUpdateInsert(object theObject, bool isUpdate, bool addDelayedReference)
        {
            var ci = GetClassInfo(theObject);
            var res = new MemberInfoCollection(ci);
            foreach (var m in ci.PersistentProperties)
            {
                if (m.IsKey && m.IsIdentity) continue;
                if (m == ci.OptimisticLockField) continue;
                if (ci.Table.GetColumn(m.MappingField) == null) continue;
                if (isUpdate && m.IsKey) continue;
                res.Add(m);
            }
            return res;
        }

        public void FlushChanges()
        {
            if (committing) { commitAgain = true; return; }
            commitAgain = false;
            BeforeFlushChanges?.Invoke(this, new SessionManipulationEventArgs(this));
            committing = true; pendingStored.Clear();
            var saved = new List<object>(); var deleted = new List<object>();
            try
            {
                // OnSaving may touch further objects: repeat until no new object turns up (an object it changes joins the flush)
                var prepared = new HashSet<object>();
                preparingSave = true;
                while (true)
                {
                    var next = toSave.Where(o => !prepared.Contains(o)).ToList();
                    if (next.Count == 0) break;
                    foreach (var o in next)
                    {
                        prepared.Add(o);
                        if (o is PersistentBase pbo) pbo.isSaving = true;
                        // a deferred-deleted object (GCRecord set) is saved too, and XPO calls its OnSaving (041 tDokladFS posts its deleted items back off the cards there)
                        (o as IXPObject)?.OnSaving();
                        OnObjectSaving(new ObjectManipulationEventArgs(this, o));
                    }
                }
                preparingSave = false;
                var statements = new List<ModificationStatement>();
                var identities = new List<Tuple<object, InsertStatement>>();
                var ordered = OrderForSave(toSave.ToList());
                var lockUpdates = new List<Tuple<object, int>>();
                foreach (var o in ordered)
                {
                    var ci = GetClassInfo(o);
                    var pb = o as PersistentBase;
                    // An object of a non-persistent class (a helper row made in the session) has no table: XPO stores nothing for it.
                    if (!ci.IsPersistent) { if (pb != null) pb.isSaving = false; continue; }
                    EnsureSchema(ci);
                    bool isNew = IsNewObject(o);
                    if (isNew && pb != null && pb.IsDeleted) continue;
                    var key = ci.KeyProperty;
                    if (isNew)
                    {
                        if (key.MemberType == typeof(Guid) && (Guid)key.GetValue(o) == Guid.Empty) key.SetValue(o, Guid.NewGuid());
                        if (ci.ObjectTypeMember != null && ci.ObjectTypeMember.GetValue(o) == null) ci.ObjectTypeMember.SetValue(o, TypeOid(ci));
                        var ins = new InsertStatement(ci.Table, "N0");
                        var members = GetPropertiesListForUpdateInsert(o, false, false);
                        if (key.IsIdentity) { ins.IdentityParameter = new ParameterValue(identities.Count); ins.IdentityColumn = key.MappingField; ins.IdentityColumnType = DBColumn.GetColumnType(key.StorageType); identities.Add(Tuple.Create(o, ins)); }
                        else if (!members.Contains(key)) members.Insert(0, key);
                        foreach (var m in members) AddSet(ins, m, o);
                        if (ci.OptimisticLockField != null) { ins.Operands.Add(new QueryOperand("OptimisticLockField", null, DBColumnType.Int32)); ins.Parameters.Add(new ParameterValue { Value = 0 }); lockUpdates.Add(Tuple.Create(o, 0)); }
                        statements.Add(ins);
                    }
                    else
                    {
                        var members = GetPropertiesListForUpdateInsert(o, true, false).Where(m => !m.IsKey && m != ci.OptimisticLockField && m.IsPersistent).ToList();
                        if (pb != null && !TrackAllMembers) members = members.Where(pb.ChangedSinceStored).ToList();
                        // an object marked modified with no member changed is still saved: XPO calls its OnSaved
                        if (members.Count == 0) { saved.Add(o); if (pb != null) pb.isSaving = false; continue; }
                        var upd = new UpdateStatement(ci.Table, "N0");
                        foreach (var m in members) AddSet(upd, m, o);
                        CriteriaOperator cond = new BinaryOperator(new QueryOperand(key.MappingField, null), new ParameterValue { Value = key.GetStoreValue(o) }, BinaryOperatorType.Equal);
                        if (ci.OptimisticLockField != null)
                        {
                            // as XPO's OptimisticLockFieldInDataLayer: the version read from the database, which code setting the
                            // member (XPObjectObneDor.VynulujVsetkyProperty, recycling a row) does not change
                            var cur = (int?)(pb?.storedValues != null && pb.storedValues.TryGetValue(ci.OptimisticLockField.Name, out var ulozena) ? ulozena : ci.OptimisticLockField.GetValue(o));
                            var nv = (cur ?? 0) + 1;
                            upd.Operands.Add(new QueryOperand("OptimisticLockField", null, DBColumnType.Int32)); upd.Parameters.Add(new ParameterValue { Value = nv });
                            if (LockingOption == LockingOption.Optimistic && !members.All(m => m.IsOptimisticLockIgnored))
                            {
                                cond = GroupOperator.And(cond, cur == null ? (CriteriaOperator)new UnaryOperator(UnaryOperatorType.IsNull, new QueryOperand("OptimisticLockField", null)) : new BinaryOperator(new QueryOperand("OptimisticLockField", null), new ParameterValue { Value = cur.Value }, BinaryOperatorType.Equal));
                                upd.RecordsAffected = 1;
                            }
                            lockUpdates.Add(Tuple.Create(o, nv));
                        }
                        upd.Condition = cond;
                        statements.Add(upd);
                    }
                    saved.Add(o);
                }
                foreach (var o in toDelete)
                {
                    var ci = GetClassInfo(o);
                    if (ci.GCRecordField != null) { deleted.Add(o); continue; }
                    var del = new DeleteStatement(ci.Table, "N0");
                    del.Condition = new BinaryOperator(new QueryOperand(ci.KeyProperty.MappingField, null), new ParameterValue { Value = ci.KeyProperty.GetStoreValue(o) }, BinaryOperatorType.Equal);
                    statements.Add(del); deleted.Add(o);
                }
                if (statements.Count > 0)
                {
                    // statements for new objects with database identities run one by one so later rows can refer to them
                    var batch = new List<ModificationStatement>();
                    // otherwise, as in XPO, the flush's statements go to the database together, in one transaction: a failing one
                    // (a locking conflict the program merges and commits again) leaves none of them stored
                    if (identities.Count == 0) { statements.ForEach(RefreshReferenceParameters); DataLayer.ModifyData(statements.ToArray()); }
                    else foreach (var s in statements)
                    {
                        if (s is InsertStatement ins && ins.IdentityParameter != null)
                        {
                            RefreshReferenceParameters(ins);
                            DataLayer.ModifyData(ins);
                            var pair = identities.First(t => t.Item2 == ins);
                            var ci = GetClassInfo(pair.Item1);
                            var pbk = pair.Item1 as PersistentBase; pbk?.SetLoading(true);
                            try { ci.KeyProperty.SetValue(pair.Item1, ins.IdentityParameter.Value); } finally { pbk?.SetLoading(false); }
                        }
                        else { RefreshReferenceParameters(s); DataLayer.ModifyData(s); }
                    }
                }
                foreach (var t in lockUpdates)
                {
                    var ci = GetClassInfo(t.Item1); var pb = t.Item1 as PersistentBase;
                    pb?.SetLoading(true); try { ci.OptimisticLockField.SetValue(t.Item1, t.Item2); pb?.RememberStored(ci.OptimisticLockField, t.Item2); } finally { pb?.SetLoading(false); }
                }
                toSave.Clear(); toDelete.Clear();
                foreach (var t in pendingStored) t.Item1.RememberStored(t.Item2, t.Item3);
                foreach (var o in saved)
                {
                    var pb = o as PersistentBase;
                    if (pb != null && pb.modifiedOld.TryGetValue(pb.ClassInfo.KeyProperty.Name, out var oldKey) && identityMap.TryGetValue(MapKey(pb.ClassInfo, oldKey), out var was) && was == o) identityMap.Remove(MapKey(pb.ClassInfo, oldKey));
                    if (pb != null) { pb.isNew = false; pb.isSaving = false; pb.modifiedOld.Clear(); }
                    identityMap[MapKey(GetClassInfo(o), GetKeyValue(o))] = o;
                }
                // what OnSaved changes is registered for the next commit (one OnSaved asks for: commitAgain)
                notifyingSaved = true;
                foreach (var o in saved) { if (!IsObjectMarkedDeleted(o)) (o as IXPObject)?.OnSaved(); OnObjectSaved(new ObjectManipulationEventArgs(this, o)); }
                notifyingSaved = false;
                foreach (var o in deleted)
                {
                    if (GetClassInfo(o).GCRecordField == null) identityMap.Remove(MapKey(GetClassInfo(o), GetKeyValue(o)));
                    (o as IXPObject)?.OnDeleted(); OnObjectDeleted(new ObjectManipulationEventArgs(this, o));
                }
                if (saved.Count > 0) ObjectsSaved?.Invoke(this, new ObjectsManipulationEventArgs(this, saved));
                AfterFlushChanges?.Invoke(this, new SessionManipulationEventArgs(this));
            }
            catch (Exception e)
            {
                preparingSave = notifyingSaved = false;
                foreach (var o in toSave) if (o is PersistentBase pb) pb.isSaving = false;
                var a = new SessionOperationFailEventArgs(e); FailedFlushChanges?.Invoke(this, a);
                if (!a.Handled) throw;
            }
            finally { committing = false; }
            // what OnSaved made and committed is stored once the flush under way is done
            if (commitAgain && (toSave.Count > 0 || toDelete.Count > 0)) FlushChanges();
        }
        /// <summary>Whether updates carry every member (not only the modified ones).</summary>
        protected virtual bool TrackAllMembers => false;
        static readonly object pendingRef = new object();
        readonly List<Tuple<PersistentBase, XPMemberInfo, object>> pendingStored = new List<Tuple<PersistentBase, XPMemberInfo, object>>(); // written values, the stored ones once the flush succeeds
        void AddSet(ModificationStatement st, XPMemberInfo m, object o)
        {
            var col = new QueryOperand(m.MappingField, null);
            object v;
            var rt = m.ReferenceType;
            var cur = m.GetValue(o); if (o is PersistentBase pbs) pendingStored.Add(Tuple.Create(pbs, m, cur));
            if (rt != null) v = cur == null ? null : (object)new PendingKey(this, cur);
            else v = m.Converter != null ? m.Converter.ConvertToStorageType(cur) : cur;
            if (v is DateTime d && d == DateTime.MinValue) v = null; // an empty date member is stored as NULL, as XPO stores it (IsNullValue in Helpers.cs)
            st.Operands.Add(col); st.Parameters.Add(new ParameterValue { Value = v });
        }
        sealed class PendingKey { public readonly Session S; public readonly object Obj; public PendingKey(Session s, object o) { S = s; Obj = o; } }
        static void RefreshReferenceParameters(ModificationStatement st)
        {
            foreach (var p in st.Parameters) if (p.Value is PendingKey pk) p.Value = pk.S.GetClassInfo(pk.Obj).KeyProperty.GetStoreValue(pk.Obj);
        }
        List<object> OrderForSave(List<object> objs)
        {
            var res = new List<object>(); var visiting = new HashSet<object>();
            void Visit(object o)
            {
                if (res.Contains(o) || !visiting.Add(o)) return;
                foreach (var m in GetClassInfo(o).ObjectProperties)
                {
                    var r = m.GetValue(o);
                    if (r != null && objs.Contains(r) && IsNewObject(r)) Visit(r);
                }
                res.Add(o);
            }
            foreach (var o in objs) Visit(o);
            return res;
        }

        // ---------- transactions
        public virtual void BeginTransaction()
        {
            BeforeBeginTransaction?.Invoke(this, new SessionManipulationEventArgs(this));
            inTransaction = true;
            AfterBeginTransaction?.Invoke(this, new SessionManipulationEventArgs(this));
        }
        public virtual void CommitTransaction()
        {
            OnBeforeCommitTransaction();
            try { FlushChanges(); }
            catch (Exception e)
            {
                var a = new SessionOperationFailEventArgs(e); FailedCommitTransaction?.Invoke(this, a);
                if (!a.Handled) throw;
            }
            inTransaction = false;
            OnAfterCommitTransaction();
        }
        public virtual void RollbackTransaction()
        {
            OnBeforeRollbackTransaction();
            DropChanges();
            inTransaction = false;
            OnAfterRollbackTransaction();
        }
        /// <summary>Forgets pending changes: modified objects get their old values back, new ones leave the session.</summary>
        public void DropChanges()
        {
            foreach (var o in toSave.Concat(toDelete).Distinct().ToList())
            {
                var pb = o as PersistentBase; if (pb == null) continue;
                var ci = pb.ClassInfo;
                pb.SetLoading(true);
                try { foreach (var kv in pb.modifiedOld.ToList()) ci.FindMember(kv.Key)?.SetValue(o, kv.Value); }
                finally { pb.SetLoading(false); }
                pb.modifiedOld.Clear(); pb.isDeleted = false; pb.isSaving = false;
                if (pb.isNew) identityMap.Remove(MapKey(ci, GetKeyValue(o)));
            }
            toSave.Clear(); toDelete.Clear();
        }
        public void ExplicitBeginTransaction() => Channel(CommandChannelHelper.ExplicitBeginTransaction, null);
        /// <summary>
        /// The isolation level is ignored and the store's default is used. XPO passes the level on
        /// to the database transaction.
        /// </summary>
        public void ExplicitBeginTransaction(IsolationLevel level) => ExplicitBeginTransaction();
        public void ExplicitCommitTransaction() => Channel(CommandChannelHelper.ExplicitCommitTransaction, null);
        public void ExplicitRollbackTransaction() => Channel(CommandChannelHelper.ExplicitRollbackTransaction, null);
        public bool TrackChanges => true;

        protected virtual void OnBeforeCommitTransaction() => BeforeCommitTransaction?.Invoke(this, new SessionManipulationEventArgs(this));
        protected virtual void OnAfterCommitTransaction() => AfterCommitTransaction?.Invoke(this, new SessionManipulationEventArgs(this));
        protected virtual void OnBeforeRollbackTransaction() => BeforeRollbackTransaction?.Invoke(this, new SessionManipulationEventArgs(this));
        protected virtual void OnAfterRollbackTransaction() => AfterRollbackTransaction?.Invoke(this, new SessionManipulationEventArgs(this));
        protected virtual void OnObjectSaving(ObjectManipulationEventArgs e) => ObjectSaving?.Invoke(this, e);
        protected virtual void OnObjectSaved(ObjectManipulationEventArgs e) => ObjectSaved?.Invoke(this, e);
        protected virtual void OnObjectDeleting(ObjectManipulationEventArgs e) => ObjectDeleting?.Invoke(this, e);
        protected virtual void OnObjectDeleted(ObjectManipulationEventArgs e) => ObjectDeleted?.Invoke(this, e);

        protected override void Dispose(bool disposing)
        {
            if (disposing && !IsDisposed) { IsDisposed = true; Disconnect(); identityMap.Clear(); toSave.Clear(); toDelete.Clear(); }
            base.Dispose(disposing);
        }
        public static Session DefaultSession => XpoDefault.Session;
    }

    /// <summary>Checks that the XPObjectType records the typed objects need exist.</summary>
    public partial class ObjectTypesManager
    {
        readonly Session session;
        public ObjectTypesManager(Session session) { this.session = session; }
        /// <summary>
        /// Checks nothing here.
        /// </summary>
        public void EnsureIsTypedObjectValid() { }
    }

    public partial class UnitOfWork : Session
    {
        public UnitOfWork() : base() { }
        public UnitOfWork(IContainer container) : base(container) { }
        public UnitOfWork(XPDictionary dictionary) : base(dictionary) { }
        public UnitOfWork(IDataLayer layer, params IDisposable[] disposeOnDisconnect) : base(layer, disposeOnDisconnect) { }
        public UnitOfWork(IDataLayer layer) : base(layer) { }
        public UnitOfWork(IObjectLayer layer, params IDisposable[] disposeOnDisconnect) : base(layer, disposeOnDisconnect) { }
        public UnitOfWork(object layer, params IDisposable[] disposeOnDisconnect) : base(layer, disposeOnDisconnect) { }
        public override bool InTransaction => true;
        public virtual void CommitChanges() => CommitTransaction();
        /// <summary>
        /// Commits synchronously on the calling thread and returns an already finished task, so a
        /// failing commit throws from this call rather than from the awaited task.
        /// </summary>
        public System.Threading.Tasks.Task CommitChangesAsync() { CommitChanges(); return System.Threading.Tasks.Task.FromResult(0); }
        /// <summary>
        /// The token is ignored; the commit cannot be cancelled.
        /// </summary>
        public System.Threading.Tasks.Task CommitChangesAsync(System.Threading.CancellationToken token) => CommitChangesAsync();
        public virtual void ReloadChangedObjects() { foreach (var o in GetObjectsToSave().Cast<object>().ToList()) if (!IsNewObject(o)) Reload(o); }
        public override void BeginTransaction() { }
    }

    public partial class NestedUnitOfWork : UnitOfWork
    {
        /// <summary>
        /// Built directly on the parent's data layer with its own identity map, so CommitChanges
        /// writes straight to the database. XPO commits a nested unit's changes into the parent
        /// session, which stores them only on its own commit.
        /// </summary>
        public NestedUnitOfWork(Session parent) : base(parent.DataLayer) { Parent = parent; }
        public Session Parent { get; }
        /// <summary>
        /// Reads the object by key through this unit's own map or the database. The parent's
        /// unsaved changes are not copied, and a parent object with no row yet gives null, whereas
        /// XPO copies the parent's current state.
        /// </summary>
        public T GetNestedObject<T>(T obj) => obj == null ? default(T) : (T)GetObjectByKey(obj.GetType(), Parent.GetKeyValue(obj));
        /// <summary>
        /// Same as the generic overload: a fresh read by key, not a copy of the parent's state.
        /// </summary>
        public object GetNestedObject(object obj) => obj == null ? null : GetObjectByKey(obj.GetType(), Parent.GetKeyValue(obj));
        /// <summary>
        /// alwaysGetFromDb makes the parent reread the row. A loaded parent instance with no
        /// pending changes is refilled from the database (see Materialize) before being returned.
        /// XPO maps the object back without a database read.
        /// </summary>
        public T GetParentObject<T>(T obj) => obj == null ? default(T) : (T)Parent.GetObjectByKey(obj.GetType(), GetKeyValue(obj), true);
    }
}
namespace DevExpress.Xpo.Helpers
{
    public partial class PurgeResult
    {
        public PurgeResult(int processed, int purged, int nonPurged, int referencedByNonDeletedObjects) { Processed = processed; Purged = purged; NonPurged = nonPurged; ReferencedByNonDeletedObjects = referencedByNonDeletedObjects; }
        public int Processed { get; } public int Purged { get; } public int NonPurged { get; } public int ReferencedByNonDeletedObjects { get; }
    }
    /// <summary>A dictionary keyed by object identity (reference equality).</summary>
    public partial class ObjectDictionary<T> : Dictionary<object, T>
    {
        sealed class RefEq : IEqualityComparer<object>
        {
            public new bool Equals(object a, object b) => ReferenceEquals(a, b);
            public int GetHashCode(object o) => System.Runtime.CompilerServices.RuntimeHelpers.GetHashCode(o);
        }
        public ObjectDictionary() : base(new RefEq()) { }
    }
}
