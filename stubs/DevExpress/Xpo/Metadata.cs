// Stands in for DevExpress.Xpo.Metadata: the dictionary of persistent classes, read from the classes'
// attributes by reflection, and each class's members with their column mapping.
using System;
using System.Collections;
using System.Collections.Concurrent;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using DevExpress.Xpo.DB;

namespace DevExpress.Xpo.Metadata
{
    public abstract partial class XPDictionary
    {
        /// <summary>Custom criteria functions registered for this dictionary (none are registered here).</summary>
        public System.Collections.ICollection CustomFunctionOperators { get; } = new List<object>();
        readonly ConcurrentDictionary<Type, XPClassInfo> classes = new ConcurrentDictionary<Type, XPClassInfo>();
        public XPClassInfo GetClassInfo(Type classType)
        {
            var ci = QueryClassInfo(classType) ?? QueryPlainRowClassInfo(classType);
            if (ci == null) throw new ArgumentException("Type " + classType + " is not a persistent class");
            return ci;
        }
        public XPClassInfo GetClassInfo(object theObject) => theObject as XPClassInfo ?? GetClassInfo(theObject is Type t ? t : theObject.GetType());
        public XPClassInfo GetClassInfo(string assemblyName, string className) => QueryClassInfo(assemblyName, className) ?? throw new ArgumentException("Class " + className + " not found");
        public XPClassInfo QueryClassInfo(string assemblyName, string className)
        {
            var ci = classes.Values.FirstOrDefault(c => c.FullName == className);
            if (ci != null) return ci;
            foreach (var a in AppDomain.CurrentDomain.GetAssemblies())
            {
                if (!string.IsNullOrEmpty(assemblyName) && a.GetName().Name != assemblyName) continue;
                var t = a.GetType(className, false); if (t != null) return QueryClassInfo(t);
            }
            return null;
        }
        public XPClassInfo QueryClassInfo(object theObject) => theObject == null ? null : QueryClassInfo(theObject.GetType());
        public XPClassInfo QueryClassInfo(Type classType)
        {
            if (classType == null || !XPClassInfo.IsPersistentCapable(classType)) return null;
            if (classes.TryGetValue(classType, out var ci)) return ci;
            lock (classes)
            {
                if (classes.TryGetValue(classType, out ci)) return ci;
                ci = new ReflectionClassInfo(classType, this);
                classes[classType] = ci;
                // Classes that refer to each other: a reference to a class still being set up has no key yet, so its
                // column is added once the outermost set-up is done.
                if (initPending == null) initPending = new List<ReflectionClassInfo>();
                initPending.Add((ReflectionClassInfo)ci); initDepth++;
                try { ((ReflectionClassInfo)ci).Init(); } finally { initDepth--; }
                if (initDepth == 0) { var l = initPending; initPending = null; foreach (var c in l) { c.TakeParentTable(); c.AddMissingReferenceColumns(); } }
                return ci;
            }
        }
        int initDepth; List<ReflectionClassInfo> initPending;
        public ICollection<XPClassInfo> Classes => classes.Values.ToList();
        public void CollectClassInfos(params Assembly[] assemblies)
        {
            foreach (var a in assemblies) foreach (var t in SafeTypes(a)) if (XPClassInfo.IsPersistentCapable(t)) QueryClassInfo(t);
        }
        public XPClassInfo[] CollectClassInfos(params Type[] types) => types.Select(GetClassInfo).ToArray();
        internal static IEnumerable<Type> SafeTypes(Assembly a) { try { return a.GetTypes(); } catch (ReflectionTypeLoadException e) { return e.Types.Where(t => t != null); } }
        public DBTable[] GetDataStoreSchema(params Type[] types) => GetDataStoreSchema(types.Select(GetClassInfo).ToArray());
        public DBTable[] GetDataStoreSchema(params Assembly[] assemblies)
        {
            CollectClassInfos(assemblies);
            return GetDataStoreSchema(assemblies.SelectMany(SafeTypes).Where(XPClassInfo.IsPersistentCapable).Select(GetClassInfo).ToArray());
        }
        public DBTable[] GetDataStoreSchema(params XPClassInfo[] classInfos)
        {
            var tables = new Dictionary<string, DBTable>(StringComparer.OrdinalIgnoreCase);
            foreach (var ci in classInfos)
            {
                if (!ci.IsPersistent || ci.Table == null) continue;
                if (!tables.TryGetValue(ci.Table.Name, out var t)) { tables[ci.Table.Name] = ci.Table; continue; }
                foreach (var c in ci.Table.Columns) if (t.GetColumn(c.Name) == null) t.Columns.Add(c);
            }
            return tables.Values.ToArray();
        }
        public XPClassInfo[] GetClassInfos(params Type[] types) => types.Select(GetClassInfo).ToArray();
    }
    public partial class ReflectionDictionary : XPDictionary { }

