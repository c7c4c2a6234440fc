Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakOpisOdchylok
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun


    'Komponenta prepisuje dispose metodu, aby sa uistila že list komponentov je vyčistený.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Požadované Windows Form Designerom
    Private components As System.ComponentModel.IContainer

    'Poznámka: Nasledujúca procedúra je vyžadovaná Windows Form Designerom.
    'Môže sa upravovať pomocou Windows Form Designera.  
    'Neupravovať pomocou editora kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakOpisOdchylok))
        Me.BCalcEditMesiac = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditRok = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.editrevi = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEnumGridLookUpEditOpisPodla = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpKodOdchylky = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.lcDruhOdchylky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEnumGridLookUpEditTriedenie = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditHSStranka = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEnumGridLookUpEditOdchNepr = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMesiac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.editrevi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditOpisPodla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpKodOdchylky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcDruhOdchylky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditTriedenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditHSStranka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditOdchNepr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditOdchNepr)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditHSStranka)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditTriedenie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpKodOdchylky)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditOpisPodla)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRok)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMesiac)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1234, 199, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.editrevi, Me.LayoutControlItem5, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem6, Me.lcDruhOdchylky})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'BCalcEditMesiac
        '
        Me.BCalcEditMesiac.EnterMoveNextControl = True
        Me.BCalcEditMesiac.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMesiac, "BCalcEditMesiac")
        Me.BCalcEditMesiac.Name = "BCalcEditMesiac"
        Me.BCalcEditMesiac.NezobrazovatNulu = False
        Me.BCalcEditMesiac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditMesiac.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditMesiac.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditMesiac.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditMesiac.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditMesiac.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditMesiac.Properties.Mask.EditMask = resources.GetString("BCalcEditMesiac.Properties.Mask.EditMask")
        Me.BCalcEditMesiac.Properties.Precision = 2
        Me.BCalcEditMesiac.StyleController = Me.BLayoutControl1
        Me.BCalcEditMesiac.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditMesiac
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(200, 32)
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(32, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCalcEditMesiac
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(235, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(141, 13)
        '
        'BCalcEditRok
        '
        Me.BCalcEditRok.EnterMoveNextControl = True
        Me.BCalcEditRok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditRok, "BCalcEditRok")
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
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCalcEditRok
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(200, 60)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(200, 32)
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(18, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditRok
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(235, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(242, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(141, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(477, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(124, 30)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'editrevi
        '
        Me.editrevi.AllowHotTrack = False
        resources.ApplyResources(Me.editrevi, "editrevi")
        Me.editrevi.Location = New System.Drawing.Point(0, 179)
        Me.editrevi.Name = "editrevi"
        Me.editrevi.Size = New System.Drawing.Size(601, 204)
        Me.editrevi.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEnumGridLookUpEditOpisPodla
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditOpisPodla, "BEnumGridLookUpEditOpisPodla")
        Me.BEnumGridLookUpEditOpisPodla.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditOpisPodla.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditOpisPodla.Name = "BEnumGridLookUpEditOpisPodla"
        Me.BEnumGridLookUpEditOpisPodla.NoUpAndDown = True
        Me.BEnumGridLookUpEditOpisPodla.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditOpisPodla.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditOpisPodla.Properties.NullText = resources.GetString("BEnumGridLookUpEditOpisPodla.Properties.NullText")
        Me.BEnumGridLookUpEditOpisPodla.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BEnumGridLookUpEditOpisPodla
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(601, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(141, 13)
        '
        'BLookUpKodOdchylky
        '
        '
        '
        '
        Me.BLookUpKodOdchylky.EditValueObject = Nothing
        Me.BLookUpKodOdchylky.EnterMoveNextControl = True
        Me.BLookUpKodOdchylky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpKodOdchylky, "BLookUpKodOdchylky")
        Me.BLookUpKodOdchylky.Name = "BLookUpKodOdchylky"
        Me.BLookUpKodOdchylky.NoUpAndDown = True
        Me.BLookUpKodOdchylky.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpKodOdchylky.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpKodOdchylky.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpKodOdchylky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpKodOdchylky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpKodOdchylky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpKodOdchylky.Properties.NullText = resources.GetString("BLookUpKodOdchylky.Properties.NullText")
        Me.BLookUpKodOdchylky.StyleController = Me.BLayoutControl1
        Me.BLookUpKodOdchylky.VypniTriBodkyTlacitka = False
        '
        'lcDruhOdchylky
        '
        Me.lcDruhOdchylky.Control = Me.BLookUpKodOdchylky
        resources.ApplyResources(Me.lcDruhOdchylky, "lcDruhOdchylky")
        Me.lcDruhOdchylky.Location = New System.Drawing.Point(0, 90)
        Me.lcDruhOdchylky.Name = "lcDruhOdchylky"
        Me.lcDruhOdchylky.Size = New System.Drawing.Size(601, 30)
        Me.lcDruhOdchylky.TextSize = New System.Drawing.Size(141, 13)
        Me.lcDruhOdchylky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BEnumGridLookUpEditTriedenie
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditTriedenie, "BEnumGridLookUpEditTriedenie")
        Me.BEnumGridLookUpEditTriedenie.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditTriedenie.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditTriedenie.Name = "BEnumGridLookUpEditTriedenie"
        Me.BEnumGridLookUpEditTriedenie.NoUpAndDown = True
        Me.BEnumGridLookUpEditTriedenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditTriedenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditTriedenie.Properties.NullText = resources.GetString("BEnumGridLookUpEditTriedenie.Properties.NullText")
        Me.BEnumGridLookUpEditTriedenie.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BEnumGridLookUpEditTriedenie
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(601, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(141, 13)
        '
        'BCheckEditHSStranka
        '
        Me.BCheckEditHSStranka.EnterMoveNextControl = True
        Me.BCheckEditHSStranka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditHSStranka, "BCheckEditHSStranka")
        Me.BCheckEditHSStranka.Name = "BCheckEditHSStranka"
        Me.BCheckEditHSStranka.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditHSStranka.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditHSStranka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditHSStranka.Properties.Caption = resources.GetString("BCheckEditHSStranka.Properties.Caption")
        Me.BCheckEditHSStranka.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCheckEditHSStranka
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(601, 29)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'BEnumGridLookUpEditOdchNepr
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditOdchNepr, "BEnumGridLookUpEditOdchNepr")
        Me.BEnumGridLookUpEditOdchNepr.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditOdchNepr.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditOdchNepr.Name = "BEnumGridLookUpEditOdchNepr"
        Me.BEnumGridLookUpEditOdchNepr.NoUpAndDown = True
        Me.BEnumGridLookUpEditOdchNepr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditOdchNepr.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditOdchNepr.Properties.NullText = resources.GetString("BEnumGridLookUpEditOdchNepr.Properties.NullText")
        Me.BEnumGridLookUpEditOdchNepr.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BEnumGridLookUpEditOdchNepr
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(601, 30)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(141, 13)
        '
        'TlacakOpisOdchylok
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "TlacakOpisOdchylok"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMesiac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.editrevi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditOpisPodla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpKodOdchylky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcDruhOdchylky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditTriedenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditHSStranka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditOdchNepr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BCalcEditMesiac As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditRok As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents editrevi As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEnumGridLookUpEditOpisPodla As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpKodOdchylky As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents lcDruhOdchylky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEnumGridLookUpEditTriedenie As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditHSStranka As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEnumGridLookUpEditOdchNepr As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
