// Stands in for XPO's persistent object bases (DevExpress.Xpo): PersistentBase, XPBaseObject,
// XPCustomObject, XPObject, XPLiteObject with property change tracking, the session they live in,
// OnSaving/OnSaved/OnDeleting/OnChanged/AfterConstruction hooks and association collections.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using DevExpress.Data.Filtering;
using DevExpress.Xpo.Metadata;

namespace DevExpress.Xpo
{
    /// <summary>
    /// Imitates XPO's persistent object bases: objects hold values in fields or a name-keyed store,
    /// record each member's first old value on change, and report changes and references to their
    /// session, which registers new objects and drives the saving and loading hooks.
    /// </summary>
    public interface IXPSimpleObject { Session Session { get; } XPClassInfo ClassInfo { get; } }
    public interface IXPObject : IXPSimpleObject { void OnLoading(); void OnLoaded(); void OnSaving(); void OnSaved(); void OnDeleting(); void OnDeleted(); }
    public interface IXPCustomPropertyStore { object GetCustomPropertyValue(XPMemberInfo property); bool SetCustomPropertyValue(XPMemberInfo property, object theValue); }
    public interface IXPInvalidateableObject { bool IsInvalidated { get; } void Invalidate(); }
    public interface IXPModificationsStore { void SetPropertyModified(XPMemberInfo property, object oldValue); bool HasModifications(); void ClearModifications(); }

    public partial class ObjectChangeEventArgs : EventArgs
    {
        public ObjectChangeEventArgs(object obj, string propertyName, object oldValue, object newValue) { Object = obj; PropertyName = propertyName; OldValue = oldValue; NewValue = newValue; Reason = ObjectChangeReason.PropertyChanged; }
        public ObjectChangeEventArgs(Session session, object obj, ObjectChangeReason reason, string propertyName, object oldValue, object newValue) : this(obj, propertyName, oldValue, newValue) { Session = session; Reason = reason; }
        public object Object { get; } public string PropertyName { get; } public object OldValue { get; } public object NewValue { get; } public Session Session { get; } public ObjectChangeReason Reason { get; }
    }
    public enum ObjectChangeReason { PropertyChanged, Reset, BeginEdit, EndEdit, CancelEdit, Delete, Undelete }
    public delegate void ObjectChangeEventHandler(object sender, ObjectChangeEventArgs e);

    [NonPersistent]
    public abstract partial class PersistentBase : Helpers.ISessionProvider, IXPObject, INotifyPropertyChanged, IComparable, IXPCustomPropertyStore, IXPModificationsStore, IXPInvalidateableObject
    {
        internal readonly Dictionary<string, object> modifiedOld = new Dictionary<string, object>();
        // The persistent members' values as last loaded or saved: a member assigned without SetPropertyValue/OnChanged
        // (a field-backed or auto property) that differs from it is written too, as XPO writes the object's members
        // (XPO's own service members — ObjectType, GCRecord, lock — are written only when XPO itself marks them).
        internal Dictionary<string, object> storedValues;
        internal void RememberStored(Metadata.XPMemberInfo m, object value) { (storedValues ?? (storedValues = new Dictionary<string, object>()))[m.Name] = value; }
        internal bool ChangedSinceStored(Metadata.XPMemberInfo m) => modifiedOld.ContainsKey(m.Name) || (!m.IsService && storedValues != null && storedValues.TryGetValue(m.Name, out var v) && !SameAsStored(v, m.GetValue(this)));
        // a NULL date loads as DateTime.MinValue and MinValue is stored as NULL (Session.AddSet): no change, as in XPO
        internal static bool SameAsStored(object stored, object cur) => Equals(stored, cur) || (stored == null || cur == null) && (stored ?? cur) is DateTime d && d == DateTime.MinValue;
        readonly Dictionary<string, object> store = new Dictionary<string, object>();
        internal readonly Dictionary<string, XPBaseCollection> collections = new Dictionary<string, XPBaseCollection>();
        Session session;
        internal bool isLoading, isDeleted, isSaving, isNew;
        XPClassInfo classInfo;