    public partial class MemberInfoCollection : List<XPMemberInfo>
    {
        public MemberInfoCollection() { }
        public MemberInfoCollection(XPClassInfo owner) { }
        public MemberInfoCollection(XPClassInfo owner, params XPMemberInfo[] members) { AddRange(members); }
        public MemberInfoCollection(XPClassInfo owner, string[] names) { foreach (var n in names) Add(owner.GetMember(n)); }
        public static MemberInfoCollection ParsePath(XPClassInfo ci, string path) => ParsePersistentPath(ci, path);
        /// <summary>The last member of a member path, Nothing when a part is not found.</summary>
        public static XPMemberInfo FindMember(XPClassInfo ci, string path)
        {
            XPMemberInfo m = null;
            foreach (var part in path.Split('.'))
            {
                if (ci == null) return null;
                m = ci.FindMember(part); if (m == null) return null;
                ci = m.IsCollection ? m.CollectionElementType : m.ReferenceType;
            }
            return m;
        }
        public static MemberInfoCollection ParsePersistentPath(XPClassInfo ci, string path)
        {
            var res = new MemberInfoCollection(ci);
            foreach (var part in path.Split('.'))
            {
                if (ci == null) return null;
                var m = ci.FindMember(part); if (m == null) return null;
                res.Add(m); ci = m.ReferenceType ?? m.CollectionElementType;
            }
            return res;
        }
    }

    public abstract partial class XPTypeInfo
    {
        protected readonly List<Attribute> attributes = new List<Attribute>();
        public IEnumerable<Attribute> Attributes => attributes;
        public bool HasAttribute(Type attributeType) => attributes.Any(a => attributeType.IsInstanceOfType(a));
        // By the attribute's type name (short or full), as XPO allows for attributes of other assemblies.
        public bool HasAttribute(string attributeTypeName) => attributes.Any(a => a.GetType().Name == attributeTypeName || a.GetType().FullName == attributeTypeName);
        public Attribute FindAttributeInfo(Type attributeType) => attributes.FirstOrDefault(a => attributeType.IsInstanceOfType(a));
        public Attribute GetAttributeInfo(Type attributeType) => FindAttributeInfo(attributeType) ?? throw new ArgumentException(attributeType.Name + " not found");
        public void AddAttribute(Attribute attribute) { attributes.Add(attribute); }
        public void RemoveAttribute(Type attributeType) { attributes.RemoveAll(a => attributeType.IsInstanceOfType(a)); }
    }

