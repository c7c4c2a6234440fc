Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakShopPrehladZliavCien
    Inherits TlacakEcoSun

    'UserControl overrides dispose to clean up the component list.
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
        BCheckEditZaDatumy = New ObneDor.Fw.Win.bCheckEdit()
        BDateEditDo = New ObneDor.Fw.Win.bDateEdit()
        BComboBoxEditObdobie = New ObneDor.Fw.Win.bComboBoxEdit()
        BComboBoxEditStavBlockov = New ObneDor.Fw.Win.bComboBoxEdit()
        BComboBoxEditDKP = New ObneDor.Fw.Win.bComboBoxEdit()
        BDateEditOd = New ObneDor.Fw.Win.bDateEdit()
        BRadioGroupData = New ObneDor.Fw.Win.bRadioGroup()
        BLookUpEditPredavac = New ObneDor.Fw.Win.bLookUpEdit()
        BLayoutControlItemObdobie = New ObneDor.Fw.Win.bLayoutControlItem()
        SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        BLayoutControlItemStavBlockov = New ObneDor.Fw.Win.bLayoutControlItem()
        BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        BLayoutControlItemOd = New ObneDor.Fw.Win.bLayoutControlItem()
        BLayoutControlItemDKP = New ObneDor.Fw.Win.bLayoutControlItem()
        BLayoutControlItemDo = New ObneDor.Fw.Win.bLayoutControlItem()
        BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        BLayoutControlItemZoskupenie = New ObneDor.Fw.Win.bLayoutControlItem()
        BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        BLayoutControlItemPredavac = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(BLayoutControl1, ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControl1.SuspendLayout()
        CType(LayoutControlGroup1, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCheckEditZaDatumy.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BDateEditDo.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BDateEditDo.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BComboBoxEditObdobie.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BComboBoxEditStavBlockov.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BComboBoxEditDKP.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BDateEditOd.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BDateEditOd.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BRadioGroupData.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLookUpEditPredavac.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItemObdobie, ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleSeparator1, ComponentModel.ISupportInitialize).BeginInit()
        CType(BEmptySpaceItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItemStavBlockov, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItemOd, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItemDKP, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItemDo, ComponentModel.ISupportInitialize).BeginInit()
        CType(BEmptySpaceItem3, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItemZoskupenie, ComponentModel.ISupportInitialize).BeginInit()
        CType(BEmptySpaceItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItemPredavac, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' BLayoutControl1
        ' 
        BLayoutControl1.Controls.Add(BLookUpEditPredavac)
        BLayoutControl1.Controls.Add(BRadioGroupData)
        BLayoutControl1.Controls.Add(BComboBoxEditObdobie)
        BLayoutControl1.Controls.Add(BDateEditDo)
        BLayoutControl1.Controls.Add(BDateEditOd)
        BLayoutControl1.Controls.Add(BCheckEditZaDatumy)
        BLayoutControl1.Controls.Add(BComboBoxEditStavBlockov)
        BLayoutControl1.Controls.Add(BComboBoxEditDKP)
        BLayoutControl1.Margin = New Padding(2)
        BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New Rectangle(1764, 376, 650, 400)
        BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        BLayoutControl1.OptionsFocus.MoveFocusRightToLeft = False
        BLayoutControl1.OptionsView.UseSkinIndents = False
        BLayoutControl1.Size = New Size(467, 218)
        ' 
        ' LayoutControlGroup1
        ' 
        LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {BLayoutControlItemObdobie, SimpleSeparator1, BEmptySpaceItem2, BLayoutControlItemStavBlockov, BLayoutControlItem1, BLayoutControlItemOd, BLayoutControlItemDKP, BLayoutControlItemDo, BEmptySpaceItem3, BLayoutControlItemZoskupenie, BEmptySpaceItem1, BLayoutControlItemPredavac, EmptySpaceItem1})
        LayoutControlGroup1.Name = "Root"
        LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup1.Size = New Size(467, 218)
        ' 
        ' BCheckEditZaDatumy
        ' 
        BCheckEditZaDatumy.EnterIndex = 0
        BCheckEditZaDatumy.EnterStop = False
        BCheckEditZaDatumy.HodnotaAutomatickyPamatat = False
        BCheckEditZaDatumy.Location = New Point(197, 6)
        BCheckEditZaDatumy.Name = "BCheckEditZaDatumy"
        BCheckEditZaDatumy.Properties.Caption = "Za dátumy"
        BCheckEditZaDatumy.Size = New Size(74, 20)
        BCheckEditZaDatumy.StyleController = BLayoutControl1
        BCheckEditZaDatumy.TabIndex = 4
        ' 
        ' BDateEditDo
        ' 
        BDateEditDo.EditValue = Nothing
        BDateEditDo.EnterIndex = 0
        BDateEditDo.EnterStop = False
        BDateEditDo.HodnotaAutomatickyPamatat = True
        BDateEditDo.Location = New Point(387, 6)
        BDateEditDo.Name = "BDateEditDo"
        BDateEditDo.NoUpAndDown = True
        CType(BDateEditDo.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CType(BDateEditDo.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        BDateEditDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        BDateEditDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.False
        BDateEditDo.Size = New Size(75, 20)
        BDateEditDo.StyleController = BLayoutControl1
        BDateEditDo.TabIndex = 6
        ' 
        ' BComboBoxEditObdobie
        ' 
        BComboBoxEditObdobie.EnterIndex = 0
        BComboBoxEditObdobie.EnterStop = False
        BComboBoxEditObdobie.HodnotaAutomatickyPamatat = False
        BComboBoxEditObdobie.Location = New Point(71, 6)
        BComboBoxEditObdobie.Name = "BComboBoxEditObdobie"
        BComboBoxEditObdobie.NoUpAndDown = False
        CType(BComboBoxEditObdobie.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        BComboBoxEditObdobie.Size = New Size(116, 20)
        BComboBoxEditObdobie.StyleController = BLayoutControl1
        BComboBoxEditObdobie.TabIndex = 7
        ' 
        ' BComboBoxEditStavBlockov
        ' 
        BComboBoxEditStavBlockov.EnterIndex = 0
        BComboBoxEditStavBlockov.EnterStop = False
        BComboBoxEditStavBlockov.HodnotaAutomatickyPamatat = False
        BComboBoxEditStavBlockov.Location = New Point(71, 36)
        BComboBoxEditStavBlockov.Name = "BComboBoxEditStavBlockov"
        BComboBoxEditStavBlockov.NoUpAndDown = False
        CType(BComboBoxEditStavBlockov.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        BComboBoxEditStavBlockov.Size = New Size(200, 20)
        BComboBoxEditStavBlockov.StyleController = BLayoutControl1
        BComboBoxEditStavBlockov.TabIndex = 7
        ' 
        ' BComboBoxEditDKP
        ' 
        BComboBoxEditDKP.EnterIndex = 0
        BComboBoxEditDKP.EnterStop = False
        BComboBoxEditDKP.HodnotaAutomatickyPamatat = False
        BComboBoxEditDKP.Location = New Point(71, 66)
        BComboBoxEditDKP.Name = "BComboBoxEditDKP"
        BComboBoxEditDKP.NoUpAndDown = False
        CType(BComboBoxEditDKP.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        BComboBoxEditDKP.Size = New Size(200, 20)
        BComboBoxEditDKP.StyleController = BLayoutControl1
        BComboBoxEditDKP.TabIndex = 7
        ' 
        ' BDateEditOd
        ' 
        BDateEditOd.EditValue = Nothing
        BDateEditOd.EnterIndex = 0
        BDateEditOd.EnterStop = False
        BDateEditOd.HodnotaAutomatickyPamatat = True
        BDateEditOd.Location = New Point(291, 6)
        BDateEditOd.Name = "BDateEditOd"
        BDateEditOd.NoUpAndDown = True
        CType(BDateEditOd.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CType(BDateEditOd.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        BDateEditOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        BDateEditOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.False
        BDateEditOd.Size = New Size(74, 20)
        BDateEditOd.StyleController = BLayoutControl1
        BDateEditOd.TabIndex = 5
        ' 
        ' BRadioGroupData
        ' 
        BRadioGroupData.HodnotaAutomatickyPamatat = False
        BRadioGroupData.Location = New Point(71, 96)
        BRadioGroupData.Name = "BRadioGroupData"
        BRadioGroupData.Properties.Appearance.BackColor = Color.Transparent
        BRadioGroupData.Properties.Appearance.Options.UseBackColor = True
        BRadioGroupData.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        BRadioGroupData.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Po dňoch", True, Nothing, "PoDnoch"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Po predavačoch", True, Nothing, "PoPredavacoch")})
        BRadioGroupData.Size = New Size(200, 56)
        BRadioGroupData.StyleController = BLayoutControl1
        BRadioGroupData.TabIndex = 8
        ' 
        ' BLookUpEditPredavac
        ' 
        BLookUpEditPredavac.DajLenPrezeranie = False
        BLookUpEditPredavac.EditValueObject = CType(Nothing, Fw.Data.XPObjectObneDor)
        BLookUpEditPredavac.EnterIndex = 0
        BLookUpEditPredavac.EnterStop = False
        BLookUpEditPredavac.HodnotaAutomatickyPamatat = False
        BLookUpEditPredavac.Location = New Point(71, 162)
        BLookUpEditPredavac.Name = "BLookUpEditPredavac"
        BLookUpEditPredavac.NoCriteriaAutoHodnota = False
        BLookUpEditPredavac.NoUpAndDown = True
        CType(BLookUpEditPredavac.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        BLookUpEditPredavac.Size = New Size(200, 20)
        BLookUpEditPredavac.StyleController = BLayoutControl1
        BLookUpEditPredavac.TabIndex = 10
        BLookUpEditPredavac.VypniTriBodkyTlacitka = False
        ' 
        ' BLayoutControlItemObdobie
        ' 
        CType(BLayoutControlItemObdobie, DevExpress.XtraLayout.LayoutControlItem).Control = BComboBoxEditObdobie
        BLayoutControlItemObdobie.Location = New Point(0, 1)
        BLayoutControlItemObdobie.Name = "BLayoutControlItemObdobie"
        BLayoutControlItemObdobie.Size = New Size(192, 30)
        BLayoutControlItemObdobie.Text = "Obdobie"
        BLayoutControlItemObdobie.TextSize = New Size(61, 13)
        ' 
        ' SimpleSeparator1
        ' 
        SimpleSeparator1.AllowHotTrack = False
        SimpleSeparator1.CustomizationFormText = "SimpleSeparator1"
        SimpleSeparator1.Location = New Point(0, 0)
        SimpleSeparator1.Name = "SimpleSeparator1"
        SimpleSeparator1.Size = New Size(467, 1)
        ' 
        ' BEmptySpaceItem2
        ' 
        BEmptySpaceItem2.AllowHotTrack = False
        BEmptySpaceItem2.Location = New Point(286, 31)
        BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        BEmptySpaceItem2.Size = New Size(181, 10)
        BEmptySpaceItem2.TextSize = New Size(0, 0)
        ' 
        ' BLayoutControlItemStavBlockov
        ' 
        CType(BLayoutControlItemStavBlockov, DevExpress.XtraLayout.LayoutControlItem).Control = BComboBoxEditStavBlockov
        BLayoutControlItemStavBlockov.CustomizationFormText = "BLayoutControlItem4"
        BLayoutControlItemStavBlockov.Location = New Point(0, 31)
        BLayoutControlItemStavBlockov.Name = "BLayoutControlItemStavBlockov"
        BLayoutControlItemStavBlockov.Size = New Size(276, 30)
        BLayoutControlItemStavBlockov.Text = "Stav bločkov"
        BLayoutControlItemStavBlockov.TextSize = New Size(61, 13)
        ' 
        ' BLayoutControlItem1
        ' 
        CType(BLayoutControlItem1, DevExpress.XtraLayout.LayoutControlItem).Control = BCheckEditZaDatumy
        BLayoutControlItem1.Location = New Point(192, 1)
        BLayoutControlItem1.Name = "BLayoutControlItem1"
        BLayoutControlItem1.Size = New Size(84, 30)
        BLayoutControlItem1.TextSize = New Size(0, 0)
        BLayoutControlItem1.TextVisible = False
        ' 
        ' BLayoutControlItemOd
        ' 
        CType(BLayoutControlItemOd, DevExpress.XtraLayout.LayoutControlItem).Control = BDateEditOd
        BLayoutControlItemOd.Location = New Point(286, 1)
        BLayoutControlItemOd.Name = "BLayoutControlItemOd"
        BLayoutControlItemOd.Size = New Size(84, 30)
        BLayoutControlItemOd.TextSize = New Size(0, 0)
        BLayoutControlItemOd.TextVisible = False
        ' 
        ' BLayoutControlItemDKP
        ' 
        CType(BLayoutControlItemDKP, DevExpress.XtraLayout.LayoutControlItem).Control = BComboBoxEditDKP
        BLayoutControlItemDKP.CustomizationFormText = "BLayoutControlItem4"
        BLayoutControlItemDKP.Location = New Point(0, 61)
        BLayoutControlItemDKP.Name = "BLayoutControlItemDKP"
        BLayoutControlItemDKP.Size = New Size(276, 30)
        BLayoutControlItemDKP.Text = "DKP"
        BLayoutControlItemDKP.TextSize = New Size(61, 13)
        ' 
        ' BLayoutControlItemDo
        ' 
        CType(BLayoutControlItemDo, DevExpress.XtraLayout.LayoutControlItem).Control = BDateEditDo
        BLayoutControlItemDo.Location = New Point(370, 1)
        BLayoutControlItemDo.Name = "BLayoutControlItemDo"
        BLayoutControlItemDo.Size = New Size(97, 30)
        BLayoutControlItemDo.Text = "- "
        CType(BLayoutControlItemDo, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        BLayoutControlItemDo.TextSize = New Size(7, 13)
        BLayoutControlItemDo.TextToControlDistance = 5
        ' 
        ' BEmptySpaceItem3
        ' 
        BEmptySpaceItem3.AllowHotTrack = False
        BEmptySpaceItem3.Location = New Point(276, 1)
        BEmptySpaceItem3.MaxSize = New Size(10, 0)
        BEmptySpaceItem3.MinSize = New Size(10, 10)
        BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        BEmptySpaceItem3.Size = New Size(10, 217)
        CType(BEmptySpaceItem3, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        BEmptySpaceItem3.TextSize = New Size(0, 0)
        ' 
        ' BLayoutControlItemZoskupenie
        ' 
        CType(BLayoutControlItemZoskupenie, DevExpress.XtraLayout.LayoutControlItem).Control = BRadioGroupData
        BLayoutControlItemZoskupenie.Location = New Point(0, 91)
        BLayoutControlItemZoskupenie.MaxSize = New Size(276, 66)
        BLayoutControlItemZoskupenie.MinSize = New Size(276, 66)
        BLayoutControlItemZoskupenie.Name = "BLayoutControlItemZoskupenie"
        BLayoutControlItemZoskupenie.Size = New Size(276, 66)
        CType(BLayoutControlItemZoskupenie, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        BLayoutControlItemZoskupenie.Text = "Zoskupenie"
        BLayoutControlItemZoskupenie.TextSize = New Size(61, 13)
        ' 
        ' BEmptySpaceItem1
        ' 
        BEmptySpaceItem1.AllowHotTrack = False
        BEmptySpaceItem1.Location = New Point(286, 41)
        BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        BEmptySpaceItem1.Size = New Size(181, 177)
        BEmptySpaceItem1.TextSize = New Size(0, 0)
        ' 
        ' BLayoutControlItemPredavac
        ' 
        CType(BLayoutControlItemPredavac, DevExpress.XtraLayout.LayoutControlItem).Control = BLookUpEditPredavac
        BLayoutControlItemPredavac.Location = New Point(0, 157)
        BLayoutControlItemPredavac.Name = "BLayoutControlItemPredavac"
        BLayoutControlItemPredavac.Size = New Size(276, 30)
        BLayoutControlItemPredavac.Text = "Predavač"
        BLayoutControlItemPredavac.TextSize = New Size(61, 13)
        ' 
        ' EmptySpaceItem1
        ' 
        EmptySpaceItem1.AllowHotTrack = False
        CType(EmptySpaceItem1, DevExpress.XtraLayout.LayoutControlItem).CustomizationFormText = "EmptySpaceItem1"
        EmptySpaceItem1.Location = New Point(0, 187)
        EmptySpaceItem1.Name = "EmptySpaceItem1"
        EmptySpaceItem1.Size = New Size(276, 31)
        EmptySpaceItem1.TextSize = New Size(0, 0)
        ' 
        ' TlacakShopPrehladZliavCien
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        Margin = New Padding(5)
        Name = "TlacakShopPrehladZliavCien"
        Size = New Size(467, 218)
        CType(BLayoutControl1, ComponentModel.ISupportInitialize).EndInit()
        BLayoutControl1.ResumeLayout(False)
        CType(LayoutControlGroup1, ComponentModel.ISupportInitialize).EndInit()
        CType(BCheckEditZaDatumy.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditDo.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditDo.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BComboBoxEditObdobie.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BComboBoxEditStavBlockov.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BComboBoxEditDKP.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditOd.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditOd.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BRadioGroupData.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BLookUpEditPredavac.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItemObdobie, ComponentModel.ISupportInitialize).EndInit()
        CType(SimpleSeparator1, ComponentModel.ISupportInitialize).EndInit()
        CType(BEmptySpaceItem2, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItemStavBlockov, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItemOd, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItemDKP, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItemDo, ComponentModel.ISupportInitialize).EndInit()
        CType(BEmptySpaceItem3, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItemZoskupenie, ComponentModel.ISupportInitialize).EndInit()
        CType(BEmptySpaceItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItemPredavac, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents BDateEditDo As Fw.Win.bDateEdit
    Friend WithEvents BCheckEditZaDatumy As Fw.Win.bCheckEdit
    Friend WithEvents BComboBoxEditObdobie As Fw.Win.bComboBoxEdit
    Friend WithEvents BComboBoxEditStavBlockov As Fw.Win.bComboBoxEdit
    Friend WithEvents BComboBoxEditDKP As Fw.Win.bComboBoxEdit
    Friend WithEvents BDateEditOd As Fw.Win.bDateEdit
    Friend WithEvents BRadioGroupData As Fw.Win.bRadioGroup
    Friend WithEvents BLookUpEditPredavac As Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemObdobie As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents BEmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BLayoutControlItemStavBlockov As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemOd As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemDKP As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemDo As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BLayoutControlItemZoskupenie As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BLayoutControlItemPredavac As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem

End Class
End Namespace
