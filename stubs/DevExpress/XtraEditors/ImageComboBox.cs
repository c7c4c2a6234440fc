// Stands in for the DevExpress.XtraEditors combo-box item types the data framework fills: items with a
// caption and value, the enum listing of AddEnum (caption from the member's Description, else its name),
// and ImageComboBoxEdit as a Windows Forms ComboBox over those items.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Reflection;

namespace DevExpress.XtraEditors.Controls
{
    public partial class ComboBoxItemCollection : CollectionBase
    {
        public ComboBoxItemCollection() { }
        public ComboBoxItemCollection(object properties) { Owner = properties; }
        public object Owner { get; }
        public int Add(object item) => List.Add(item);
        public void AddRange(object[] items) { foreach (var i in items) List.Add(i); }
        public void Insert(int index, object item) => List.Insert(index, item);
        public void Remove(object item) => List.Remove(item);
        public bool Contains(object item) => List.Contains(item);
        public int IndexOf(object item) => List.IndexOf(item);
        public object this[int index] { get => List[index]; set => List[index] = value; }
        /// <summary>
        /// BeginUpdate and EndUpdate are empty here, and the stub raises no change notifications at
        /// all. In DevExpress they hold back the collection's change notifications until EndUpdate.
        /// </summary>
        public void BeginUpdate() { }
        public void EndUpdate() { }
    }
    public partial class ImageComboBoxItem
    {
        public ImageComboBoxItem() { }
        public ImageComboBoxItem(object value) : this(Convert.ToString(value), value, -1) { }
        public ImageComboBoxItem(string description, object value) : this(description, value, -1) { }
        public ImageComboBoxItem(string description, object value, int imageIndex) { Description = description; Value = value; ImageIndex = imageIndex; }
        public ImageComboBoxItem(string description, int imageIndex) : this(description, null, imageIndex) { }
        public string Description { get; set; }
        public object Value { get; set; }
        public int ImageIndex { get; set; } = -1;
        public override string ToString() => Description ?? Convert.ToString(Value);
    }
    public partial class ImageComboBoxItemCollection : ComboBoxItemCollection
    {
        public ImageComboBoxItemCollection(object properties) : base(properties) { }
        public new ImageComboBoxItem this[int index] => (ImageComboBoxItem)List[index];
        public void AddEnum(Type enumType) => AddEnum(enumType, false);
        public void AddEnum(Type enumType, bool addEnumeratorIntegerValues)
        {
            // A value with several names (aliases) is offered once, under the name it was declared with first.
            var seen = new System.Collections.Generic.HashSet<object>();
            foreach (var f in enumType.GetFields(BindingFlags.Public | BindingFlags.Static))
            {
                var caption = f.GetCustomAttribute<DescriptionAttribute>()?.Description ?? f.Name;
                var value = f.GetValue(null);
                if (!seen.Add(value)) continue;
                if (f.GetCustomAttribute<BrowsableAttribute>()?.Browsable == false) continue;
                Add(new ImageComboBoxItem(caption, addEnumeratorIntegerValues ? Convert.ChangeType(value, Enum.GetUnderlyingType(enumType)) : value));
            }
        }
        public void AddEnum<T>() => AddEnum(typeof(T));
        public ImageComboBoxItem GetItem(object value) => InnerList.Cast<ImageComboBoxItem>().FirstOrDefault(i => Equals(i.Value, value));
    }
}

