Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditDanSadzba
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanSadzba))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditPercentoDane = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCiastkaDane = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditRok = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZakladDaneDo = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZakladDaneOd = New ObneDor.Fw.Win.bCalcEdit()
        Me.BEnumGridLookUpEditTypDane = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditPercentoDane.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCiastkaDane.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZakladDaneDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZakladDaneOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditTypDane.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPercentoDane)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCiastkaDane)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRok)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZakladDaneDo)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZakladDaneOd)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditTypDane)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCalcEditPercentoDane
        '
        Me.BCalcEditPercentoDane.EnterMoveNextControl = True
        Me.BCalcEditPercentoDane.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPercentoDane, "BCalcEditPercentoDane")
        Me.BCalcEditPercentoDane.Name = "BCalcEditPercentoDane"
        Me.BCalcEditPercentoDane.NezobrazovatNulu = False
        Me.BCalcEditPercentoDane.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPercentoDane.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPercentoDane.Properties.MaxLength = 2
        Me.BCalcEditPercentoDane.Properties.Precision = 0
        Me.BCalcEditPercentoDane.StyleController = Me.BLayoutControl1
        Me.BCalcEditPercentoDane.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCiastkaDane
        '
        Me.BCalcEditCiastkaDane.EnterMoveNextControl = True
        Me.BCalcEditCiastkaDane.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCiastkaDane, "BCalcEditCiastkaDane")
        Me.BCalcEditCiastkaDane.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCiastkaDane.Name = "BCalcEditCiastkaDane"
        Me.BCalcEditCiastkaDane.NezobrazovatNulu = False
        Me.BCalcEditCiastkaDane.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCiastkaDane.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCiastkaDane.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditCiastkaDane.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditCiastkaDane.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditCiastkaDane.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditCiastkaDane.Properties.Mask.EditMask = resources.GetString("BCalcEditCiastkaDane.Properties.Mask.EditMask")
        Me.BCalcEditCiastkaDane.Properties.Precision = 2
        Me.BCalcEditCiastkaDane.StyleController = Me.BLayoutControl1
        Me.BCalcEditCiastkaDane.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditRok
        '
        Me.BCalcEditRok.EnterMoveNextControl = True
        Me.BCalcEditRok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditRok, "BCalcEditRok")
        Me.BCalcEditRok.MenuManager = Me.BarManagerEdit
        Me.BCalcEditRok.Name = "BCalcEditRok"
        Me.BCalcEditRok.NezobrazovatNulu = False
        Me.BCalcEditRok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditRok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditRok.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditRok.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditRok.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditRok.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditRok.Properties.Mask.EditMask = resources.GetString("BCalcEditRok.Properties.Mask.EditMask")
        Me.BCalcEditRok.Properties.Precision = 2
        Me.BCalcEditRok.StyleController = Me.BLayoutControl1
        Me.BCalcEditRok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZakladDaneDo
        '
        Me.BCalcEditZakladDaneDo.EnterMoveNextControl = True
        Me.BCalcEditZakladDaneDo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZakladDaneDo, "BCalcEditZakladDaneDo")
        Me.BCalcEditZakladDaneDo.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZakladDaneDo.Name = "BCalcEditZakladDaneDo"
        Me.BCalcEditZakladDaneDo.NezobrazovatNulu = False
        Me.BCalcEditZakladDaneDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZakladDaneDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditZakladDaneDo.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditZakladDaneDo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditZakladDaneDo.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditZakladDaneDo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditZakladDaneDo.Properties.Mask.EditMask = resources.GetString("BCalcEditZakladDaneDo.Properties.Mask.EditMask")
        Me.BCalcEditZakladDaneDo.Properties.Precision = 2
        Me.BCalcEditZakladDaneDo.StyleController = Me.BLayoutControl1
        Me.BCalcEditZakladDaneDo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZakladDaneOd
        '
        Me.BCalcEditZakladDaneOd.EnterMoveNextControl = True
        Me.BCalcEditZakladDaneOd.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZakladDaneOd, "BCalcEditZakladDaneOd")
        Me.BCalcEditZakladDaneOd.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZakladDaneOd.Name = "BCalcEditZakladDaneOd"
        Me.BCalcEditZakladDaneOd.NezobrazovatNulu = False
        Me.BCalcEditZakladDaneOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZakladDaneOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditZakladDaneOd.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditZakladDaneOd.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditZakladDaneOd.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditZakladDaneOd.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditZakladDaneOd.Properties.Mask.EditMask = resources.GetString("BCalcEditZakladDaneOd.Properties.Mask.EditMask")
        Me.BCalcEditZakladDaneOd.Properties.Precision = 2
        Me.BCalcEditZakladDaneOd.StyleController = Me.BLayoutControl1
        Me.BCalcEditZakladDaneOd.ZobrazovatNulyZaDesCiarkou = False
        '
        'BEnumGridLookUpEditTypDane
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditTypDane, "BEnumGridLookUpEditTypDane")
        Me.BEnumGridLookUpEditTypDane.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditTypDane.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditTypDane.Name = "BEnumGridLookUpEditTypDane"
        Me.BEnumGridLookUpEditTypDane.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditTypDane.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditTypDane.Properties.NullText = resources.GetString("BEnumGridLookUpEditTypDane.Properties.NullText")
        Me.BEnumGridLookUpEditTypDane.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(480, 113)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BEnumGridLookUpEditTypDane
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(240, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(73, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditZakladDaneOd
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(240, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(73, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCalcEditZakladDaneDo
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(240, 30)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(240, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(73, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCalcEditRok
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(240, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(240, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(73, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BCalcEditCiastkaDane
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(240, 53)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(73, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCalcEditPercentoDane
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(240, 60)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(240, 53)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(73, 13)
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.BEnumGridLookUpEditTypDane
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(440, 30)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditZakladDaneOd
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(246, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCalcEditZakladDaneDo
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(246, 90)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(247, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCalcEditRok
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(311, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem3"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(199, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BCalcEditCiastkaDane
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(246, 30)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BCalcEditPercentoDane
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(184, 151)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(183, 32)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(76, 13)
        '
        'EditDanSadzba
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditDanSadzba"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditPercentoDane.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCiastkaDane.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZakladDaneDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZakladDaneOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditTypDane.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BEnumGridLookUpEditTypDane As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem35 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditZakladDaneOd As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditZakladDaneDo As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditRok As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCiastkaDane As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPercentoDane As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