        protected PersistentBase() : this(XpoDefault.Session) { }
        static readonly System.Collections.Concurrent.ConcurrentDictionary<Type, System.Reflection.FieldInfo[]> delayedFields = new System.Collections.Concurrent.ConcurrentDictionary<Type, System.Reflection.FieldInfo[]>();
        static System.Reflection.FieldInfo[] DelayedFields(Type type)
        {
            var l = new List<System.Reflection.FieldInfo>();
            for (var t = type; t != null && t != typeof(PersistentBase); t = t.BaseType)
                foreach (var f in t.GetFields(System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.Public | System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.DeclaredOnly))
                    if (f.FieldType == typeof(XPDelayedProperty)) l.Add(f);
            return l.ToArray();
        }
        protected PersistentBase(Session session)
        {
            this.session = session;
            // XPO gives every XPDelayedProperty field (the storage of a [Delayed] member) its holder.
            foreach (var f in delayedFields.GetOrAdd(GetType(), DelayedFields))
                if (f.GetValue(this) == null) f.SetValue(this, new XPDelayedProperty());
            if (session == null) return;
            if (session.IsObjectsLoading) { isLoading = true; return; }
            isNew = true;
            var k = ClassInfo.KeyProperty;
            if (k != null && k.MemberType == typeof(Guid) && k.IsAutoGenerate) { } // filled below after derived fields initialise
            session.RegisterNewObject(this);
            AfterConstructionInternal();
        }
        protected PersistentBase(Session session, XPClassInfo classInfo) : this(session) { this.classInfo = classInfo; }
        void AfterConstructionInternal()
        {
            var k = ClassInfo.KeyProperty;
            if (k != null && k.MemberType == typeof(Guid) && k.IsAutoGenerate && (Guid)k.GetValue(this) == Guid.Empty) { isLoading = true; try { k.SetValue(this, Guid.NewGuid()); } finally { isLoading = false; } }
            AfterConstruction();
        }
        public virtual void AfterConstruction() { }
        [Browsable(false), NonPersistent] public Session Session => session;
        [Browsable(false), NonPersistent] public XPClassInfo ClassInfo => classInfo ?? (classInfo = (session?.Dictionary ?? XpoDefault.Dictionary).GetClassInfo(GetType()));
        [Browsable(false), NonPersistent] public bool IsLoading => isLoading;
        [Browsable(false), NonPersistent] public bool IsDeleted => isDeleted;
        [Browsable(false), NonPersistent] public bool IsSaving => isSaving;
        /// <summary>
        /// IsInvalidated is always false here and Invalidate does nothing, unlike XPO, where
        /// Invalidate marks the object invalidated.
        /// </summary>
        [Browsable(false), NonPersistent] public bool IsInvalidated => false;
        [Browsable(false), NonPersistent] public XPDictionary Dictionary => ClassInfo.Dictionary;
        [Browsable(false), NonPersistent] public object This => this;
        public void Invalidate() { }
        public event PropertyChangedEventHandler PropertyChanged;
        public event ObjectChangeEventHandler Changed;

        protected virtual void OnChanged(string propertyName, object oldValue, object newValue)
        {
            if (isLoading) return;
            if (propertyName != null)
            {
                var m = ClassInfo.FindMember(propertyName);
                if (m != null && !modifiedOld.ContainsKey(propertyName)) modifiedOld[propertyName] = oldValue;
                if (m != null && m.IsAssociation) session?.OnReferenceChanged(this, m, oldValue, newValue);
                if (session != null && m != null && (m.IsPersistent || m.IsAssociation)) session.OnObjectChanged(this);
            }
            else session?.OnObjectChanged(this); // OnChanged() with no member marks the object modified, as in XPO
            Changed?.Invoke(this, new ObjectChangeEventArgs(session, this, ObjectChangeReason.PropertyChanged, propertyName, oldValue, newValue));
            PropertyChanged?.Invoke(this, new PropertyChangedEventArgs(propertyName));
        }
        protected void OnChanged(string propertyName) => OnChanged(propertyName, null, null);
        protected void OnChanged() => OnChanged(null, null, null);
        public void FireChanged(string propertyName) => OnChanged(propertyName, null, null);
        protected void RaisePropertyChangedEvent(string propertyName) => PropertyChanged?.Invoke(this, new PropertyChangedEventArgs(propertyName));

