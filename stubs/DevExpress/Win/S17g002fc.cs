// Stand-in members 002's print forms call (s17g002fc): the table layout's column/row definitions made for their group
// (TlacakKomisPredaj) and the radio group's items listed from an enum (TlacakHistoriaCien).
using System;
using System.ComponentModel;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;

namespace DevExpress.XtraLayout
{
    public partial class ColumnDefinition
    {
        /// <summary>A column of the owner group's table layout (the caller adds it to the owner's ColumnDefinitions).</summary>
        public ColumnDefinition(LayoutControlGroup owner, double w, SizeType t) : this(w, t) { Owner = owner; }
        public LayoutControlGroup Owner { get; private set; }
    }
    public partial class RowDefinition
    {
        /// <summary>A row of the owner group's table layout (the caller adds it to the owner's RowDefinitions).</summary>
        public RowDefinition(LayoutControlGroup owner, double h, SizeType t) : this(h, t) { Owner = owner; }
        public LayoutControlGroup Owner { get; private set; }
    }
}
namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemRadioGroup
    {
        /// <summary>Adds an item for each value of the enum: the value, captioned by the member's Description (else its
        /// name); a value with several names once, under the first; members hidden by Browsable(False) left out.</summary>
        public void AddEnum(Type enumType)
        {
            var seen = new System.Collections.Generic.HashSet<object>();
            foreach (var f in enumType.GetFields(BindingFlags.Public | BindingFlags.Static))
            {
                var value = f.GetValue(null);
                if (!seen.Add(value)) continue;
                if (f.GetCustomAttribute<BrowsableAttribute>()?.Browsable == false) continue;
                var caption = f.GetCustomAttribute<DescriptionAttribute>()?.Description ?? f.Name;
                Items.Add(new DevExpress.XtraEditors.Controls.RadioGroupItem(value, caption));
            }
        }
        public void AddEnum<T>() => AddEnum(typeof(T));
    }
}
