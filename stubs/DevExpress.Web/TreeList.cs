// Stand-in for DevExpress.Web.ASPxTreeList (the tree list of the object tree page) on System.Web's TreeView: nodes by
// key under their parent, each keeping its field values; shown as tree nodes (icon, text, link).
using System;
using System.Collections.Generic;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Web.ASPxTreeList
{
    public enum TreeListRowKind { Data, Preview, GroupFooter, Footer, Header, EditForm, Error }

    public class TreeListNode
    {
        readonly Dictionary<string, object> values = new Dictionary<string, object>();
        internal TreeListNode(ASPxTreeList owner, string key, TreeListNode parent) { TreeList = owner; Key = key; ParentNode = parent; }
        public ASPxTreeList TreeList { get; private set; }
        public string Key { get; private set; }
        public TreeListNode ParentNode { get; private set; }
        public List<TreeListNode> ChildNodes { get; } = new List<TreeListNode>();
        public bool Expanded { get; set; }
        public bool Selected { get; set; }
        public object this[string fieldName] { get { object v; return values.TryGetValue(fieldName, out v) ? v : null; } set { values[fieldName] = value; } }
        public object GetValue(string fieldName) { return this[fieldName]; }
        public void Focus() { TreeList.FocusedNode = this; }
    }

    public class TreeListDataCellTemplateContainer : Control, INamingContainer
    {
        public TreeListDataCellTemplateContainer(TreeListNode node, string text) { Node = node; Text = text; }
        public TreeListNode Node { get; private set; }
        public string Text { get; private set; }
        public string NodeKey { get { return Node.Key; } }
        public object GetValue(string fieldName) { return Node.GetValue(fieldName); }
    }

    public class TreeListHtmlRowEventArgs : EventArgs
    {
        public TreeListHtmlRowEventArgs(TreeListNode node, TreeListRowKind rowKind, TableRow row) { Node = node; RowKind = rowKind; Row = row; }
        public TreeListNode Node { get; private set; }
        public TreeListRowKind RowKind { get; private set; }
        public TableRow Row { get; private set; }
        public string NodeKey { get { return Node.Key; } }
        public object GetValue(string fieldName) { return Node.GetValue(fieldName); }
    }
    public delegate void TreeListHtmlRowEventHandler(object sender, TreeListHtmlRowEventArgs e);

    /// <summary>
    /// Nodes live in roots and byKey and become TreeView nodes only in OnPreRender, so they render
    /// as text, icon and link with no columns.
    /// </summary>
    public class ASPxTreeList : TreeView
    {
        readonly List<TreeListNode> roots = new List<TreeListNode>();
        readonly Dictionary<string, TreeListNode> byKey = new Dictionary<string, TreeListNode>();
        public event TreeListHtmlRowEventHandler HtmlRowPrepared;
        public string ClientInstanceName { get; set; }
        public string KeyFieldName { get; set; }
        public string ParentFieldName { get; set; }
        public TreeListNode FocusedNode { get; set; }
        public IList<TreeListNode> RootNodes { get { return roots; } }

        public TreeListNode AppendNode(object key, TreeListNode parentNode)
        {
            var n = new TreeListNode(this, Convert.ToString(key), parentNode);
            (parentNode == null ? roots : parentNode.ChildNodes).Add(n);
            byKey[n.Key] = n;
            return n;
        }
        public TreeListNode FindNodeByKeyValue(string key) { TreeListNode n; return byKey.TryGetValue(key, out n) ? n : null; }
        public void ClearNodes() { roots.Clear(); byKey.Clear(); Nodes.Clear(); }
        public new void ExpandAll() { foreach (var n in byKey.Values) n.Expanded = true; }
        public new void CollapseAll() { foreach (var n in byKey.Values) n.Expanded = false; }
        // The preview row of a node: a place holder the page fills (its notes).
        readonly Dictionary<string, PlaceHolder> previews = new Dictionary<string, PlaceHolder>();
        public Control FindPreviewTemplateControl(string nodeKey, string id)
        {
            PlaceHolder p;
            // Each key gets a new place holder that is never added to the control tree, so what
            // the page puts in it does not render.
            if (!previews.TryGetValue(nodeKey, out p)) { previews[nodeKey] = p = new PlaceHolder { ID = id + "_" + nodeKey }; }
            return p;
        }
        protected virtual void OnHtmlRowPrepared(TreeListHtmlRowEventArgs e) { HtmlRowPrepared?.Invoke(this, e); }

        protected override void OnPreRender(EventArgs e)
        {
            Nodes.Clear();
            foreach (var n in roots) Nodes.Add(ToTreeNode(n));
            base.OnPreRender(e);
        }
        TreeNode ToTreeNode(TreeListNode n)
        {
            var text = string.Join(" ", new[] { Convert.ToString(n["Object"]), Convert.ToString(n["Popis"]) }).Trim();
            var t = new TreeNode(System.Web.HttpUtility.HtmlEncode(text), n.Key) { Expanded = n.Expanded, Selected = n == FocusedNode };
            var icon = Convert.ToString(n["IconName"]);
            if (icon.Length > 0) t.ImageUrl = "~/Images/" + icon + ".png";
            var href = Convert.ToString(n["Href"]);
            if (href.Length > 0) t.NavigateUrl = href;
            // e.Row is a fresh TableRow that is never rendered, so what a handler sets on it does
            // not show, unlike the real control, where it is the drawn row.
            OnHtmlRowPrepared(new TreeListHtmlRowEventArgs(n, TreeListRowKind.Data, new TableRow()));
            if (n["Notes"] != null) OnHtmlRowPrepared(new TreeListHtmlRowEventArgs(n, TreeListRowKind.Preview, new TableRow()));
            foreach (var c in n.ChildNodes) t.ChildNodes.Add(ToTreeNode(c));
            return t;
        }
    }
}
