// Stands in for PropertyGridControl.CustomPropertyDescriptors of DevExpress.XtraVerticalGrid: before the grid shows an
// object's properties, handlers may replace the property descriptors (e.g. with localised descriptions); the grid
// then shows the object through the replaced descriptors.
using System;
using System.ComponentModel;

namespace DevExpress.XtraVerticalGrid.Events
{
    public partial class CustomPropertyDescriptorsEventArgs : EventArgs
    {
        public CustomPropertyDescriptorsEventArgs(object source, PropertyDescriptorCollection properties) { Source = source; Properties = properties; }
        public object Source { get; }
        public PropertyDescriptorCollection Properties { get; set; }
    }
    public delegate void CustomPropertyDescriptorsEventHandler(object sender, CustomPropertyDescriptorsEventArgs e);
}

namespace DevExpress.XtraVerticalGrid
{
    public partial class PropertyGridControl
    {
        public event Events.CustomPropertyDescriptorsEventHandler CustomPropertyDescriptors;

        /// <summary>The properties the grid shows for an object, after the CustomPropertyDescriptors handlers.</summary>
        public PropertyDescriptorCollection GetCustomProperties(object source)
        {
            var props = source == null ? PropertyDescriptorCollection.Empty : TypeDescriptor.GetProperties(source);
            var h = CustomPropertyDescriptors;
            if (h == null) return props;
            var e = new Events.CustomPropertyDescriptorsEventArgs(source, props);
            h(this, e);
            return e.Properties ?? props;
        }
    }
}