    public abstract partial class XPClassInfo : XPTypeInfo
    {
        internal static bool IsPersistentCapable(Type t) => t != null && t.IsClass && typeof(IXPSimpleObject).IsAssignableFrom(t) && !t.IsGenericTypeDefinition;
        internal static bool IsFrameworkBase(Type t) => t == typeof(PersistentBase) || t == typeof(XPBaseObject) || t == typeof(XPCustomObject) || t == typeof(XPObject) || t == typeof(XPLiteObject) || t == typeof(object);
        public abstract Type ClassType { get; }
        public XPDictionary Dictionary { get; protected set; }
        public string FullName => ClassType.FullName;
        public string AssemblyName => ClassType.Assembly.GetName().Name;
        public string TableName { get; protected set; }
        public XPClassInfo BaseClass { get; protected set; }
        /// <summary>The ObjectType service member of a class whose table holds rows of several classes (MapInheritance ParentTable).</summary>
        public XPMemberInfo ObjectTypeMember { get; private set; }
        internal void EnsureObjectTypeField()
        {
            if (ObjectTypeMember != null || !IsPersistent) return;
            var f = new Helpers.ObjectTypeField(this); ObjectTypeMember = f; OwnMembers.Add(f);
            if (Table != null && Table.GetColumn(Helpers.ObjectTypeField.StaticName) == null)
            {
                Table.Columns.Add(new DBColumn(Helpers.ObjectTypeField.StaticName, false, null, 0, DBColumnType.Int32));
                Table.Indexes.Add(new DBIndex(new[] { Helpers.ObjectTypeField.StaticName }, false));
            }
        }
        static readonly Dictionary<Assembly, Type[]> parentTableTypes = new Dictionary<Assembly, Type[]>();
        /// <summary>Classes of the type's assembly that derive from it and keep their rows in its table.</summary>
        internal static IEnumerable<Type> ParentTableDescendants(Type type)
        {
            Type[] all;
            lock (parentTableTypes)
                if (!parentTableTypes.TryGetValue(type.Assembly, out all))
                    parentTableTypes[type.Assembly] = all = XPDictionary.SafeTypes(type.Assembly).Where(t => IsPersistentCapable(t) && !t.IsDefined(typeof(NonPersistentAttribute), false)
                        && t.GetCustomAttributes(typeof(MapInheritanceAttribute), true).Cast<MapInheritanceAttribute>().FirstOrDefault()?.MapType == MapInheritanceType.ParentTable).ToArray();
            return all.Where(t => t != type && type.IsAssignableFrom(t));
        }
        public XPClassInfo PersistentBaseClass { get { var b = BaseClass; while (b != null && !b.IsPersistent) b = b.BaseClass; return b; } }
        public bool IsPersistent { get; protected set; }
        public bool IsAbstract => ClassType.IsAbstract;
        public bool IsVisibleInDesignTime => true;
        public XPMemberInfo KeyProperty { get; protected set; }
        public XPMemberInfo OptimisticLockField { get; protected set; }
        public XPMemberInfo OptimisticLockFieldInDataLayer => OptimisticLockField;
        public XPMemberInfo GCRecordField { get; protected set; }
        public bool IsGCRecordObject => GCRecordField != null;
        public DBTable Table { get; protected set; }
        /// <summary>
        /// Init fills this list while walking from the class up through its base types, so here it
        /// also holds inherited members and Members returns the same list, unlike XPO, where
        /// OwnMembers has only the members the class itself declares and Members adds those of the
        /// base classes.
        /// </summary>
        public List<XPMemberInfo> OwnMembers { get; } = new List<XPMemberInfo>();
        public IEnumerable<XPMemberInfo> Members => OwnMembers;
        public ICollection<XPMemberInfo> PersistentProperties => OwnMembers.Where(m => m.IsPersistent).ToList();
        public ICollection<XPMemberInfo> ObjectProperties => OwnMembers.Where(m => m.ReferenceType != null && m.IsPersistent).ToList();
        public ICollection<XPMemberInfo> CollectionProperties => OwnMembers.Where(m => m.IsAssociationList).ToList();
        public ICollection<XPMemberInfo> AssociationListProperties => CollectionProperties;
        /// <summary>By name; a Visual Basic auto-property is also found by its backing field's name ("_Name", as criteria may name it).</summary>
        public XPMemberInfo FindMember(string name) => OwnMembers.FirstOrDefault(m => m.Name == name) ?? OwnMembers.FirstOrDefault(m => string.Equals(m.Name, name, StringComparison.OrdinalIgnoreCase))
            ?? (name != null && name.Length > 1 && name[0] == '_' ? FindMember(name.Substring(1)) : null);
        /// <summary>Reads the class's members (and other public properties) of an object when a criteria expression is evaluated on it.</summary>
        public DevExpress.Data.Filtering.Helpers.EvaluatorContextDescriptor GetEvaluatorContextDescriptor() => new DevExpress.Data.Filtering.Helpers.EvaluatorContextDescriptorDefault(ClassType);
        public XPMemberInfo GetMember(string name) => FindMember(name) ?? throw new ArgumentException("Member '" + name + "' not found in " + FullName);
        public XPMemberInfo GetPersistentMember(string name) { var m = FindMember(name); return m != null && m.IsPersistent ? m : null; }
        public bool IsAssignableTo(XPClassInfo other) => other != null && other.ClassType.IsAssignableFrom(ClassType);
        public object CreateNewObject(Session session) => session.CreateObjectInternal(this, false);
        public object CreateObject(Session session) => CreateNewObject(session);
        public object GetId(object obj) => KeyProperty.GetValue(obj);
        public ICollection<XPMemberInfo> PersistentMembers => PersistentProperties;
        public IEnumerable<XPClassInfo> GetAllClassesAssignable() => Dictionary.Classes.Where(c => c.IsAssignableTo(this));
        public override string ToString() => FullName;
        public string GetFullName() => FullName;
        public string OptimisticLockFieldName => OptimisticLockField?.Name;
        public bool HasDescendants => Dictionary.Classes.Any(c => c != this && c.BaseClass == this);
        public IEnumerable<XPClassInfo> GetRefTypes() => ObjectProperties.Select(m => m.ReferenceType).Where(t => t != null).Distinct().ToList();
        /// <summary>Throws when a reference member points at an abstract class with no persistent descendant.</summary>
        public void CheckAbstractReference()
        {
            foreach (var m in ObjectProperties)
                if (m.ReferenceType.IsAbstract && !m.ReferenceType.HasDescendants) throw new InvalidOperationException("Reference " + FullName + "." + m.Name + " points at abstract " + m.ReferenceType.FullName + " with no persistent descendant");
        }
        public void AddMember(XPMemberInfo member) { if (!OwnMembers.Contains(member)) OwnMembers.Add(member); }
        public virtual XPCustomMemberInfo CreateMember(string propertyName, Type propertyType, params Attribute[] attributes)
        {
            var m = new XPCustomMemberInfo(this, propertyName, propertyType, attributes);
            OwnMembers.Add(m); return m;
        }
        public XPCustomMemberInfo CreateAliasedMember(string propertyName, Type propertyType, string aliasExpression, params Attribute[] attributes)
            => CreateMember(propertyName, propertyType, attributes.Concat(new Attribute[] { new PersistentAliasAttribute(aliasExpression) }).ToArray());
    }

