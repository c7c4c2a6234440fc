// Stands in for DevExpress.XtraEditors.Controls.CheckBoxStyle (in the Controls namespace, where DevExpress declares it and
// 003's EditDietaNaPotvrdenie designer names it) and RepositoryItemCheckEdit.DisplayValueChecked/Unchecked/Grayed (the
// text a check edit shows for its states in display-only places such as a grid's export).
namespace DevExpress.XtraEditors.Controls
{
    public enum CheckBoxStyle { Default, CheckBox, Radio, SvgCheckBox1, SvgToggle1, SvgStar1, SvgHeart1, SvgFlag1, SvgLock1, SvgThumb1, SvgRadio1, SvgRadio2, SvgCheckBox2, Custom, SvgYesNo }
}

namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemCheckEdit
    {
        public string DisplayValueChecked { get; set; }
        public string DisplayValueUnchecked { get; set; }
        public string DisplayValueGrayed { get; set; }
    }
}
