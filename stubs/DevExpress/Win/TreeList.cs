// Stands in for DevExpress.XtraTreeList: a tree list on a Windows Forms TreeView. Nodes keep their cell values
// per column and their Tag; a data source with KeyFieldName/ParentFieldName builds the nodes; focus and its event
// are real.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraTreeList.Columns;
using DevExpress.XtraTreeList.Nodes;

namespace DevExpress.XtraTreeList
{
    public enum FilterMode { Default, Standard, Smart, Extended, ParentBranch, EntireBranch, Matches }
    public enum ScrollVisibility { Auto, Never, Always }
    public enum DefaultNodeCheckBoxStyle { Default, Check, Radio }
    public enum HitInfoType { None, Cell, Button, Column, ColumnEdge, Indent, StateImage, SelectImage, Row, RowIndicator, Empty, NodeCheckBox, ExpandButton }
    public enum TreeLineStyle { None, Solid, Dark, Percent50, Light, Large, Wide }
    public partial class TreeListAppearanceCollection : BaseAppearanceCollection
    {
        public AppearanceObject Row => Get("Row");
        public AppearanceObject FocusedRow => Get("FocusedRow");
        public AppearanceObject FocusedCell => Get("FocusedCell");
        public AppearanceObject SelectedRow => Get("SelectedRow");
        public AppearanceObject HideSelectionRow => Get("HideSelectionRow");
        public AppearanceObject HeaderPanel => Get("HeaderPanel");
        public AppearanceObject EvenRow => Get("EvenRow");
        public AppearanceObject OddRow => Get("OddRow");
        public AppearanceObject Empty => Get("Empty");
        public AppearanceObject TreeLine => Get("TreeLine");
    }
    public partial class TreeListOptionsView
    {
        public bool ShowIndicator { get; set; } = true;
        public bool ShowColumns { get; set; } = true;
        public bool ShowHorzLines { get; set; } = true;
        public bool ShowVertLines { get; set; } = true;
        public bool ShowRoot { get; set; } = true;
        public bool ShowButtons { get; set; } = true;
        public bool ShowCheckBoxes { get; set; }
        public bool ShowSummaryFooter { get; set; }
        public bool ShowAutoFilterRow { get; set; }
        public bool ShowFilterPanel2 { get; set; }
        public bool AutoWidth { get; set; } = true;
        public bool EnableAppearanceEvenRow { get; set; }
        public bool EnableAppearanceOddRow { get; set; }
        public bool ShowFocusedFrame { get; set; } = true;
        public bool ShowIndentAsRowStyle { get; set; }
        public bool ShowExpandCollapseButtons { get; set; } = true;
        public bool ShowFirstLines { get; set; } = true;
        public bool ShowTreeLines2 { get; set; }
        public DefaultBoolean ShowTreeLines { get; set; }
        public DefaultNodeCheckBoxStyle CheckBoxStyle { get; set; }
        public bool ShowRootCategories { get; set; }
        public TreeLineStyle TreeLineStyle { get; set; }
        public bool ShowPreview { get; set; }
        public bool FocusRectStyle2 { get; set; }
        public DrawFocusRectStyle FocusRectStyle { get; set; }
        public bool AllowHtmlDrawHeaders { get; set; }
        public bool ShowBandsMode2 { get; set; }
        public DefaultBoolean ShowBandsMode { get; set; }
        public bool ShowHierarchyIndentationLines2 { get; set; }
        public DefaultBoolean ShowHierarchyIndentationLines { get; set; }
    }
    public enum DrawFocusRectStyle { None, CellFocus, RowFocus, RowFullFocus }
    public partial class TreeListOptionsBehavior
    {
        public bool Editable { get; set; } = true;
        public bool ReadOnly { get; set; }
        public bool AllowIncrementalSearch { get; set; }
        public bool EnableFiltering { get; set; }
        public bool ExpandNodesOnIncrementalSearch { get; set; }
        public bool AutoPopulateColumns { get; set; } = true;
        public bool PopulateServiceColumns { get; set; }
        public bool AllowRecursiveNodeChecking { get; set; }
        public bool AllowExpandOnDblClick { get; set; } = true;
        public bool ImmediateEditor { get; set; } = true;
        public bool AllowIndeterminateCheckState { get; set; }
        public bool AutoNodeHeight { get; set; } = true;
        public bool ShowToolTips { get; set; } = true;
        public bool CloseEditorOnLostFocus { get; set; } = true;
        public bool AllowCopyToClipboard { get; set; } = true;
        public bool ExpandNodeOnDrag { get; set; } = true;
        public bool KeepSelectedOnClick { get; set; } = true;
        public bool AllowPixelScrolling2 { get; set; }
        public DefaultBoolean AllowPixelScrolling { get; set; }
        public DragNodesMode DragNodesMode2 { get; set; }
        public bool AllowExpandAnimation2 { get; set; }
        public DefaultBoolean AllowExpandAnimation { get; set; }
        public bool AutoChangeParent { get; set; }
        public bool SmartMouseHover { get; set; }
    }
    public enum DragNodesMode { None, Single, Multiple }
    public partial class TreeListOptionsSelection { public bool MultiSelect { get; set; } public bool EnableAppearanceFocusedCell { get; set; } = true; public bool EnableAppearanceFocusedRow { get; set; } = true; public bool InvertSelection { get; set; } public TreeListMultiSelectMode MultiSelectMode { get; set; } public bool UseIndicatorForSelection { get; set; } = true; public bool SelectNodesOnRightClick { get; set; } }
    public enum TreeListMultiSelectMode { RowSelect, CellSelect }
    public partial class TreeListOptionsFilter { public FilterMode FilterMode { get; set; } public bool AllowFilterEditor { get; set; } = true; public bool AllowMRUFilterList { get; set; } = true; public bool AllowColumnMRUFilterList { get; set; } = true; public DefaultBoolean ShowAllValuesInFilterPopup { get; set; } public bool ExpandNodesOnFiltering { get; set; } public FilterPopupMode2 DefaultFilterEditorView2 { get; set; } }
    public enum FilterPopupMode2 { }
    public partial class TreeListOptionsPrint { public bool PrintPageHeader { get; set; } = true; public bool PrintTree { get; set; } = true; public bool PrintAllNodes { get; set; } public bool UsePrintStyles { get; set; } public bool PrintReportFooter { get; set; } public bool PrintFilledTreeIndent { get; set; } public bool PrintTreeButtons { get; set; } = true; public bool PrintImages { get; set; } = true; public bool PrintHorzLines { get; set; } = true; public bool PrintVertLines { get; set; } = true; public bool AutoWidth { get; set; } = true; }
    public partial class TreeListOptionsMenu { public bool EnableColumnMenu { get; set; } = true; public bool EnableFooterMenu { get; set; } = true; public bool EnableNodeMenu { get; set; } = true; public bool ShowExpandCollapseItems { get; set; } = true; public bool ShowAutoFilterRowItem { get; set; } = true; public bool ShowConditionalFormattingItem { get; set; } }
    public partial class TreeListOptionsCustomization { public bool AllowFilter { get; set; } = true; public bool AllowSort { get; set; } = true; public bool AllowColumnMoving { get; set; } = true; public bool AllowColumnResizing { get; set; } = true; public bool AllowQuickHideColumns { get; set; } = true; public bool ShowBandsInCustomizationForm { get; set; } = true; public bool AllowBandMoving { get; set; } = true; public bool AllowBandResizing { get; set; } = true; public bool AllowChangeBandParent { get; set; } public bool AllowChangeColumnParent { get; set; } }
    public partial class TreeListOptionsLayout : OptionsLayoutGrid { }
    public partial class TreeListOptionsFind { public bool AlwaysVisible { get; set; } public bool AllowFindPanel { get; set; } = true; public string FindFilterColumns { get; set; } = "*"; public FilterMode FilterMode { get; set; } public bool ShowClearButton { get; set; } = true; public bool ShowFindButton { get; set; } = true; public bool ShowCloseButton { get; set; } = true; public bool HighlightFindResults { get; set; } = true; public Data.Filtering.FilterCondition Condition { get; set; } public int FindDelay { get; set; } }
    public partial class FocusedNodeChangedEventArgs : EventArgs { public FocusedNodeChangedEventArgs(TreeListNode oldNode, TreeListNode node) { OldNode = oldNode; Node = node; } public TreeListNode OldNode { get; } public TreeListNode Node { get; } }
    public delegate void FocusedNodeChangedEventHandler(object sender, FocusedNodeChangedEventArgs e);
    public partial class NodeEventArgs : EventArgs { public NodeEventArgs(TreeListNode node) { Node = node; } public TreeListNode Node { get; } }
    public delegate void NodeEventHandler(object sender, NodeEventArgs e);
    public partial class BeforeFocusNodeEventArgs : EventArgs { public BeforeFocusNodeEventArgs(TreeListNode oldNode, TreeListNode node) { OldNode = oldNode; Node = node; } public TreeListNode OldNode { get; } public TreeListNode Node { get; } public bool CanFocus { get; set; } = true; }
    public delegate void BeforeFocusNodeEventHandler(object sender, BeforeFocusNodeEventArgs e);
    public partial class BeforeExpandEventArgs : NodeEventArgs { public BeforeExpandEventArgs(TreeListNode n) : base(n) { } public bool CanExpand { get; set; } = true; }
    public delegate void BeforeExpandEventHandler(object sender, BeforeExpandEventArgs e);
    public partial class BeforeCollapseEventArgs : NodeEventArgs { public BeforeCollapseEventArgs(TreeListNode n) : base(n) { } public bool CanCollapse { get; set; } = true; }
    public delegate void BeforeCollapseEventHandler(object sender, BeforeCollapseEventArgs e);
    public partial class CellValueChangedEventArgs : NodeEventArgs { public CellValueChangedEventArgs(TreeListColumn column, TreeListNode node, object value) : base(node) { Column = column; Value = value; } public TreeListColumn Column { get; } public object Value { get; set; } public bool ChangedByUser { get; set; } = true; }
    public delegate void CellValueChangedEventHandler(object sender, CellValueChangedEventArgs e);
    public partial class GetCustomNodeCellEditEventArgs : NodeEventArgs { public GetCustomNodeCellEditEventArgs(TreeListColumn column, TreeListNode node, RepositoryItem item) : base(node) { Column = column; RepositoryItem = item; } public TreeListColumn Column { get; } public RepositoryItem RepositoryItem { get; set; } }
    public delegate void GetCustomNodeCellEditEventHandler(object sender, GetCustomNodeCellEditEventArgs e);
    public partial class CustomRowFilterEventArgs : NodeEventArgs { public CustomRowFilterEventArgs(TreeListNode node) : base(node) { } public bool Visible { get; set; } = true; public bool Handled { get; set; } }
    public delegate void CustomRowFilterEventHandler(object sender, CustomRowFilterEventArgs e);
    public partial class FilterNodeEventArgs : NodeEventArgs { public FilterNodeEventArgs(TreeListNode node) : base(node) { } public bool Handled { get; set; } }
    public delegate void FilterNodeEventHandler(object sender, FilterNodeEventArgs e);
    public delegate void CalcNodeHeightEventHandler(object sender, CalcNodeHeightEventArgs e);
    public delegate void CustomDrawNodeButtonEventHandler(object sender, CustomDrawNodeButtonEventArgs e);
    public partial class CalcNodeHeightEventArgs : NodeEventArgs { public CalcNodeHeightEventArgs(TreeListNode n, int h) : base(n) { NodeHeight = h; } public int NodeHeight { get; set; } }
    public partial class CustomDrawNodeButtonEventArgs : EventArgs { public TreeListNode Node { get; set; } public GraphicsCache Cache { get; set; } public Graphics Graphics => Cache?.Graphics; public Rectangle Bounds { get; set; } public bool Expanded { get; set; } public bool Handled { get; set; } public void DefaultDraw() { } }
    public partial class CustomDrawNodeCellEventArgs : EventArgs { public TreeListNode Node { get; set; } public TreeListColumn Column { get; set; } public AppearanceObject Appearance { get; } = new AppearanceObject(); public GraphicsCache Cache { get; set; } public Graphics Graphics => Cache?.Graphics; public Rectangle Bounds { get; set; } public string CellText { get; set; } public object CellValue { get; set; } public bool Handled { get; set; } public void DefaultDraw() { } }
    public delegate void CustomDrawNodeCellEventHandler(object sender, CustomDrawNodeCellEventArgs e);
    public partial class GetCustomNodeCellStyleEventArgs : EventArgs { public TreeListNode Node { get; set; } public TreeListColumn Column { get; set; } public AppearanceObject Appearance { get; } = new AppearanceObject(); }
    public partial class GetStateImageEventArgs : NodeEventArgs { public GetStateImageEventArgs(TreeListNode n) : base(n) { } public int NodeImageIndex { get; set; } = -1; }
    public partial class PopupMenuShowingEventArgs : EventArgs { public PopupMenuShowingEventArgs(Menu.TreeListMenu menu, Point point, bool allow) { Menu = menu; Point = point; Allow = allow; } public Menu.TreeListMenu Menu { get; set; } public Point Point { get; } public bool Allow { get; set; } public TreeListHitInfo HitInfo { get; set; } public TreeListMenuType MenuType { get; set; } }
    public enum TreeListMenuType { User, Column, Summary, Node }
    public delegate void PopupMenuShowingEventHandler(object sender, PopupMenuShowingEventArgs e);
    public partial class TreeListHitInfo { public HitInfoType HitInfoType { get; set; } public TreeListNode Node { get; set; } public TreeListColumn Column { get; set; } public Point MousePoint { get; set; } public bool InRow => Node != null; public bool InRowCell => Node != null && HitInfoType == HitInfoType.Cell; public bool InColumn => HitInfoType == HitInfoType.Column; }
    public partial class VirtualTreeGetChildNodesInfo { public object Node { get; set; } public IEnumerable Children { get; set; } }
    public partial class VirtualTreeGetCellValueInfo { public object Node { get; set; } public TreeListColumn Column { get; set; } public object CellData { get; set; } }