    public sealed partial class ReflectionClassInfo : XPClassInfo
    {
        readonly Type type;
        internal ReflectionClassInfo(Type type, XPDictionary dictionary) { this.type = type; Dictionary = dictionary; }
        public override Type ClassType => type;
        internal void Init()
        {
            foreach (Attribute a in type.GetCustomAttributes(true)) attributes.Add(a);
            BaseClass = IsFrameworkBase(type.BaseType) ? null : Dictionary.QueryClassInfo(type.BaseType);
            IsPersistent = !PlainRow && !type.IsDefined(typeof(NonPersistentAttribute), false) && !IsFrameworkBase(type);
            var pa = type.GetCustomAttributes(typeof(PersistentAttribute), false).Cast<PersistentAttribute>().FirstOrDefault();
            var mi = type.GetCustomAttributes(typeof(MapInheritanceAttribute), true).Cast<MapInheritanceAttribute>().FirstOrDefault();
            if (pa?.MapTo != null) TableName = pa.MapTo;
            else if (mi != null && mi.MapType == MapInheritanceType.ParentTable && PersistentBaseClass != null) TableName = PersistentBaseClass.TableName;
            else TableName = type.Name;

            // members: walk from the most derived type up, the most derived declaration of a name wins
            var seen = new HashSet<string>();
            for (var t = type; t != null && t != typeof(object); t = t.BaseType)
            {
                const BindingFlags f = BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic | BindingFlags.DeclaredOnly;
                foreach (var p in t.GetProperties(f))
                {
                    if (p.GetIndexParameters().Length > 0 || seen.Contains(p.Name)) continue;
                    var m = ReflectionPropertyInfo.TryCreate(this, p); if (m == null) continue;
                    seen.Add(p.Name); OwnMembers.Add(m);
                }
                foreach (var fi in t.GetFields(f))
                {
                    if (seen.Contains(fi.Name) || fi.IsInitOnly || fi.Name.Contains("<") || typeof(Delegate).IsAssignableFrom(fi.FieldType)) continue;
                    var m = ReflectionPropertyInfo.TryCreate(this, fi); if (m == null) continue;
                    seen.Add(fi.Name); OwnMembers.Add(m);
                }
            }
            KeyProperty = OwnMembers.FirstOrDefault(m => m.IsKey);
            if (KeyProperty == null && typeof(XPObject).IsAssignableFrom(type)) KeyProperty = FindMember("Oid");
            bool locking = type.GetCustomAttributes(typeof(OptimisticLockingAttribute), true).Cast<OptimisticLockingAttribute>().FirstOrDefault()?.Enabled ?? !PlainRow;
            if (locking) { OptimisticLockField = new Helpers.OptimisticLockField(this); OwnMembers.Add(OptimisticLockField); }
            bool deferred = type.GetCustomAttributes(typeof(DeferredDeletionAttribute), true).Cast<DeferredDeletionAttribute>().FirstOrDefault()?.Enabled ?? typeof(XPCustomObject).IsAssignableFrom(type);
            if (deferred) { GCRecordField = new Helpers.GCRecordField(this); OwnMembers.Add(GCRecordField); }
            // sort: key first
            if (KeyProperty != null) { OwnMembers.Remove(KeyProperty); OwnMembers.Insert(0, KeyProperty); }
            if (IsPersistent && KeyProperty != null) BuildTable();
            // A table shared by a class and its ParentTable descendants tells its rows apart by ObjectType.
            if (IsPersistent && Table != null)
            {
                if (mi != null && mi.MapType == MapInheritanceType.ParentTable && PersistentBaseClass != null)
                {
                    EnsureObjectTypeField();
                    for (var b = PersistentBaseClass; b != null && string.Equals(b.TableName, TableName, StringComparison.OrdinalIgnoreCase); b = b.PersistentBaseClass) b.EnsureObjectTypeField();
                }
                else if (ParentTableDescendants(type).Any()) EnsureObjectTypeField();
            }
        }
        internal void AddMissingReferenceColumns()
        {
            if (Table == null) return;
            foreach (var m in OwnMembers.Where(x => x.IsPersistent && x.ReferenceType != null))
            {
                if (Table.GetColumn(m.MappingField) != null) continue;
                var c = m.MakeColumn(); if (c == null) continue;
                Table.Columns.Add(c); Table.Indexes.Add(new DBIndex(new[] { c.Name }, false));
            }
        }
        void BuildTable()
        {
            var t = new DBTable(TableName);
            foreach (var m in OwnMembers.Where(x => x.IsPersistent))
            {
                var c = m.MakeColumn(); if (c == null) continue;
                if (t.GetColumn(c.Name) != null) continue;
                t.Columns.Add(c);
                if (m.IsKey) t.PrimaryKey = new DBPrimaryKey(new[] { c.Name });
                var ia = m.FindAttributeInfo(typeof(IndexedAttribute)) as IndexedAttribute;
                if (ia != null)
                {
                    var cols = new List<string> { c.Name };
                    foreach (var af in ia.AdditionalFields) { var am = FindMember(af.Trim()); cols.Add(am?.MappingField ?? af.Trim()); }
                    t.Indexes.Add(new DBIndex(ia.Name, cols, ia.Unique));
                }
                else if (m.ReferenceType != null || m == GCRecordField) t.Indexes.Add(new DBIndex(new[] { c.Name }, false));
            }
            Table = t;
        }
    }

