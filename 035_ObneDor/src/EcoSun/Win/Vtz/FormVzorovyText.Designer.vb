Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormVzorovyText
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormVzorovyText))
        Dim LookUpEditFunkcie1 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie2 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelRichEdit1 = New ObneDor.Fw.Win.uPanelRichEdit()
        Me.BTreeListTexty = New ObneDor.Fw.Win.bTreeList()
        Me.BLookUpEditXnoDruhPrehliadky = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoSkupinaDruh = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia = New ObneDor.Fw.Win.bEnumGridLookUpEdit()
        Me.BEnumGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BEnumGridLookUpEditDruhVTZ = New ObneDor.Fw.Win.bLookUpEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTreeListTexty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhPrehliadky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoSkupinaDruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditDruhVTZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelRichEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BTreeListTexty)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhPrehliadky)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoSkupinaDruh)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditTypElektrickehoZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditDruhVTZ)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelRichEdit1
        '
        resources.ApplyResources(Me.UPanelRichEdit1, "UPanelRichEdit1")
        Me.UPanelRichEdit1.Name = "UPanelRichEdit1"
        '
        'BTreeListTexty
        '
        resources.ApplyResources(Me.BTreeListTexty, "BTreeListTexty")
        Me.BTreeListTexty.Name = "BTreeListTexty"
        '
        'BLookUpEditXnoDruhPrehliadky
        '
        Me.BLookUpEditXnoDruhPrehliadky.DetailMember = Nothing
        Me.BLookUpEditXnoDruhPrehliadky.EnterMoveNextControl = True
        LookUpEditFunkcie1.LookUpEdit = Nothing
        Me.BLookUpEditXnoDruhPrehliadky.Funkcie = LookUpEditFunkcie1
        Me.BLookUpEditXnoDruhPrehliadky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoDruhPrehliadky, "BLookUpEditXnoDruhPrehliadky")
        Me.BLookUpEditXnoDruhPrehliadky.Name = "BLookUpEditXnoDruhPrehliadky"
        Me.BLookUpEditXnoDruhPrehliadky.ParentObject = Nothing
        Me.BLookUpEditXnoDruhPrehliadky.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoDruhPrehliadky.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoDruhPrehliadky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDruhPrehliadky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(CObj(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.Buttons")), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDruhPrehliadky.Properties.NullText = resources.GetString("BLookUpEditXnoDruhPrehliadky.Properties.NullText")
        Me.BLookUpEditXnoDruhPrehliadky.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhPrehliadky.VypniEditTlacitka = True
        Me.BLookUpEditXnoDruhPrehliadky.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhPrehliadky.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoSkupinaDruh
        '
        Me.BLookUpEditXnoSkupinaDruh.DetailMember = Nothing
        Me.BLookUpEditXnoSkupinaDruh.EnterMoveNextControl = True
        LookUpEditFunkcie2.LookUpEdit = Nothing
        Me.BLookUpEditXnoSkupinaDruh.Funkcie = LookUpEditFunkcie2
        Me.BLookUpEditXnoSkupinaDruh.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXnoSkupinaDruh, "BLookUpEditXnoSkupinaDruh")
        Me.BLookUpEditXnoSkupinaDruh.Name = "BLookUpEditXnoSkupinaDruh"
        Me.BLookUpEditXnoSkupinaDruh.ParentObject = Nothing
        Me.BLookUpEditXnoSkupinaDruh.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoSkupinaDruh.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoSkupinaDruh.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoSkupinaDruh.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoSkupinaDruh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(CObj(resources.GetObject("BLookUpEditXnoSkupinaDruh.Properties.Buttons")), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoSkupinaDruh.Properties.NullText = resources.GetString("BLookUpEditXnoSkupinaDruh.Properties.NullText")
        Me.BLookUpEditXnoSkupinaDruh.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoSkupinaDruh.VypniEditTlacitka = True
        Me.BLookUpEditXnoSkupinaDruh.VypniGridTlacitko = False
        Me.BLookUpEditXnoSkupinaDruh.VypniTriBodkyTlacitka = False
        '
        'BEnumGridLookUpEditTypElektrickehoZariadenia
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditTypElektrickehoZariadenia, "BEnumGridLookUpEditTypElektrickehoZariadenia")
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Name = "BEnumGridLookUpEditTypElektrickehoZariadenia"
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(CObj(resources.GetObject("BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.Buttons")), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.ImmediatePopup = True
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.NullText = resources.GetString("BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.NullText")
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.View = Me.BEnumGridLookUpEdit1View
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEdit1View
        '
        Me.BEnumGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        Me.BEnumGridLookUpEdit1View.Name = "BEnumGridLookUpEdit1View"
        Me.BEnumGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BEnumGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'BEnumGridLookUpEditDruhVTZ
        '
        Me.BEnumGridLookUpEditDruhVTZ.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditDruhVTZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BEnumGridLookUpEditDruhVTZ, "BEnumGridLookUpEditDruhVTZ")
        Me.BEnumGridLookUpEditDruhVTZ.Name = "BEnumGridLookUpEditDruhVTZ"
        Me.BEnumGridLookUpEditDruhVTZ.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BEnumGridLookUpEditDruhVTZ.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BEnumGridLookUpEditDruhVTZ.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BEnumGridLookUpEditDruhVTZ.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BEnumGridLookUpEditDruhVTZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(CObj(resources.GetObject("BEnumGridLookUpEditDruhVTZ.Properties.Buttons")), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditDruhVTZ.Properties.NullText = resources.GetString("BEnumGridLookUpEditDruhVTZ.Properties.NullText")
        Me.BEnumGridLookUpEditDruhVTZ.StyleController = Me.BLayoutControl1
        Me.BEnumGridLookUpEditDruhVTZ.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem6, Me.LayoutControlItem9, Me.LayoutControlItem10})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(455, 554)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BEnumGridLookUpEditDruhVTZ
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(455, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(85, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BEnumGridLookUpEditTypElektrickehoZariadenia
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(455, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(85, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditXnoSkupinaDruh
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(455, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(85, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLookUpEditXnoDruhPrehliadky
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(455, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(85, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BTreeListTexty
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(455, 222)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.UPanelRichEdit1
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 342)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(455, 212)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BEnumGridLookUpEditDruhVTZ
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(308, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(85, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BEnumGridLookUpEditTypElektrickehoZariadenia
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(29, 30)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(279, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(85, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditXnoSkupinaDruh
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(29, 60)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(279, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(85, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BLookUpEditXnoDruhPrehliadky
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(29, 90)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(279, 30)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(85, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'FormVzorovyText
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "FormVzorovyText"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTreeListTexty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhPrehliadky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoSkupinaDruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditDruhVTZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BEnumGridLookUpEditDruhVTZ As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEnumGridLookUpEditTypElektrickehoZariadenia As ObneDor.Fw.Win.bEnumGridLookUpEdit
    Friend WithEvents BEnumGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoSkupinaDruh As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoDruhPrehliadky As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTreeListTexty As ObneDor.Fw.Win.bTreeList
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelRichEdit1 As ObneDor.Fw.Win.uPanelRichEdit
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