        protected bool SetPropertyValue<T>(string propertyName, ref T propertyValueHolder, T newValue)
        {
            if (Equals(propertyValueHolder, newValue)) return false;
            var old = propertyValueHolder; propertyValueHolder = newValue;
            // As XPO: a value read while the object loads is no change (the classes' OnChanged overrides do not run then).
            if (!isLoading) OnChanged(propertyName, old, newValue);
            return true;
        }
        protected bool SetPropertyValue(string propertyName, object newValue)
        {
            store.TryGetValue(propertyName, out var old);
            var m = ClassInfo.FindMember(propertyName);
            if (m != null) newValue = ValueConvert.To(newValue, m.MemberType);
            if (Equals(old, newValue)) return false;
            store[propertyName] = newValue; if (!isLoading) OnChanged(propertyName, old, newValue); return true;
        }
        protected bool SetPropertyValue<T>(string propertyName, T newValue) => SetPropertyValue(propertyName, (object)newValue);
        protected object GetPropertyValue(string propertyName)
        {
            if (store.TryGetValue(propertyName, out var v)) return v;
            var m = ClassInfo.FindMember(propertyName);
            if (m != null && m.IsAliased) return EvaluateAlias(propertyName);
            return m != null && m.MemberType.IsValueType && Nullable.GetUnderlyingType(m.MemberType) == null ? Activator.CreateInstance(m.MemberType) : null;
        }
        protected T GetPropertyValue<T>(string propertyName) { var v = GetPropertyValue(propertyName); return v == null ? default(T) : (T)ValueConvert.To(v, typeof(T)); }
        protected object GetDelayedPropertyValue(string propertyName) => GetPropertyValue(propertyName);
        protected T GetDelayedPropertyValue<T>(string propertyName) => GetPropertyValue<T>(propertyName);
        protected bool SetDelayedPropertyValue(string propertyName, object value) => SetPropertyValue(propertyName, value);
        protected bool SetDelayedPropertyValue<T>(string propertyName, T value) => SetPropertyValue(propertyName, (object)value);
        public object EvaluateAlias(string memberName)
        {
            var m = ClassInfo.GetMember(memberName);
            return new Helpers.ObjectEvaluator(session).Evaluate(this, CriteriaOperator.Parse(m.AliasExpression));
        }
        public object Evaluate(CriteriaOperator expression) => new Helpers.ObjectEvaluator(session).Evaluate(this, expression);
        public object Evaluate(string expression) => Evaluate(CriteriaOperator.Parse(expression));
        public object GetMemberValue(string propertyName) => ClassInfo.GetMember(propertyName).GetValue(this);
        // A member's value by name; "Name!" (the data binding name of a reference) is the referenced object itself.
        [System.Runtime.CompilerServices.IndexerName("ValueOfMember")]
        public object this[string memberName] { get { var m = ClassInfo.GetMember((memberName ?? "").TrimEnd('!')); return m == null ? null : m.GetValue(this); } set { SetMemberValue(memberName.TrimEnd('!'), value); } }
        public void SetMemberValue(string propertyName, object newValue) { ClassInfo.GetMember(propertyName).SetValue(this, newValue); }
        internal object GetServiceValue(string name) { store.TryGetValue(name, out var v); return v; }
        internal void SetServiceValue(string name, object v) { store[name] = v; }
        object IXPCustomPropertyStore.GetCustomPropertyValue(XPMemberInfo property) => GetServiceValue(property.Name);
        bool IXPCustomPropertyStore.SetCustomPropertyValue(XPMemberInfo property, object theValue) { SetServiceValue(property.Name, theValue); return true; }
        void IXPModificationsStore.SetPropertyModified(XPMemberInfo property, object oldValue) { if (!modifiedOld.ContainsKey(property.Name)) modifiedOld[property.Name] = oldValue; }
        bool IXPModificationsStore.HasModifications() => modifiedOld.Count > 0;
        void IXPModificationsStore.ClearModifications() => modifiedOld.Clear();
        public bool HasModifications() => modifiedOld.Count > 0;

        protected XPCollection<T> GetCollection<T>(string propertyName) where T : class
        {
            if (!collections.TryGetValue(propertyName, out var c))
            {
                c = CreateCollection<T>(ClassInfo.GetMember(propertyName));
                collections[propertyName] = c;
            }
            return (XPCollection<T>)c;
        }
        protected XPCollection GetCollection(string propertyName)
        {
            if (!collections.TryGetValue(propertyName, out var c))
            {
                c = CreateCollection(ClassInfo.GetMember(propertyName));
                collections[propertyName] = c;
            }
            return (XPCollection)c;
        }
        protected virtual XPCollection<T> CreateCollection<T>(XPMemberInfo property) where T : class => new XPCollection<T>(session, this, property);
        protected virtual XPCollection CreateCollection(XPMemberInfo property) => new XPCollection(session, this, property);
        protected virtual void OnLoading() { }
        protected virtual void OnLoaded() { }
        protected virtual void OnSaving() { }
        protected virtual void OnSaved() { }
        protected virtual void OnDeleting() { }
        protected virtual void OnDeleted() { }
        void IXPObject.OnLoading() => OnLoading();
        void IXPObject.OnLoaded() => OnLoaded();
        void IXPObject.OnSaving() => OnSaving();
        void IXPObject.OnSaved() => OnSaved();
        void IXPObject.OnDeleting() => OnDeleting();
        void IXPObject.OnDeleted() => OnDeleted();
        internal void SetLoading(bool v) { isLoading = v; }
        public virtual void Save() { session.Save(this); }
        public virtual void Delete() { session.Delete(this); }
        public virtual void Reload() { session.Reload(this); }
        public int CompareTo(object obj) => obj == null ? 1 : Comparer.Default.Compare(Session?.GetKeyValue(this)?.ToString(), (obj as PersistentBase)?.Session?.GetKeyValue(obj)?.ToString());
        public override string ToString() => GetType().Name + "(" + (session == null ? "" : Convert.ToString(session.GetKeyValue(this))) + ")";
        public static int GetHashCode(object o) => o.GetHashCode();