    public abstract partial class XPMemberInfo : XPTypeInfo
    {
        protected XPMemberInfo(XPClassInfo owner) { Owner = owner; }
        protected XPMemberInfo(XPClassInfo owner, bool isPersistent) { Owner = owner; IsPersistent = isPersistent; }
        protected virtual bool CanPersist => IsPersistent;
        public XPClassInfo Owner { get; }
        public abstract string Name { get; }
        public abstract Type MemberType { get; }
        public virtual Type StorageType => Converter?.StorageType ?? MemberType;
        public virtual string MappingField => (FindAttributeInfo(typeof(PersistentAttribute)) as PersistentAttribute)?.MapTo ?? Name;
        public virtual int MappingFieldSize => (FindAttributeInfo(typeof(SizeAttribute)) as SizeAttribute)?.Size ?? (StorageType == typeof(string) ? SizeAttribute.DefaultStringMappingFieldSize : 0);
        public virtual bool IsPersistent { get; protected set; }
        public bool IsKey => HasAttribute(typeof(KeyAttribute));
        public bool IsAutoGenerate => (FindAttributeInfo(typeof(KeyAttribute)) as KeyAttribute)?.AutoGenerate ?? (Name == "Oid" && Owner.ClassType != null && typeof(XPObject).IsAssignableFrom(Owner.ClassType));
        public bool IsIdentity => IsKey && IsAutoGenerate && (MemberType == typeof(int) || MemberType == typeof(long));
        public bool IsAssociation => HasAttribute(typeof(AssociationAttribute)) && !IsCollection;
        public bool IsAssociationList => HasAttribute(typeof(AssociationAttribute)) && IsCollection;
        public bool IsCollection => typeof(XPBaseCollection).IsAssignableFrom(MemberType) || (MemberType.IsGenericType && MemberType.GetGenericTypeDefinition() == typeof(XPCollection<>));
        /// <summary>
        /// Always false in this stub, unlike XPO, where an association collection whose other end
        /// is also a collection reports true for a many-to-many relation; code that branches on it
        /// here never takes the many-to-many path.
        /// </summary>
        public bool IsManyToMany => false;
        public bool IsManyToManyAlias => HasAttribute(typeof(ManyToManyAliasAttribute));
        public DBColumnType MappingFieldDBType { get { var rt = ReferenceType; return DBColumn.GetColumnType(rt?.KeyProperty?.StorageType ?? StorageType, true); } }
        public XPClassInfo GetMappingClass(XPClassInfo branch) => branch.IsPersistent ? branch : Owner;
        public bool IsAggregated => HasAttribute(typeof(AggregatedAttribute));
        public bool IsDelayed => HasAttribute(typeof(DelayedAttribute));
        public bool IsAliased => HasAttribute(typeof(PersistentAliasAttribute));
        public string AliasExpression => (FindAttributeInfo(typeof(PersistentAliasAttribute)) as PersistentAliasAttribute)?.AliasExpression;
        public virtual bool IsReadOnly => false;
        public virtual bool IsPublic => true;
        public bool IsNullable => !MemberType.IsValueType || Nullable.GetUnderlyingType(MemberType) != null;
        /// <summary>
        /// Always false in this stub, unlike XPO, which reports true for a member whose type is a
        /// persistent struct (its fields mapped as sub-members); here such a member is treated as a
        /// plain value or left out.
        /// </summary>
        public bool IsStruct => false;
        public bool IsFetchOnly => HasAttribute(typeof(FetchOnlyAttribute));
        public bool IsOptimisticLockIgnored => HasAttribute(typeof(OptimisticLockIgnoredAttribute));
        public virtual bool IsService => false;
        public string DisplayName => (FindAttributeInfo(typeof(System.ComponentModel.DisplayNameAttribute)) as System.ComponentModel.DisplayNameAttribute)?.DisplayName ?? Name;
        public ValueConverter Converter => (FindAttributeInfo(typeof(ValueConverterAttribute)) as ValueConverterAttribute)?.Converter;
        public XPClassInfo ReferenceType => Owner.Dictionary.QueryClassInfo(MemberType);
        public XPClassInfo CollectionElementType
        {
            get
            {
                if (!IsCollection) return null;
                var aa = FindAttributeInfo(typeof(AssociationAttribute)) as AssociationAttribute;
                if (aa?.ElementType != null) return Owner.Dictionary.QueryClassInfo(aa.ElementType);
                for (var t = MemberType; t != null; t = t.BaseType)
                    if (t.IsGenericType && t.GetGenericTypeDefinition() == typeof(XPCollection<>)) return Owner.Dictionary.QueryClassInfo(t.GetGenericArguments()[0]);
                return null;
            }
        }
        public XPMemberInfo GetAssociatedMember()
        {
            var aa = FindAttributeInfo(typeof(AssociationAttribute)) as AssociationAttribute; if (aa == null) return null;
            var other = IsCollection ? CollectionElementType : ReferenceType; if (other == null) return null;
            return other.Members.FirstOrDefault(m => m != this && (m.FindAttributeInfo(typeof(AssociationAttribute)) as AssociationAttribute)?.Name == aa.Name && m.IsCollection != IsCollection);
        }
        public abstract object GetValue(object theObject);
        public abstract void SetValue(object theObject, object theValue);
        public object GetStoreValue(object theObject) { var v = GetValue(theObject); return Converter != null ? Converter.ConvertToStorageType(v) : v; }
        public void SetStoreValue(object theObject, object value) { SetValue(theObject, Converter != null ? Converter.ConvertFromStorageType(value) : value); }
        public virtual bool GetModified(object theObject) => theObject is PersistentBase pb && pb.ChangedSinceStored(this);
        public virtual object GetOldValue(object theObject) => theObject is PersistentBase pb && (pb.modifiedOld.TryGetValue(Name, out var v) || (pb.storedValues != null && pb.storedValues.TryGetValue(Name, out v))) ? v : GetValue(theObject);
        public virtual void SetModified(object theObject, object oldValue) { if (theObject is PersistentBase pb && !pb.modifiedOld.ContainsKey(Name)) pb.modifiedOld[Name] = oldValue; }
        public virtual void ResetModified(object theObject) { if (!(theObject is PersistentBase pb)) return; pb.modifiedOld.Remove(Name); if (pb.storedValues != null && pb.storedValues.ContainsKey(Name)) pb.storedValues[Name] = GetValue(pb); }
        public bool IsMappingClass(XPClassInfo ci) => Owner == ci;
        /// <summary>
        /// Always empty in this stub, unlike XPO, where a struct member lists the members of its
        /// struct here; paired with IsStruct always being false.
        /// </summary>
        public IEnumerable<XPMemberInfo> SubMembers => Enumerable.Empty<XPMemberInfo>();
        internal DBColumn MakeColumn()
        {
            var rt = ReferenceType;
            if (rt != null)
            {
                var k = rt.KeyProperty; if (k == null) return null;
                return new DBColumn(MappingField, false, (FindAttributeInfo(typeof(DbTypeAttribute)) as DbTypeAttribute)?.DbColumnTypeName, k.MappingFieldSize, DBColumn.GetColumnType(k.StorageType));
            }
            var ct = DBColumn.GetColumnType(StorageType, true);
            if (ct == DBColumnType.Unknown) return null;
            int size = ct == DBColumnType.String ? MappingFieldSize : 0;
            return new DBColumn(MappingField, IsKey, (FindAttributeInfo(typeof(DbTypeAttribute)) as DbTypeAttribute)?.DbColumnTypeName, size < 0 ? 0 : size, ct) { IsIdentity = IsIdentity, DefaultValue = (FindAttributeInfo(typeof(ColumnDefaultValueAttribute)) as ColumnDefaultValueAttribute)?.DefaultValue };
        }
        public override string ToString() => Name;
        internal static bool IsStorable(Type t, XPDictionary d)
        {
            var u = Nullable.GetUnderlyingType(t) ?? t;
            return DBColumn.GetColumnType(u, true) != DBColumnType.Unknown || d.QueryClassInfo(u) != null;
        }
    }

