// Stands in for DevExpress.Utils.Filtering.FilterLookupAttribute (DevExpress filtering UI): marks a property
// whose filter editor offers a lookup of its values; keeps what the attribute sets.
using System;

namespace DevExpress.Utils.Filtering
{
    /// <summary>Kind of editor the filtering UI shows for a lookup.</summary>
    public enum LookupUIEditorType { Default, List, ComboBox, TokenBox }

    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Field, AllowMultiple = false)]
    public class FilterLookupAttribute : Attribute
    {
        public FilterLookupAttribute() { }
        public FilterLookupAttribute(int top) { Top = top; }
        public FilterLookupAttribute(string dataSourceMember) { DataSourceMember = dataSourceMember; }
        public int Top { get; set; }
        public string DataSourceMember { get; set; }
        public string ValueMember { get; set; }
        public string DisplayMember { get; set; }
        public LookupUIEditorType EditorType { get; set; }
    }
}
