// Stand-in for DevExpress.Snap (SnapControl and the Snap document API: data sources and parameters), not served by any
// registry. A Snap document is a rich text mail-merge document: «Field» marks are filled from the first record of the
// first data source («Source.Field» from the named one) and «Parameter» marks from the document's parameters.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using DevExpress.Snap.Core.API;
using DevExpress.XtraRichEdit;

namespace DevExpress.Snap.Core.API
{
    public partial class DataSourceInfo
    {
        public DataSourceInfo() { }
        public DataSourceInfo(string dataSourceName, object dataSource) { DataSourceName = dataSourceName; DataSource = dataSource; }
        public string DataSourceName { get; set; }
        public object DataSource { get; set; }
    }
    public partial class DataSourceInfoCollection : List<DataSourceInfo>
    {
        public DataSourceInfo this[string name] => this.FirstOrDefault(d => d.DataSourceName == name);
        public DataSourceInfo DefaultDataSourceInfo => Count > 0 ? this[0] : null;
    }
    public partial class Parameter
    {
        public string Name { get; set; }
        public Type Type { get; set; } = typeof(string);
        public object Value { get; set; }
    }
    public partial class ParameterCollection : IEnumerable<Parameter>
    {
        readonly List<Parameter> list = new List<Parameter>();
        public int Count => list.Count;
        public Parameter this[int i] => list[i];
        public Parameter this[string name] => list.FirstOrDefault(p => p.Name == name);
        public void Add(Parameter p) => list.Add(p);
        public void Remove(Parameter p) => list.Remove(p);
        public void Clear() => list.Clear();
        public IEnumerator<Parameter> GetEnumerator() => list.GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => list.GetEnumerator();
    }
    public partial class SnapDocument : XtraRichEdit.API.Native.Document
    {
        public SnapDocument(RichEditControl owner) : base(owner) { }
        public DataSourceInfoCollection DataSources { get; } = new DataSourceInfoCollection();
        public ParameterCollection Parameters { get; } = new ParameterCollection();
    }
}

namespace DevExpress.Snap
{
    /// <summary>The Snap editor: a rich edit control that shows its document filled from its data sources and parameters.</summary>
    public partial class SnapControl : RichEditControl
    {
        public SnapControl() { Options.MailMerge.ViewMergedData = true; }
        protected override XtraRichEdit.API.Native.Document CreateDocumentModel() => new SnapDocument(this);
        public new SnapDocument Document => (SnapDocument)base.Document;
        protected internal override object MergeDataSource => Options.MailMerge.DataSource ?? Document.DataSources.DefaultDataSourceInfo?.DataSource;
        protected override bool HasOtherMergeValues => Document.Parameters.Count > 0 || Document.DataSources.Count > 0;
        protected override object OtherMergeValue(string field, out bool found)
        {
            var p = Document.Parameters[field];
            if (p != null) { found = true; return p.Value; }
            var dot = field.IndexOf('.');
            if (dot > 0)
            {
                var ds = Document.DataSources[field.Substring(0, dot)];
                if (ds != null) return MailMerge.Value(MailMerge.CurrentRecord(ds.DataSource, 0), field.Substring(dot + 1), out found);
            }
            found = false;
            return null;
        }
    }
}
