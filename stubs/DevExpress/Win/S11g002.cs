// g002: members 002's windows use that the stand-in lacked (one small file, to keep merges apart).
using System;

namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemImageComboBox
    {
        /// <summary>Lists an enum's values (as the item collection's AddEnum does).</summary>
        public void AddEnum(Type enumType) => Items.AddEnum(enumType);
        public void AddEnum<T>() => Items.AddEnum(typeof(T));
    }
    public partial class RepositoryItemSpinEdit
    {
        /// <summary>The edit mask, kept in the editor's mask settings.</summary>
        public string EditMask { get => Mask.EditMask; set => Mask.EditMask = value; }
    }
}
namespace DevExpress.XtraEditors
{
    public partial class SeparatorControl
    {
        public LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new LookAndFeel.UserLookAndFeel(null);
    }
}