    public sealed partial class ReflectionPropertyInfo : XPMemberInfo
    {
        readonly PropertyInfo prop; readonly FieldInfo fld;
        ReflectionPropertyInfo(XPClassInfo owner, PropertyInfo p, FieldInfo f) : base(owner) { prop = p; fld = f; }
        public override string Name => prop?.Name ?? fld.Name;
        public override Type MemberType => prop?.PropertyType ?? fld.FieldType;
        public override bool IsReadOnly => prop != null ? !prop.CanWrite : fld.IsInitOnly;
        public override bool IsPublic => prop != null ? prop.GetGetMethod(false) != null : fld.IsPublic;
        public override object GetValue(object o) => prop != null ? prop.GetValue(o, null) : fld.GetValue(o);
        public override void SetValue(object o, object v)
        {
            v = ValueConvert.To(v, MemberType);
            if (prop != null) { if (prop.CanWrite) prop.SetValue(o, v, null); } else fld.SetValue(o, v);
        }
        internal static XPMemberInfo TryCreate(XPClassInfo owner, MemberInfo mi)
        {
            var p = mi as PropertyInfo; var f = mi as FieldInfo;
            if (XPClassInfo.IsFrameworkBase(mi.DeclaringType) && !(mi.DeclaringType == typeof(XPObject) && mi.Name == "Oid")) return null;
            var m = new ReflectionPropertyInfo(owner, p, f);
            foreach (Attribute a in mi.GetCustomAttributes(true)) m.attributes.Add(a);
            bool explicitPersistent = m.HasAttribute(typeof(PersistentAttribute));
            bool nonPersistent = m.HasAttribute(typeof(NonPersistentAttribute));
            bool isPublic = p != null ? p.GetGetMethod(false) != null : f.IsPublic;
            if (m.IsCollection) { if (!m.HasAttribute(typeof(AssociationAttribute))) return isPublic ? NonPersistentMember(m) : null; m.IsPersistent = false; return m; }
            if (m.IsAliased) { m.IsPersistent = false; return m; }
            if (!IsStorable(m.StorageType, owner.Dictionary)) return explicitPersistent && m.Converter != null ? m : (isPublic ? NonPersistentMember(m) : null);
            if (nonPersistent) { m.IsPersistent = false; return isPublic ? m : null; }
            if (explicitPersistent) { m.IsPersistent = true; return m; }
            if (!isPublic) return null;
            if (p != null && (!p.CanWrite || p.GetSetMethod(true) == null)) { m.IsPersistent = false; return m; }
            m.IsPersistent = true; return m;
        }
        static XPMemberInfo NonPersistentMember(ReflectionPropertyInfo m) { m.IsPersistent = false; return m; }
    }

}
namespace DevExpress.Xpo.Metadata.Helpers
{
    /// <summary>A member XPO adds for its own bookkeeping (lock counter, deletion mark, object type).</summary>
    public abstract partial class ServiceField : XPMemberInfo
    {
        readonly string name; readonly Type type;
        protected ServiceField(XPClassInfo owner, string name, Type type) : base(owner) { this.name = name; this.type = type; IsPersistent = true; }
        public override string Name => name;
        public override Type MemberType => type;
        public override bool IsService => true;
        public override object GetValue(object o) => (o as PersistentBase)?.GetServiceValue(name);
        public override void SetValue(object o, object v) { (o as PersistentBase)?.SetServiceValue(name, v == null ? null : ValueConvert.To(v, type)); }
    }
    public partial class OptimisticLockField : ServiceField { public const string StaticName = "OptimisticLockField"; public OptimisticLockField(XPClassInfo owner) : base(owner, "OptimisticLockField", typeof(int?)) { } }
    public partial class GCRecordField : ServiceField { public const string StaticName = "GCRecord"; public GCRecordField(XPClassInfo owner) : base(owner, "GCRecord", typeof(int?)) { } }
    public partial class ObjectTypeField : ServiceField { public const string StaticName = "ObjectType"; public ObjectTypeField(XPClassInfo owner) : base(owner, "ObjectType", typeof(int?)) { } }
}
namespace DevExpress.Xpo.Metadata
{
    /// <summary>A member added at run time (CreateMember): its value lives in the object's value store.</summary>
    public partial class XPCustomMemberInfo : XPMemberInfo
    {
        readonly string name; readonly Type type;
        public XPCustomMemberInfo(XPClassInfo owner, string name, Type type, Attribute[] attrs) : base(owner)
        {
            this.name = name; this.type = type; attributes.AddRange(attrs ?? new Attribute[0]);
            IsPersistent = !HasAttribute(typeof(NonPersistentAttribute)) && !IsAliased && IsStorable(type, owner.Dictionary);
        }
        public override string Name => name;
        public override Type MemberType => type;
        public override object GetValue(object o) => (o as PersistentBase)?.GetServiceValue(name);
        public override void SetValue(object o, object v) { (o as PersistentBase)?.SetServiceValue(name, ValueConvert.To(v, type)); }
    }

