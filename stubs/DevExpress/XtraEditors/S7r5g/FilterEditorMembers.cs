// Stands in for members of DevExpress.XtraEditors.FilterEditorControl that 014 EditBiPrehlad's designer sets.
namespace DevExpress.XtraEditors
{
    public partial class FilterEditorControl
    {
        /// <summary>Space between the condition nodes (kept as set).</summary>
        public int NodeSeparatorHeight { get; set; }
    }
}