    /// <summary>The tree list: a TreeView showing its nodes' text (first visible column).</summary>
    public partial class TreeList : Control, ISupportInitialize
    {
        /// <summary>
        /// The inner TreeView shows each node as one text: the display text of the first visible
        /// column, or of the first column, or the Tag when there are no columns. DevExpress draws
        /// every visible column as a cell under column headers.
        /// </summary>
        internal readonly TreeView Tree;
        bool treeSync;
        TreeListNode focused;
        object dataSource;
        public TreeList()
        {
            LookAndFeel = new LookAndFeel.UserLookAndFeel(this);
            Columns = new TreeListColumnCollection(this);
            Nodes = new TreeListNodes(this, null);
            Tree = new TreeView { Dock = DockStyle.Fill, HideSelection = false, FullRowSelect = true };
            Tree.AfterSelect += (s, e) => { if (!treeSync) FocusedNode = e.Node?.Tag as TreeListNode; };
            Tree.BeforeExpand += (s, e) => { if (e.Node.Tag is TreeListNode n) { var a = new BeforeExpandEventArgs(n); BeforeExpand?.Invoke(this, a); e.Cancel = !a.CanExpand; } };
            Tree.AfterExpand += (s, e) => { if (e.Node.Tag is TreeListNode n) { n.expanded = true; AfterExpand?.Invoke(this, new NodeEventArgs(n)); } };
            Tree.AfterCollapse += (s, e) => { if (e.Node.Tag is TreeListNode n) { n.expanded = false; AfterCollapse?.Invoke(this, new NodeEventArgs(n)); } };
            Tree.AfterCheck += (s, e) => { if (!treeSync && e.Node.Tag is TreeListNode n) { n.checkState = e.Node.Checked ? CheckState.Checked : CheckState.Unchecked; AfterCheckNode?.Invoke(this, new NodeEventArgs(n)); } };
            Tree.NodeMouseDoubleClick += (s, e) => OnDoubleClick(EventArgs.Empty);
            Tree.MouseUp += (s, e) => { OnMouseUp(e); if (e.Button == MouseButtons.Right && PopupMenuShowing != null) { var hi = CalcHitInfo(e.Location); if (hi.Node != null) FocusedNode = hi.Node; var m = new Menu.TreeListMenu(this); var a = new PopupMenuShowingEventArgs(m, e.Location, true) { HitInfo = hi }; PopupMenuShowing(this, a); if (a.Allow && a.Menu?.Items.Count > 0) a.Menu.ShowPopup(Tree, e.Location); } };
            Tree.MouseDown += (s, e) => OnMouseDown(e);
            Tree.KeyDown += (s, e) => OnKeyDown(e);
            Tree.KeyUp += (s, e) => OnKeyUp(e);
            Tree.KeyPress += (s, e) => OnKeyPress(e);
            Tree.Click += (s, e) => OnClick(e);
            Controls.Add(Tree);
            Size = new Size(200, 200);
        }
        public TreeView InnerTree => Tree;
        public LookAndFeel.UserLookAndFeel LookAndFeel { get; }
        public TreeListColumnCollection Columns { get; }
        public TreeListNodes Nodes { get; }
        public TreeListAppearanceCollection Appearance { get; } = new TreeListAppearanceCollection();
        public TreeListOptionsView OptionsView { get; } = new TreeListOptionsView();
        public TreeListOptionsBehavior OptionsBehavior { get; } = new TreeListOptionsBehavior();
        public TreeListOptionsSelection OptionsSelection { get; } = new TreeListOptionsSelection();
        public TreeListOptionsFilter OptionsFilter { get; } = new TreeListOptionsFilter();
        public TreeListOptionsPrint OptionsPrint { get; } = new TreeListOptionsPrint();
        public TreeListOptionsMenu OptionsMenu { get; } = new TreeListOptionsMenu();
        public TreeListOptionsCustomization OptionsCustomization { get; } = new TreeListOptionsCustomization();
        public TreeListOptionsLayout OptionsLayout { get; } = new TreeListOptionsLayout();
        public TreeListOptionsFind OptionsFind { get; } = new TreeListOptionsFind();
        public RepositoryItemCollection RepositoryItems { get; } = new RepositoryItemCollection();
        public object StateImageList { get; set; }
        public object SelectImageList { get; set; }
        public ToolTipController ToolTipController { get; set; }
        public string KeyFieldName { get; set; } = "ID";
        public string ParentFieldName { get; set; } = "ParentID";
        public string PreviewFieldName { get; set; } = "";
        public string ImageIndexFieldName { get; set; } = "";
        public object RootValue { get; set; } = 0;
        public int TreeLevelWidth { get; set; } = 18;
        public int FixedLineWidth { get; set; } = 2;
        public ScrollVisibility HorzScrollVisibility { get; set; }
        public ScrollVisibility VertScrollVisibility { get; set; }
        public string FilterPanelText2 { get; set; }
        public string ActiveFilterString { get; set; } = "";
        public Data.Filtering.CriteriaOperator ActiveFilterCriteria { get; set; }
        /// <summary>
        /// Printing is fixed as unavailable here, and Print and ShowPrintPreview below do nothing,
        /// whereas DevExpress prints and previews when its printing library is present.
        /// </summary>
        public bool IsPrintingAvailable => false;
        public TreeListColumn FocusedColumn { get; set; }
        public object MenuManager { get; set; }
        public event EventHandler Load;
        protected override void OnCreateControl() { base.OnCreateControl(); Load?.Invoke(this, EventArgs.Empty); }
        public event FocusedNodeChangedEventHandler FocusedNodeChanged;
        public event BeforeFocusNodeEventHandler BeforeFocusNode;
        public event BeforeExpandEventHandler BeforeExpand;
        public event NodeEventHandler AfterExpand;
        public event NodeEventHandler AfterCollapse;
        public event NodeEventHandler AfterCheckNode;
        public event NodeEventHandler NodeChanged2;
        public event CellValueChangedEventHandler CellValueChanged;
        public event CellValueChangedEventHandler CellValueChanging;
        public event GetCustomNodeCellEditEventHandler CustomNodeCellEdit;
        public event CustomRowFilterEventHandler CustomRowFilter;
        public event FilterNodeEventHandler FilterNode;
        public event CustomDrawNodeCellEventHandler CustomDrawNodeCell;
        public event CalcNodeHeightEventHandler CalcNodeHeight;
        public event CustomDrawNodeButtonEventHandler CustomDrawNodeButton;
        public event EventHandler<GetCustomNodeCellStyleEventArgs> NodeCellStyle;
        public event EventHandler<GetStateImageEventArgs> GetStateImage;
        public event PopupMenuShowingEventHandler PopupMenuShowing;
        public event EventHandler SelectionChanged;
        public event EventHandler ShowingEditor2;
        public event EventHandler ShownEditor;
        public event EventHandler<EventArgs> VirtualTreeGetChildNodes2;
        public event LayoutUpgradeEventHandler LayoutUpgrade;
        public object DataSource
        {
            get => dataSource;
            set { dataSource = value; BuildFromDataSource(); }
        }
        /// <summary>
        /// DataMember is stored, but BuildFromDataSource passes only DataSource to the list lookup.
        /// DevExpress uses DataMember to pick a list inside the source.
        /// </summary>
        public string DataMember { get; set; }
        void BuildFromDataSource()
        {
            Nodes.Clear();
            if (dataSource == null) return;
            var rows = LookUpData.GetList(dataSource);
            if (Columns.Count == 0 && OptionsBehavior.AutoPopulateColumns && rows.Count > 0) PopulateColumns();
            var byKey = new Dictionary<object, TreeListNode>();
            var pending = new List<(object row, TreeListNode node)>();
            BeginUnboundLoad();
            foreach (var r in rows)
            {
                var n = new TreeListNode(this) { DataRecord = r };
                foreach (var c in Columns) n.SetValueSilent(c, LookUpData.GetValue(r, c.FieldName));
                var key = LookUpData.GetValue(r, KeyFieldName); if (key != null && !byKey.ContainsKey(key)) byKey[key] = n;
                pending.Add((r, n));
            }
            foreach (var (r, n) in pending)
            {
                var pk = LookUpData.GetValue(r, ParentFieldName);
                if (pk != null && byKey.TryGetValue(pk, out var parent) && parent != n) parent.Nodes.AddNode(n); else Nodes.AddNode(n);
            }
            EndUnboundLoad();
        }
        public void PopulateColumns() { Columns.Clear(); var rows = LookUpData.GetList(dataSource); if (rows.Count == 0) return; foreach (PropertyDescriptor p in TypeDescriptor.GetProperties(rows[0])) { if (!p.IsBrowsable) continue; var c = Columns.AddField(p.Name); c.Caption = p.DisplayName; c.Visible = true; } }
        public void RefreshDataSource() => BuildFromDataSource();
        int unbound;
        public void BeginUnboundLoad() { unbound++; }
        public void EndUnboundLoad() { if (unbound > 0 && --unbound == 0) Rebuild(); }
        public void BeginUpdate() { unbound++; }
        public void EndUpdate() { if (unbound > 0 && --unbound == 0) Rebuild(); }
        public void BeginInit() { }
        public void EndInit() { }
        public void BeginSort() { }
        public void EndSort() { }
        public void LayoutChanged() => Rebuild();
        public void RefreshNode(TreeListNode n) { if (n?.treeNode != null) n.treeNode.Text = n.DisplayText; }
        public void RefreshCell(TreeListNode n, TreeListColumn c) => RefreshNode(n);
        internal void Rebuild()
        {
            if (unbound > 0) return;
            treeSync = true;
            try
            {
                Tree.BeginUpdate();
                Tree.CheckBoxes = OptionsView.ShowCheckBoxes;
                Tree.Nodes.Clear();
                void Add(TreeNodeCollection tc, TreeListNodes ns)
                {
                    foreach (var n in ns)
                    {
                        if (!n.Visible) continue;
                        var t = new TreeNode(n.DisplayText) { Tag = n, Checked = n.Checked };
                        n.treeNode = t; tc.Add(t);
                        Add(t.Nodes, n.Nodes);
                        if (n.expanded) t.Expand();
                    }
                }
                Add(Tree.Nodes, Nodes);
                Tree.EndUpdate();
                if (focused?.treeNode != null) Tree.SelectedNode = focused.treeNode;
            }
            finally { treeSync = false; }
        }
        public TreeListNode FocusedNode
        {
            get => focused;
            set
            {
                if (focused == value) return;
                var b = new BeforeFocusNodeEventArgs(focused, value); BeforeFocusNode?.Invoke(this, b); if (!b.CanFocus) { Rebuild(); return; }
                var old = focused; focused = value;
                if (value?.treeNode != null && Tree.SelectedNode != value.treeNode) { treeSync = true; try { Tree.SelectedNode = value.treeNode; } finally { treeSync = false; } }
                FocusedNodeChanged?.Invoke(this, new FocusedNodeChangedEventArgs(old, value));
                SelectionChanged?.Invoke(this, EventArgs.Empty);
            }
        }
        public TreeListNode AppendNode(object nodeData, TreeListNode parentNode) => AppendNode(nodeData, parentNode, null);
        public TreeListNode AppendNode(object nodeData, int parentNodeId) => AppendNode(nodeData, FindNodeByID(parentNodeId), null);
        public TreeListNode AppendNode(object nodeData, TreeListNode parentNode, object tag)
        {
            var n = new TreeListNode(this) { Tag = tag };
            if (nodeData is object[] arr) for (int i = 0; i < arr.Length && i < Columns.Count; i++) n.SetValueSilent(Columns[i], arr[i]);
            else if (nodeData != null && Columns.Count > 0) { if (nodeData is System.Data.DataRow dr) { foreach (var c in Columns) if (dr.Table.Columns.Contains(c.FieldName)) n.SetValueSilent(c, dr[c.FieldName]); } else n.SetValueSilent(Columns[0], nodeData); }
            (parentNode?.Nodes ?? Nodes).AddNode(n);
            return n;
        }
        public TreeListNode AppendNode(object nodeData, TreeListNode parentNode, CheckState checkState, object tag) { var n = AppendNode(nodeData, parentNode, tag); n.CheckState = checkState; return n; }
        public void DeleteNode(TreeListNode node) { (node?.ParentNode?.Nodes ?? Nodes).Remove(node); }
        public void ClearNodes() { Nodes.Clear(); }
        public void DeleteSelectedNodes() { if (focused != null) DeleteNode(focused); }
        public TreeListNode FindNodeByID(int id) => GetNodeList().FirstOrDefault(n => n.Id == id);
        public TreeListNode FindNodeByKeyID(object key) => GetNodeList().FirstOrDefault(n => LookUpData.Same(LookUpData.GetValue(n.DataRecord, KeyFieldName), key));
        public TreeListNode FindNodeByFieldValue(string fieldName, object value) => GetNodeList().FirstOrDefault(n => LookUpData.Same(n.GetValue(fieldName), value));
        public TreeListNode FindNode(Predicate<TreeListNode> match) => GetNodeList().FirstOrDefault(n => match(n));
        public List<TreeListNode> GetNodeList() { var l = new List<TreeListNode>(); void W(TreeListNodes ns) { foreach (var n in ns) { l.Add(n); W(n.Nodes); } } W(Nodes); return l; }
        public void ExpandAll() { foreach (var n in GetNodeList()) n.expanded = true; Rebuild(); }
        public void CollapseAll() { foreach (var n in GetNodeList()) n.expanded = false; Rebuild(); }
        public void CollapseToLevel(int level) { foreach (var n in GetNodeList()) n.expanded = n.Level < level; Rebuild(); }
        public void ExpandToLevel(int level) { foreach (var n in GetNodeList()) n.expanded = n.Level < level; Rebuild(); }
        public object GetDataRecordByNode(TreeListNode n) => n?.DataRecord;
        public object GetRow(int nodeId) => FindNodeByID(nodeId)?.DataRecord;
        /// <summary>
        /// Visible indexes here count every node whose Visible flag is set, in depth-first order,
        /// including nodes under collapsed parents. DevExpress counts only the rows actually
        /// displayed, so the numbers differ once a node is collapsed. GetVisibleIndexByNode and
        /// VisibleNodesCount count the same way.
        /// </summary>
        public TreeListNode GetNodeByVisibleIndex(int index) { var v = GetNodeList().Where(n => n.Visible).ToList(); return index >= 0 && index < v.Count ? v[index] : null; }
        public int GetVisibleIndexByNode(TreeListNode node) => GetNodeList().Where(n => n.Visible).ToList().IndexOf(node);
        public int GetNodeIndex(TreeListNode node) => (node?.ParentNode?.Nodes ?? Nodes).IndexOf(node);
        public void SetNodeIndex(TreeListNode node, int index) { var ns = node?.ParentNode?.Nodes ?? Nodes; ns.Remove(node); ns.Insert(Math.Min(index, ns.Count), node); }
        public void MoveNode(TreeListNode node, TreeListNode parent) { (node.ParentNode?.Nodes ?? Nodes).Remove(node); (parent?.Nodes ?? Nodes).AddNode(node); }
        /// <summary>
        /// Hit info here is only Empty, Indent or Cell, and Column is always the first column
        /// wherever the point is. DevExpress reports the column, header, button or check box
        /// actually under the point.
        /// </summary>
        public TreeListHitInfo CalcHitInfo(Point p) { var t = Tree.HitTest(p); return new TreeListHitInfo { Node = t.Node?.Tag as TreeListNode, MousePoint = p, HitInfoType = t.Node == null ? HitInfoType.Empty : t.Location == TreeViewHitTestLocations.Indent ? HitInfoType.Indent : HitInfoType.Cell, Column = Columns.Count > 0 ? Columns[0] : null }; }
        public TreeListHitInfo GetHitInfo(Point p) => CalcHitInfo(p);
        public void SetFocusedNode(TreeListNode n) => FocusedNode = n;
        public void MoveFirst() => FocusedNode = Nodes.FirstNode;
        /// <summary>
        /// MoveNext and MovePrev walk the full depth-first list, including collapsed and hidden
        /// nodes, whereas DevExpress steps through displayed rows. With no focused node, IndexOf
        /// gives -1, so MoveNext focuses the first node and MovePrev does nothing.
        /// </summary>
        public void MoveNext() { var l = GetNodeList(); var i = l.IndexOf(focused); if (i + 1 < l.Count) FocusedNode = l[i + 1]; }
        public void MovePrev() { var l = GetNodeList(); var i = l.IndexOf(focused); if (i > 0) FocusedNode = l[i - 1]; }
        public void MoveLast() => FocusedNode = GetNodeList().LastOrDefault();
        /// <summary>
        /// Selection holds at most the focused node. SelectAll, UnselectNode and ClearSelection
        /// below do nothing, so MultiSelect has no effect. DevExpress keeps its own set of selected
        /// nodes.
        /// </summary>
        public List<TreeListNode> Selection => focused == null ? new List<TreeListNode>() : new List<TreeListNode> { focused };
        public void SelectNode(TreeListNode n) => FocusedNode = n;
        public void UnselectNode(TreeListNode n) { }
        public void SelectAll() { }
        public void ClearSelection() { }
        public void ClearFocusedColumn() { }
        /// <summary>
        /// There is no in-place editor in this stub: the editor calls are empty and PostEditor
        /// reports success without posting a value. DevExpress opens cell editors and commits their
        /// values.
        /// </summary>
        public void ShowEditor() { }
        public void HideEditor() { }
        public void CloseEditor() { }
        public bool PostEditor() => true;
        /// <summary>
        /// Column widths stay unchanged here, as does TreeListColumn.BestFit; DevExpress resizes
        /// columns to fit their content.
        /// </summary>
        public void BestFitColumns() { }
        public void ForceInitialize() { }
        public void FilterNodes() { foreach (var n in GetNodeList()) { var a = new CustomRowFilterEventArgs(n); CustomRowFilter?.Invoke(this, a); if (a.Handled) n.Visible = a.Visible; var f = new FilterNodeEventArgs(n); FilterNode?.Invoke(this, f); } Rebuild(); }
        public void ClearColumnsFilter() { ActiveFilterString = ""; foreach (var n in GetNodeList()) n.Visible = true; Rebuild(); }
        /// <summary>
        /// The find filter tests only each node's display text, which comes from the first visible
        /// column. A node that does not match is hidden along with its whole branch, because
        /// Rebuild skips the children of hidden nodes, so a matching child under a non-matching
        /// parent disappears. DevExpress searches the columns named by
        /// OptionsFind.FindFilterColumns.
        /// </summary>
        public void ApplyFindFilter(string text) { foreach (var n in GetNodeList()) n.Visible = string.IsNullOrEmpty(text) || n.DisplayText.IndexOf(text, StringComparison.CurrentCultureIgnoreCase) >= 0; Rebuild(); }
        public void ShowFindPanel() { }
        public void ShowPrintPreview() { }
        public void Print() { }
        /// <summary>
        /// All three exports write plain text: one line per node, with every column's value
        /// separated by tabs, whatever the file extension. DevExpress writes real XLSX, XLS and PDF
        /// files.
        /// </summary>
        public void ExportToXlsx(string path) { System.IO.File.WriteAllLines(path, GetNodeList().Select(n => string.Join("\t", Columns.Select(c => Convert.ToString(n.GetValue(c)))))); }
        public void ExportToXls(string path) => ExportToXlsx(path);
        public void ExportToPdf(string path) => ExportToXlsx(path);
        /// <summary>
        /// Only each column's field name, visible index and width are saved; restoring skips a
        /// missing file and swallows read errors. DevExpress serializes the full layout. The stream
        /// and registry variants below do nothing, unlike DevExpress.
        /// </summary>
        public void SaveLayoutToXml(string path) => System.IO.File.WriteAllText(path, new System.Xml.Linq.XElement("XtraSerializer", Columns.Select(c => new System.Xml.Linq.XElement("Column", new System.Xml.Linq.XAttribute("FieldName", c.FieldName ?? ""), new System.Xml.Linq.XAttribute("VisibleIndex", c.VisibleIndex), new System.Xml.Linq.XAttribute("Width", c.Width)))).ToString());
        public void RestoreLayoutFromXml(string path) { if (!System.IO.File.Exists(path)) return; try { foreach (var e in System.Xml.Linq.XElement.Load(path).Elements("Column")) { var c = Columns.ColumnByFieldName((string)e.Attribute("FieldName")); if (c != null) { c.VisibleIndex = (int)e.Attribute("VisibleIndex"); c.Width = (int)e.Attribute("Width"); } } } catch { } }
        public void SaveLayoutToStream(System.IO.Stream s) { }
        public void RestoreLayoutFromStream(System.IO.Stream s) { }
        public void SaveLayoutToRegistry(string p) { }
        public void RestoreLayoutFromRegistry(string p) { }
        public TreeListColumnCollection VisibleColumns2 => Columns;
        public List<TreeListColumn> VisibleColumns => Columns.Where(c => c.Visible).OrderBy(c => c.VisibleIndex).ToList();
        public int VisibleNodesCount => GetNodeList().Count(n => n.Visible);
        public int AllNodesCount => GetNodeList().Count;
        internal void RaiseCellValueChanged(TreeListNode n, TreeListColumn c, object v) { CellValueChanged?.Invoke(this, new CellValueChangedEventArgs(c, n, v)); RefreshNode(n); }
        internal void RaiseCellValueChanging(TreeListNode n, TreeListColumn c, object v) => CellValueChanging?.Invoke(this, new CellValueChangedEventArgs(c, n, v));
        public TreeListNode TopVisibleNode { get => Tree.TopNode?.Tag as TreeListNode; set { if (value?.treeNode != null) Tree.TopNode = value.treeNode; } }
        public bool IsLoading => false;
    }
}
namespace DevExpress.XtraTreeList.Nodes
{
    public partial class TreeListNode
    {
        static int nextId;
        internal TreeNode treeNode;
        internal bool expanded;
        internal CheckState checkState;
        readonly Dictionary<TreeListColumn, object> values = new Dictionary<TreeListColumn, object>();
        public TreeListNode(TreeList owner) { TreeList = owner; Nodes = new TreeListNodes(owner, this); Id = nextId++; }
        public TreeList TreeList { get; }
        public TreeListNodes Nodes { get; }
        public TreeListNode ParentNode { get; internal set; }
        public TreeListNodes Owner => ParentNode?.Nodes ?? TreeList?.Nodes;
        public int Id { get; }
        public object Tag { get; set; }
        public object DataRecord { get; internal set; }
        public bool Visible { get; set; } = true;
        public bool Selected { get => TreeList?.FocusedNode == this; set { if (value && TreeList != null) TreeList.FocusedNode = this; } }
        public bool Focused => TreeList?.FocusedNode == this;
        public int Level => ParentNode == null ? 0 : ParentNode.Level + 1;
        public bool HasChildren { get => Nodes.Count > 0 || hasChildren; set => hasChildren = value; }
        bool hasChildren;
        public bool Expanded { get => expanded; set { expanded = value; if (treeNode != null) { if (value) treeNode.Expand(); else treeNode.Collapse(); } } }
        public bool Checked { get => checkState == CheckState.Checked; set => CheckState = value ? CheckState.Checked : CheckState.Unchecked; }
        public CheckState CheckState { get => checkState; set { checkState = value; if (treeNode != null) treeNode.Checked = value == CheckState.Checked; } }
        public int ImageIndex { get; set; } = -1;
        public int SelectImageIndex { get; set; } = -1;
        public int StateImageIndex { get; set; } = -1;
        public TreeListNode FirstNode => Nodes.FirstNode;
        public TreeListNode LastNode => Nodes.LastNode;
        public TreeListNode NextNode { get { var o = Owner; var i = o.IndexOf(this); return i + 1 < o.Count ? o[i + 1] : null; } }
        public TreeListNode PrevNode { get { var o = Owner; var i = o.IndexOf(this); return i > 0 ? o[i - 1] : null; } }
        /// <summary>
        /// NextVisibleNode and PrevVisibleNode return plain siblings here, including hidden ones,
        /// and never step into children or up to parents. DevExpress moves through the displayed
        /// rows across levels.
        /// </summary>
        public TreeListNode NextVisibleNode => NextNode;
        public TreeListNode PrevVisibleNode => PrevNode;
        public TreeListNode RootNode => ParentNode == null ? this : ParentNode.RootNode;
        public int Index => Owner.IndexOf(this);
        public bool IsVisible => Visible;
        internal void SetValueSilent(TreeListColumn c, object v) => values[c] = v;
        public object GetValue(TreeListColumn c) => c != null && values.TryGetValue(c, out var v) ? v : (c != null && DataRecord != null ? LookUpData.GetValue(DataRecord, c.FieldName) : null);
        public object GetValue(string fieldName) => GetValue(TreeList?.Columns.ColumnByFieldName(fieldName));
        public object GetValue(int columnIndex) => GetValue(TreeList?.Columns[columnIndex]);
        public void SetValue(TreeListColumn c, object v) { if (c == null) return; TreeList?.RaiseCellValueChanging(this, c, v); values[c] = v; if (DataRecord != null) { var pd = TypeDescriptor.GetProperties(DataRecord).Find(c.FieldName, true); if (pd != null && !pd.IsReadOnly) try { pd.SetValue(DataRecord, v); } catch { } } TreeList?.RaiseCellValueChanged(this, c, v); }
        public void SetValue(string fieldName, object v) => SetValue(TreeList?.Columns.ColumnByFieldName(fieldName), v);
        public void SetValue(int columnIndex, object v) => SetValue(TreeList?.Columns[columnIndex], v);
        public string GetDisplayText(TreeListColumn c) { var v = GetValue(c); var t = c?.ColumnEdit != null ? c.ColumnEdit.GetDisplayText(v) : c != null && !c.Format.IsEmpty ? c.Format.GetDisplayText(v) : Convert.ToString(v); return TreeList != null ? TreeList.RaiseCustomColumnDisplayText(this, c, v, t) : t; }
        public string GetDisplayText(string fieldName) => GetDisplayText(TreeList?.Columns.ColumnByFieldName(fieldName));
        public string GetDisplayText(int columnIndex) => GetDisplayText(TreeList?.Columns[columnIndex]);
        public object this[object column] { get => column is TreeListColumn c ? GetValue(c) : column is string s ? GetValue(s) : column is int i ? GetValue(i) : null; set { if (column is TreeListColumn c) SetValue(c, value); else if (column is string s) SetValue(s, value); else if (column is int i) SetValue(i, value); } }
        internal string DisplayText { get { var c = TreeList?.Columns.Where(x => x.Visible).OrderBy(x => x.VisibleIndex).FirstOrDefault() ?? TreeList?.Columns.FirstOrDefault(); return c == null ? Convert.ToString(Tag) : GetDisplayText(c); } }
        public void ExpandAll() { expanded = true; foreach (var n in Nodes) n.ExpandAll(); TreeList?.Rebuild(); }
        public void CollapseAll() { expanded = false; foreach (var n in Nodes) n.CollapseAll(); TreeList?.Rebuild(); }
        public void Remove() => Owner?.Remove(this);
        public bool HasAsParent(TreeListNode n) => ParentNode != null && (ParentNode == n || ParentNode.HasAsParent(n));
        public void UncheckAll() { CheckState = CheckState.Unchecked; foreach (var n in Nodes) n.UncheckAll(); }
        public void CheckAll() { CheckState = CheckState.Checked; foreach (var n in Nodes) n.CheckAll(); }
    }
    public partial class TreeListAutoFilterNode : TreeListNode { public TreeListAutoFilterNode(TreeList t) : base(t) { } }
    public partial class TreeListNodes : IEnumerable<TreeListNode>
    {
        readonly List<TreeListNode> list = new List<TreeListNode>();
        public TreeListNodes(TreeList owner, TreeListNode parent) { TreeList = owner; ParentNode = parent; }
        public TreeList TreeList { get; }
        public TreeListNode ParentNode { get; }
        public int Count => list.Count;
        public TreeListNode this[int i] => i >= 0 && i < list.Count ? list[i] : null;
        public TreeListNode FirstNode => list.FirstOrDefault();
        public TreeListNode LastNode => list.LastOrDefault();
        internal void AddNode(TreeListNode n) { n.ParentNode = ParentNode; list.Add(n); TreeList?.Rebuild(); }
        public TreeListNode Add(object nodeData) => TreeList.AppendNode(nodeData, ParentNode);
        public TreeListNode Add(object[] nodeData) => TreeList.AppendNode(nodeData, ParentNode);
        public void Insert(int index, TreeListNode n) { n.ParentNode = ParentNode; list.Insert(index, n); TreeList?.Rebuild(); }
        public void Remove(TreeListNode n) { if (list.Remove(n)) { if (TreeList?.FocusedNode == n) TreeList.FocusedNode = null; TreeList?.Rebuild(); } }
        public void RemoveAt(int i) => Remove(this[i]);
        public void Clear() { list.Clear(); if (TreeList != null && TreeList.FocusedNode != null && (ParentNode == null || TreeList.FocusedNode.HasAsParent(ParentNode))) TreeList.FocusedNode = null; TreeList?.Rebuild(); }
        public int IndexOf(TreeListNode n) => list.IndexOf(n);
        public bool Contains(TreeListNode n) => list.Contains(n);
        public IEnumerator<TreeListNode> GetEnumerator() => list.ToList().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }
    public abstract partial class TreeListOperation { public abstract void Execute(TreeListNode node); public virtual bool NeedsVisitChildren(TreeListNode node) => true; }
}
namespace DevExpress.XtraTreeList.Columns
{
    public partial class TreeListOptionsColumn { public bool AllowEdit { get; set; } = true; public bool ReadOnly { get; set; } public bool AllowFocus { get; set; } = true; public bool AllowSort { get; set; } = true; public bool AllowMove { get; set; } = true; public bool AllowSize { get; set; } = true; public bool FixedWidth { get; set; } public bool ShowInCustomizationForm { get; set; } = true; public bool AllowIncrementalSearch { get; set; } = true; public bool ShowCaption { get; set; } = true; public bool AllowMoveToCustomizationForm { get; set; } = true; public bool Printable2 { get; set; } public DefaultBoolean Printable { get; set; } public bool AllowFilter2 { get; set; } }
    public partial class TreeListOptionsColumnFilter { public bool AllowFilter { get; set; } = true; public bool AllowAutoFilter { get; set; } = true; public DevExpress.XtraGrid.Columns.AutoFilterCondition AutoFilterCondition { get; set; } public DevExpress.XtraGrid.Columns.FilterPopupMode FilterPopupMode { get; set; } }
    public partial class TreeListColumn
    {
        bool visible; int visibleIndex = -1;
        public TreeList TreeList { get; internal set; }
        public string Name { get; set; } = "";
        public string FieldName { get; set; } = "";
        public string Caption { get; set; } = "";
        public string CustomizationCaption { get; set; }
        public bool Visible { get => visible; set { visible = value; if (value && visibleIndex < 0) visibleIndex = TreeList?.Columns.Count(c => c.visible && c != this) ?? 0; if (!value) visibleIndex = -1; TreeList?.Rebuild(); } }
        public int VisibleIndex { get => visible ? visibleIndex : -1; set { visibleIndex = value; visible = value >= 0; TreeList?.Rebuild(); } }
        public int Width { get; set; } = 75;
        public int MinWidth { get; set; } = 20;
        public int AbsoluteIndex => TreeList?.Columns.IndexOf(this) ?? -1;
        public TreeListOptionsColumn OptionsColumn { get; } = new TreeListOptionsColumn();
        public TreeListOptionsColumnFilter OptionsFilter { get; } = new TreeListOptionsColumnFilter();
        public AppearanceObject AppearanceCell { get; } = new AppearanceObject();
        public AppearanceObject AppearanceHeader { get; } = new AppearanceObject();
        public FormatInfo Format { get; } = new FormatInfo();
        public RepositoryItem ColumnEdit { get; set; }
        public Data.ColumnSortOrder SortOrder { get; set; }
        public int SortIndex { get; set; } = -1;
        public Data.UnboundColumnType UnboundType { get; set; }
        public string UnboundExpression { get; set; }
        public XtraGrid.Columns.FixedStyle Fixed { get; set; }
        public object Tag { get; set; }
        public string ToolTip { get; set; }
        /// <summary>
        /// ColumnType is always object here; DevExpress gives the type of the bound field.
        /// </summary>
        public Type ColumnType => typeof(object);
        public int RowIndex { get; set; }
        public TreeListColumnSummary SummaryFooter2 { get; set; }
        public Data.SummaryItemType SummaryFooter { get; set; } = Data.SummaryItemType.None;
        public string SummaryFooterStrFormat { get; set; }
        public void BestFit() { }
        public string GetCaption() => string.IsNullOrEmpty(Caption) ? FieldName : Caption;
        public string GetTextCaption() => GetCaption();
        public override string ToString() => GetCaption();
    }
    public partial class TreeListColumnSummary { }
    public partial class TreeListColumnCollection : IEnumerable<TreeListColumn>
    {
        readonly List<TreeListColumn> list = new List<TreeListColumn>();
        public TreeListColumnCollection(TreeList owner) { TreeList = owner; }
        public TreeList TreeList { get; }
        public int Count => list.Count;
        public TreeListColumn this[int i] => i >= 0 && i < list.Count ? list[i] : null;
        public TreeListColumn this[string fieldName] => ColumnByFieldName(fieldName);
        public TreeListColumn ColumnByFieldName(string f) => list.FirstOrDefault(c => string.Equals(c.FieldName, f, StringComparison.OrdinalIgnoreCase));
        public TreeListColumn ColumnByName(string n) => list.FirstOrDefault(c => c.Name == n);
        public TreeListColumn Add() { var c = new TreeListColumn(); Add(c); return c; }
        public int Add(TreeListColumn c) { c.TreeList = TreeList; list.Add(c); return list.Count - 1; }
        public TreeListColumn AddField(string fieldName) { var c = new TreeListColumn { FieldName = fieldName, Name = "col" + fieldName }; Add(c); return c; }
        public TreeListColumn AddVisible(string fieldName) { var c = AddField(fieldName); c.Visible = true; return c; }
        public TreeListColumn AddVisible(string fieldName, string caption) { var c = AddVisible(fieldName); c.Caption = caption; return c; }
        public void AddRange(TreeListColumn[] cs) { foreach (var c in cs) Add(c); }
        /// <summary>
        /// Remove and Clear do not call Rebuild, so the tree keeps showing text from a removed
        /// column until something else rebuilds it. DevExpress updates the view at once.
        /// </summary>
        public void Remove(TreeListColumn c) => list.Remove(c);
        public void Clear() => list.Clear();
        public int IndexOf(TreeListColumn c) => list.IndexOf(c);
        public bool Contains(TreeListColumn c) => list.Contains(c);
        public void BeginUpdate() { }
        public void EndUpdate() { TreeList?.Rebuild(); }
        public IEnumerator<TreeListColumn> GetEnumerator() => list.ToList().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }
}
namespace DevExpress.XtraTreeList.Menu
{
    public partial class TreeListMenu : Utils.Menu.DXPopupMenu { public TreeListMenu(TreeList t) { TreeList = t; } public TreeList TreeList { get; } }
}
