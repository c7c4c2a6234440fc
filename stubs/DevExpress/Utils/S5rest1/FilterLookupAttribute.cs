// Stand-in for DevExpress.Utils.Filtering.FilterLookupAttribute: marks a property whose filter editor offers a
// lookup list of values. It only keeps what is set. Added for 041 (group rest1).
using System;

namespace DevExpress.Utils.Filtering
{
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Field, AllowMultiple = false)]
    public partial class FilterLookupAttribute : Attribute
    {
        public FilterLookupAttribute() { }
        public FilterLookupAttribute(string dataSourceMember) { DataSourceMember = dataSourceMember; }
        public string DataSourceMember { get; set; }
        public string ValueMember { get; set; }
        public string DisplayMember { get; set; }
    }
}