    /// <summary>Converts values read from a database to a member's type.</summary>
    public static partial class ValueConvert
    {
        public static object To(object v, Type target)
        {
            if (v == null || v is DBNull) return target.IsValueType && Nullable.GetUnderlyingType(target) == null ? Activator.CreateInstance(target) : null;
            if (target.IsInstanceOfType(v)) return v;
            var u = Nullable.GetUnderlyingType(target) ?? target;
            if (u.IsInstanceOfType(v)) return v;
            var inv = System.Globalization.CultureInfo.InvariantCulture;
            if (u.IsEnum) return Enum.ToObject(u, v is string es ? (object)long.Parse(es, inv) : Convert.ChangeType(v, Enum.GetUnderlyingType(u), inv));
            if (u == typeof(Guid)) return v is byte[] b ? new Guid(b) : new Guid(v.ToString());
            if (u == typeof(bool)) return v is string s ? (s == "1" || string.Equals(s, "true", StringComparison.OrdinalIgnoreCase)) : Convert.ToInt64(v, inv) != 0;
            if (u == typeof(DateTime) && v is string ds) return DateTime.Parse(ds, inv);
            if (u == typeof(TimeSpan)) return TimeSpan.FromSeconds(Convert.ToDouble(v, inv));
            if (u == typeof(char)) return v is string cs ? (cs.Length > 0 ? cs[0] : '\0') : Convert.ToChar(v, inv);
            if (u == typeof(string)) return v is Guid g ? g.ToString() : Convert.ToString(v, inv);
            if (v is IConvertible && typeof(IConvertible).IsAssignableFrom(u)) return Convert.ChangeType(v, u, inv);
            return v;
        }
    }
}

namespace DevExpress.Xpo
{
    /// <summary>Stores a System.Drawing.Color as its ARGB integer.</summary>
    public partial class ColorValueConverter : Metadata.ValueConverter
    {
        public override Type StorageType => typeof(int);
        public override object ConvertToStorageType(object value) => value is System.Drawing.Color c ? (object)c.ToArgb() : null;
        public override object ConvertFromStorageType(object value) => value == null ? System.Drawing.Color.Empty : System.Drawing.Color.FromArgb(System.Convert.ToInt32(value));
    }

}
