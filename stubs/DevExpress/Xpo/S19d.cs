// XPO's "Member!" binding path: as in XPO, "X!" names the reference member X itself (the object, where "X"
// alone may be shown by its text). Windows Forms finds a binding's member among the current item's properties
// (TypeDescriptor.GetProperties(item).Find), so the persistent classes' type descriptor finds "X!" as X (002's shop
// sale window binds its unit lookup so: DataBindings.Add("EditValue", Paragon.Polozky, "MJ!")). Only found by name:
// the listed properties stay as they are.
using System;
using System.ComponentModel;

namespace DevExpress.Xpo
{
    [TypeDescriptionProvider(typeof(XpoReferencePathTypeDescriptionProvider))]
    public abstract partial class PersistentBase { }

    internal sealed class XpoReferencePathTypeDescriptionProvider : TypeDescriptionProvider
    {
        public XpoReferencePathTypeDescriptionProvider() : base(TypeDescriptor.GetProvider(typeof(object))) { }
        public override ICustomTypeDescriptor GetTypeDescriptor(Type objectType, object instance) => new Descriptor(base.GetTypeDescriptor(objectType, instance));

        sealed class Descriptor : CustomTypeDescriptor
        {
            public Descriptor(ICustomTypeDescriptor parent) : base(parent) { }
            public override PropertyDescriptorCollection GetProperties() => Wrap(base.GetProperties());
            public override PropertyDescriptorCollection GetProperties(Attribute[] attributes) => Wrap(base.GetProperties(attributes));
            // The reflected collections are kept per type; each gets one wrapper.
            static readonly System.Runtime.CompilerServices.ConditionalWeakTable<PropertyDescriptorCollection, Properties> wrapped = new System.Runtime.CompilerServices.ConditionalWeakTable<PropertyDescriptorCollection, Properties>();
            static PropertyDescriptorCollection Wrap(PropertyDescriptorCollection c) => c == null ? null : wrapped.GetValue(c, x => new Properties(x));
        }

        sealed class Properties : PropertyDescriptorCollection
        {
            public Properties(PropertyDescriptorCollection properties) : base(ToArray(properties)) { }
            static PropertyDescriptor[] ToArray(PropertyDescriptorCollection c) { var a = new PropertyDescriptor[c.Count]; c.CopyTo(a, 0); return a; }
            public override PropertyDescriptor Find(string name, bool ignoreCase)
            {
                var found = base.Find(name, ignoreCase);
                if (found != null || name == null || !name.EndsWith("!", StringComparison.Ordinal)) return found;
                var inner = base.Find(name.TrimEnd('!'), ignoreCase);
                return inner == null ? null : new ReferencePropertyDescriptor(name, inner);
            }
            public override PropertyDescriptor this[string name] => Find(name, false);
        }

        sealed class ReferencePropertyDescriptor : PropertyDescriptor
        {
            readonly PropertyDescriptor inner;
            public ReferencePropertyDescriptor(string name, PropertyDescriptor inner) : base(name, null) { this.inner = inner; }
            public override Type ComponentType => inner.ComponentType;
            public override bool IsReadOnly => inner.IsReadOnly;
            public override Type PropertyType => inner.PropertyType;
            public override bool CanResetValue(object component) => inner.CanResetValue(component);
            public override object GetValue(object component) => inner.GetValue(component);
            public override void ResetValue(object component) => inner.ResetValue(component);
            public override void SetValue(object component, object value) => inner.SetValue(component, value is DBNull ? null : value);
            public override bool ShouldSerializeValue(object component) => inner.ShouldSerializeValue(component);
            public override bool SupportsChangeEvents => inner.SupportsChangeEvents;
            public override void AddValueChanged(object component, EventHandler handler) => inner.AddValueChanged(component, handler);
            public override void RemoveValueChanged(object component, EventHandler handler) => inner.RemoveValueChanged(component, handler);
        }
    }
}