        static FieldsClass fields;
        public static FieldsClass Fields => fields ?? (fields = new FieldsClass());
        /// <summary>Typed property paths for criteria (Fields.X).</summary>
        public partial class FieldsClass
        {
            readonly string prefix;
            public FieldsClass() { prefix = ""; }
            public FieldsClass(string propertyName) { prefix = string.IsNullOrEmpty(propertyName) ? "" : propertyName + "."; }
            protected string GetNestedName(string propertyName) => prefix + propertyName;
            public OperandProperty GCRecord => new OperandProperty(GetNestedName("GCRecord"));
            public OperandProperty OptimisticLockField => new OperandProperty(GetNestedName("OptimisticLockField"));
            public OperandProperty This => new OperandProperty(prefix.Length == 0 ? "This" : prefix.TrimEnd('.'));
        }
    }

    [NonPersistent]
    public abstract partial class XPBaseObject : PersistentBase, IEditableObject
    {
        protected XPBaseObject() { }
        protected XPBaseObject(Session session) : base(session) { }
        protected XPBaseObject(Session session, XPClassInfo classInfo) : base(session, classInfo) { }
        /// <summary>
        /// BeginEdit, CancelEdit and EndEdit have empty bodies here, so CancelEdit undoes nothing,
        /// unlike XPO's XPBaseObject, which restores member values changed since BeginEdit.
        /// </summary>
        public virtual void BeginEdit() { }
        public virtual void CancelEdit() { }
        public virtual void EndEdit() { }
    }
    [NonPersistent]
    public abstract partial class XPCustomObject : XPBaseObject
    {
        protected XPCustomObject() { }
        protected XPCustomObject(Session session) : base(session) { }
        protected XPCustomObject(Session session, XPClassInfo classInfo) : base(session, classInfo) { }
    }
    [NonPersistent, DeferredDeletion(false), OptimisticLocking(false)]
    public abstract partial class XPLiteObject : XPBaseObject
    {
        protected XPLiteObject() { }
        protected XPLiteObject(Session session) : base(session) { }
    }
    [NonPersistent]
    public abstract partial class XPObject : XPCustomObject
    {
        int oid = -1;
        protected XPObject() { }
        protected XPObject(Session session) : base(session) { }
        protected XPObject(Session session, XPClassInfo classInfo) : base(session, classInfo) { }
        [Key(true), Persistent("OID")]
        public int Oid { get => oid; set => SetPropertyValue("Oid", ref oid, value); }
    }

    /// <summary>XPO's object-type record: one row per persistent class, numbered by the database.</summary>
    [Persistent("XPObjectType"), DeferredDeletion(false), OptimisticLocking(false)]
    public partial class XPObjectType : XPBaseObject
    {
        int oid; string typeName, assemblyName;
        public XPObjectType(Session session) : base(session) { }
        public XPObjectType(Session session, string assemblyName, string typeName) : base(session) { AssemblyName = assemblyName; TypeName = typeName; }
        [Key(true)] public int Oid { get => oid; set => SetPropertyValue("Oid", ref oid, value); }
        [Size(254), Indexed(Unique = true)] public string TypeName { get => typeName; set => SetPropertyValue("TypeName", ref typeName, value); }
        [Size(254)] public string AssemblyName { get => assemblyName; set => SetPropertyValue("AssemblyName", ref assemblyName, value); }
    }

    /// <summary>The value of a [Delayed] member, loaded with the object here.</summary>
    public partial class XPDelayedProperty
    {
        object value;
        public XPDelayedProperty() { }
        public object Value { get => value; set => this.value = value; }
        /// <summary>
        /// IsLoaded is always true here, unlike XPO, where a delayed value reads false until its
        /// first load.
        /// </summary>
        public bool IsLoaded => true;
        public static object GetValue(object owner, string name) => null;
    }
}
