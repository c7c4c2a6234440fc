// Stands in for more of DevExpress.XtraTreeList that the tree panels of 014 use: cell values set through the tree
// (SetRowCellValue, SetFocusedValue), MakeNodeVisible, the NodeChanged and AfterFocusNode events (raised from the
// stand-in's check and focus changes), ActiveFilterEnabled, the find panel's incremental search settings, the
// navigation options and OptionsView.ShowCaption (kept as set).
using DevExpress.XtraTreeList.Columns;
using DevExpress.XtraTreeList.Nodes;

namespace DevExpress.XtraTreeList
{
    public enum NodeChangeTypeEnum { Add, Remove, Expanded, Collapsed, ParentNode, Tag, CheckedChanged, HasChildren, Selected, ImageIndex, SelectImageIndex, StateImageIndex, User1, User2, User3 }

    public partial class NodeChangedEventArgs : NodeEventArgs
    {
        public NodeChangedEventArgs(TreeListNode node, NodeChangeTypeEnum changeType) : base(node) { ChangeType = changeType; }
        public NodeChangeTypeEnum ChangeType { get; }
    }
    public delegate void NodeChangedEventHandler(object sender, NodeChangedEventArgs e);

    public partial class TreeListOptionsFind
    {
        public bool AllowIncrementalSearch { get; set; }
        public bool ExpandNodesOnIncrementalSearch { get; set; }
    }

    public partial class TreeListOptionsNavigation
    {
        public bool AutoFocusNewNode { get; set; }
        public bool AutoMoveRowFocus { get; set; } = true;
        public bool EnterMovesNextColumn { get; set; }
        public bool UseTabKey { get; set; } = true;
    }

    public partial class TreeListOptionsView
    {
        public bool ShowCaption { get; set; }
    }

    public partial class TreeList
    {
        public TreeListOptionsNavigation OptionsNavigation { get; } = new TreeListOptionsNavigation();

        /// <summary>Whether the filter (ActiveFilterString and CustomRowFilter) is applied; kept as set.</summary>
        public bool ActiveFilterEnabled { get; set; } = true;

        /// <summary>Sets a cell of a node (as the node's SetValue, with the change events).</summary>
        public void SetRowCellValue(TreeListNode node, TreeListColumn column, object value) => node?.SetValue(column, value);

        /// <summary>Sets the focused node's value in the focused column (the first column when none is focused).</summary>
        public void SetFocusedValue(object value)
        {
            var column = FocusedColumn ?? (Columns.Count > 0 ? Columns[0] : null);
            FocusedNode?.SetValue(column, value);
        }

        /// <summary>Expands the node's parents and scrolls the tree so the node is in view.</summary>
        public void MakeNodeVisible(TreeListNode node)
        {
            if (node == null) return;
            for (var p = node.ParentNode; p != null; p = p.ParentNode) p.Expanded = true;
            node.treeNode?.EnsureVisible();
        }

        NodeChangedEventHandler nodeChanged;
        bool nodeChangedHooked;
        /// <summary>Raised when a node's check state changes (ChangeType CheckedChanged).</summary>
        public event NodeChangedEventHandler NodeChanged
        {
            add
            {
                if (!nodeChangedHooked) { nodeChangedHooked = true; AfterCheckNode += (s, e) => nodeChanged?.Invoke(this, new NodeChangedEventArgs(e.Node, NodeChangeTypeEnum.CheckedChanged)); }
                nodeChanged += value;
            }
            remove { nodeChanged -= value; }
        }

        NodeEventHandler afterFocusNode;
        bool afterFocusHooked;
        /// <summary>Raised after a node has got the focus.</summary>
        public event NodeEventHandler AfterFocusNode
        {
            add
            {
                if (!afterFocusHooked) { afterFocusHooked = true; FocusedNodeChanged += (s, e) => afterFocusNode?.Invoke(this, new NodeEventArgs(e.Node)); }
                afterFocusNode += value;
            }
            remove { afterFocusNode -= value; }
        }
    }
}
