// Stands in for the XPO mapping attributes (DevExpress.Xpo): they tell the stand-in's metadata how
// classes and members map to tables and columns.
using System;

namespace DevExpress.Xpo
{
    [AttributeUsage(AttributeTargets.Class | AttributeTargets.Property | AttributeTargets.Field, Inherited = true)]
    public sealed partial class PersistentAttribute : Attribute { public string MapTo { get; } public PersistentAttribute() { } public PersistentAttribute(string mapTo) { MapTo = mapTo; } }
    [AttributeUsage(AttributeTargets.Class | AttributeTargets.Property | AttributeTargets.Field, Inherited = false)]
    public sealed partial class NonPersistentAttribute : Attribute { }
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Field)]
    public sealed partial class SizeAttribute : Attribute
    {
        public const int DefaultStringMappingFieldSize = 100; public const int Unlimited = -1;
        public int Size { get; } public SizeAttribute(int size) { Size = size; }
    }
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Field)]
    public sealed partial class KeyAttribute : Attribute { public bool AutoGenerate { get; set; } public KeyAttribute() { } public KeyAttribute(bool autoGenerate) { AutoGenerate = autoGenerate; } }
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Field, AllowMultiple = false)]
    public sealed partial class AssociationAttribute : Attribute
    {
        public string Name { get; } public Type ElementType { get; set; } public string ElementTypeName { get; set; } public bool UseAssociationNameAsIntermediateTableName { get; set; }
        public AssociationAttribute() { } public AssociationAttribute(string name) { Name = name; } public AssociationAttribute(Type elementType) { ElementType = elementType; }
        public AssociationAttribute(string name, Type elementType) { Name = name; ElementType = elementType; }
        /// <summary>
        /// The elementAssemblyName argument is dropped in this stub, so only the name and
        /// ElementTypeName are kept; the XPO class also keeps the assembly name, in its
        /// AssemblyName property.
        /// </summary>
        public AssociationAttribute(string name, string elementAssemblyName, string elementTypeName) { Name = name; ElementTypeName = elementTypeName; }
    }
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Field)] public sealed partial class AggregatedAttribute : Attribute { }
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Field)]
    public sealed partial class IndexedAttribute : Attribute
    {
        public bool Unique { get; set; } public string Name { get; set; } public string[] AdditionalFields { get; }
        public IndexedAttribute() { AdditionalFields = new string[0]; }
        public IndexedAttribute(params string[] additionalFields) { AdditionalFields = additionalFields ?? new string[0]; }
        public IndexedAttribute(string additionalFields) { AdditionalFields = (additionalFields ?? "").Split(new[] { ';', ',' }, StringSplitOptions.RemoveEmptyEntries); }
    }
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Field)] public sealed partial class PersistentAliasAttribute : Attribute { public string AliasExpression { get; } public PersistentAliasAttribute(string aliasExpression) { AliasExpression = aliasExpression; } }
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Field)]
    public sealed partial class DelayedAttribute : Attribute
    {
        public string FieldName { get; } public string GroupName { get; } public bool UpdateModifiedOnly { get; set; }
        public DelayedAttribute() { } public DelayedAttribute(bool updateModifiedOnly) { UpdateModifiedOnly = updateModifiedOnly; }
        public DelayedAttribute(string fieldName) { FieldName = fieldName; } public DelayedAttribute(string fieldName, bool updateModifiedOnly) { FieldName = fieldName; UpdateModifiedOnly = updateModifiedOnly; }
        public DelayedAttribute(string fieldName, string groupName) { FieldName = fieldName; GroupName = groupName; }
    }
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Field)]
    public sealed partial class ValueConverterAttribute : Attribute
    {
        public Type ConverterType { get; } public Metadata.ValueConverter Converter => (Metadata.ValueConverter)Activator.CreateInstance(ConverterType);
        public ValueConverterAttribute(Type converterType) { ConverterType = converterType; }
    }
    public enum MapInheritanceType { OwnTable, ParentTable }
    [AttributeUsage(AttributeTargets.Class)] public sealed partial class MapInheritanceAttribute : Attribute { public MapInheritanceType MapType { get; } public MapInheritanceAttribute(MapInheritanceType mapType) { MapType = mapType; } }
    [AttributeUsage(AttributeTargets.Class, Inherited = true)] public sealed partial class DeferredDeletionAttribute : Attribute { public bool Enabled { get; } public DeferredDeletionAttribute() : this(true) { } public DeferredDeletionAttribute(bool enabled) { Enabled = enabled; } }
    [AttributeUsage(AttributeTargets.Class, Inherited = true)]
    public sealed partial class OptimisticLockingAttribute : Attribute
    {
        public bool Enabled { get; } public string FieldName { get; } public OptimisticLockingAttribute() : this(true) { }
        public OptimisticLockingAttribute(bool enabled) { Enabled = enabled; } public OptimisticLockingAttribute(string fieldName) { Enabled = true; FieldName = fieldName; }
    }
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Field)] public sealed partial class DbTypeAttribute : Attribute { public string DbColumnTypeName { get; } public DbTypeAttribute(string dbColumnTypeName) { DbColumnTypeName = dbColumnTypeName; } }
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Field)] public sealed partial class NoForeignKeyAttribute : Attribute { }
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Field)] public sealed partial class ExplicitLoadingAttribute : Attribute { public int Depth { get; } public ExplicitLoadingAttribute() : this(1) { } public ExplicitLoadingAttribute(int depth) { Depth = depth; } }
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Field)] public sealed partial class NullValueAttribute : Attribute { public object Value { get; } public NullValueAttribute(object value) { Value = value; } }
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Field)] public sealed partial class OptimisticLockIgnoredAttribute : Attribute { }
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Field)] public sealed partial class FetchOnlyAttribute : Attribute { }
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Field)] public sealed partial class ManyToManyAliasAttribute : Attribute { public string OneToManyCollectionName { get; } public string ReferenceInTheIntermediateTableName { get; } public ManyToManyAliasAttribute(string a, string b) { OneToManyCollectionName = a; ReferenceInTheIntermediateTableName = b; } }
    [AttributeUsage(AttributeTargets.Class | AttributeTargets.Property | AttributeTargets.Field, AllowMultiple = true)] public sealed partial class CustomAttribute : Attribute { public string Name { get; } public string Value { get; } public CustomAttribute(string name, string value) { Name = name; Value = value; } }
    [AttributeUsage(AttributeTargets.All)] public sealed partial class MemberDesignTimeVisibilityAttribute : Attribute { public bool IsVisible { get; } public MemberDesignTimeVisibilityAttribute() : this(true) { } public MemberDesignTimeVisibilityAttribute(bool isVisible) { IsVisible = isVisible; } }
    [AttributeUsage(AttributeTargets.All)] public partial class DisplayNameAttribute : System.ComponentModel.DisplayNameAttribute { public DisplayNameAttribute() { } public DisplayNameAttribute(string displayName) : base(displayName) { } }
    [AttributeUsage(AttributeTargets.All)] public sealed partial class ValueConverterMarkerAttribute : Attribute { }
    [AttributeUsage(AttributeTargets.Class)] public sealed partial class OptimisticLockingReadBehaviorAttribute : Attribute { public OptimisticLockingReadBehavior Behavior { get; } public bool TrackPropertiesModifications { get; } public OptimisticLockingReadBehaviorAttribute(OptimisticLockingReadBehavior b) { Behavior = b; } public OptimisticLockingReadBehaviorAttribute(OptimisticLockingReadBehavior b, bool t) { Behavior = b; TrackPropertiesModifications = t; } }
}

namespace DevExpress.Xpo.Metadata
{
    /// <summary>Converts a member's value to the value stored in its column and back.</summary>
    public abstract partial class ValueConverter
    {
        public abstract Type StorageType { get; }
        public abstract object ConvertToStorageType(object value);
        public abstract object ConvertFromStorageType(object value);
    }
}
