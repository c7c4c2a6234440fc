Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Preference
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraScheduler
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.Utils

Partial Public Class parPeriferiaDorraTix
    Inherits _parEcoSun

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(parPeriferiaDorraTix))
        CType(SimpleLabelItemExport, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(510, 17)
        resources.ApplyResources(SimpleLabelItemExport, "SimpleLabelItemExport")
        CType(SimpleLabelItemExport, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        CType(SimpleLabelItemExport, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(150, 13)
        CType(BLayoutControlItemKartyVP1, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BImageComboBoxEditKartyVP1
        CType(BLayoutControlItemKartyVP1, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(10, 282)
        CType(BLayoutControlItemKartyVP1, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItemKartyVP1"
        CType(BLayoutControlItemKartyVP1, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(245, 24)
        resources.ApplyResources(BLayoutControlItemKartyVP1, "BLayoutControlItemKartyVP1")
        CType(BLayoutControlItemKartyVP1, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        CType(BLayoutControlItemKartyVP1, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(60, 13)
        CType(BLayoutControlItemKartyVP1, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        CType(SimpleLabelItemExportKarty, DevExpress.XtraLayout.EmptySpaceItem).AllowHotTrack = False
        CType(SimpleLabelItemExportKarty, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(10, 265)
        CType(SimpleLabelItemExportKarty, DevExpress.XtraLayout.BaseLayoutItem).Name = "SimpleLabelItemExportKarty"
        CType(SimpleLabelItemExportKarty, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(SimpleLabelItemExportKarty, "SimpleLabelItemExportKarty")
        CType(SimpleLabelItemExportKarty, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        CType(SimpleLabelItemExportKarty, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(153, 13)
        EmptySpaceItem35.AllowHotTrack = False
        CType(EmptySpaceItem35, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 265)
        EmptySpaceItem35.MaxSize = New System.Drawing.Size(10, 0)
        EmptySpaceItem35.MinSize = New System.Drawing.Size(10, 10)
        CType(EmptySpaceItem35, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem35"
        CType(EmptySpaceItem35, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(10, 41)
        CType(EmptySpaceItem35, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(EmptySpaceItem35, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        EmptySpaceItem34.AllowHotTrack = False
        CType(EmptySpaceItem34, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 306)
        EmptySpaceItem34.MaxSize = New System.Drawing.Size(0, 10)
        EmptySpaceItem34.MinSize = New System.Drawing.Size(10, 10)
        CType(EmptySpaceItem34, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem34"
        CType(EmptySpaceItem34, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(510, 10)
        CType(EmptySpaceItem34, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(EmptySpaceItem34, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        EmptySpaceItem36.AllowHotTrack = False
        CType(EmptySpaceItem36, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(255, 282)
        EmptySpaceItem36.MaxSize = New System.Drawing.Size(10, 0)
        EmptySpaceItem36.MinSize = New System.Drawing.Size(10, 10)
        CType(EmptySpaceItem36, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem36"
        CType(EmptySpaceItem36, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(10, 24)
        CType(EmptySpaceItem36, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(EmptySpaceItem36, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(BLayoutControlItemKartyVP2, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BImageComboBoxEditKartyVP2
        CType(BLayoutControlItemKartyVP2, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(265, 282)
        CType(BLayoutControlItemKartyVP2, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItemKartyVP2"
        CType(BLayoutControlItemKartyVP2, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(245, 24)
        resources.ApplyResources(BLayoutControlItemKartyVP2, "BLayoutControlItemKartyVP2")
        CType(BLayoutControlItemKartyVP2, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        CType(BLayoutControlItemKartyVP2, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(60, 13)
        CType(BLayoutControlItemKartyVP2, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        CType(BLayoutControlItemSklady, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCheckedComboBoxEditSklady
        CType(BLayoutControlItemSklady, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 241)
        CType(BLayoutControlItemSklady, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItemSklady"
        CType(BLayoutControlItemSklady, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(255, 24)
        resources.ApplyResources(BLayoutControlItemSklady, "BLayoutControlItemSklady")
        CType(BLayoutControlItemSklady, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        CType(BLayoutControlItemSklady, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(70, 13)
        CType(BLayoutControlItemSklady, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        EmptySpaceItem37.AllowHotTrack = False
        CType(EmptySpaceItem37, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(255, 241)
        EmptySpaceItem37.MaxSize = New System.Drawing.Size(10, 0)
        EmptySpaceItem37.MinSize = New System.Drawing.Size(10, 10)
        CType(EmptySpaceItem37, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem37"
        CType(EmptySpaceItem37, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(10, 24)
        CType(EmptySpaceItem37, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(EmptySpaceItem37, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        EmptySpaceItem38.AllowHotTrack = False
        CType(EmptySpaceItem38, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(254, 41)
        EmptySpaceItem38.MaxSize = New System.Drawing.Size(10, 0)
        EmptySpaceItem38.MinSize = New System.Drawing.Size(10, 10)
        CType(EmptySpaceItem38, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem38"
        CType(EmptySpaceItem38, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(10, 120)
        CType(EmptySpaceItem38, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(EmptySpaceItem38, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(BLayoutControlItemKluc, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BImageComboBoxEditKluc
        CType(BLayoutControlItemKluc, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(264, 41)
        CType(BLayoutControlItemKluc, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItemKluc"
        CType(BLayoutControlItemKluc, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(246, 24)
        resources.ApplyResources(BLayoutControlItemKluc, "BLayoutControlItemKluc")
        CType(BLayoutControlItemKluc, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(137, 13)
        CType(BLayoutControlItemKumulovat, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCheckEditKumulovat
        CType(BLayoutControlItemKumulovat, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 89)
        CType(BLayoutControlItemKumulovat, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItemKumulovat"
        CType(BLayoutControlItemKumulovat, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(254, 24)
        CType(BLayoutControlItemKumulovat, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(BLayoutControlItemKumulovat, DevExpress.XtraLayout.LayoutControlItem).TextVisible = False
        CType(BLayoutControlItemKumulovatDalsieMJ, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCheckEditKumulovatDalsieMJ
        CType(BLayoutControlItemKumulovatDalsieMJ, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(264, 89)
        CType(BLayoutControlItemKumulovatDalsieMJ, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItemKumulovatDalsieMJ"
        CType(BLayoutControlItemKumulovatDalsieMJ, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(246, 24)
        CType(BLayoutControlItemKumulovatDalsieMJ, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(BLayoutControlItemKumulovatDalsieMJ, DevExpress.XtraLayout.LayoutControlItem).TextVisible = False
        CType(BLayoutControlItemExportCiselniky, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCheckedComboBoxEditExportCiselniky
        CType(BLayoutControlItemExportCiselniky, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(265, 241)
        CType(BLayoutControlItemExportCiselniky, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItemExportCiselniky"
        CType(BLayoutControlItemExportCiselniky, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(245, 24)
        resources.ApplyResources(BLayoutControlItemExportCiselniky, "BLayoutControlItemExportCiselniky")
        CType(BLayoutControlItemExportCiselniky, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        CType(BLayoutControlItemExportCiselniky, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(60, 13)
        CType(BLayoutControlItemExportCiselniky, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        CType(SimpleLabelItemRestart, DevExpress.XtraLayout.EmptySpaceItem).AllowHotTrack = False
        CType(SimpleLabelItemRestart, DevExpress.XtraLayout.BaseLayoutItem).AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemRestart.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        CType(SimpleLabelItemRestart, DevExpress.XtraLayout.BaseLayoutItem).AppearanceItemCaption.Options.UseFont = True
        CType(SimpleLabelItemRestart, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 1090)
        CType(SimpleLabelItemRestart, DevExpress.XtraLayout.BaseLayoutItem).Name = "SimpleLabelItemRestart"
        CType(SimpleLabelItemRestart, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(510, 17)
        resources.ApplyResources(SimpleLabelItemRestart, "SimpleLabelItemRestart")
        CType(SimpleLabelItemRestart, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(137, 13)
        CType(BLayoutControlItemKontrolaViacZariadeni, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCheckEditKontrolaViacZariadeni
        CType(BLayoutControlItemKontrolaViacZariadeni, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 113)
        CType(BLayoutControlItemKontrolaViacZariadeni, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItemKontrolaViacZariadeni"
        CType(BLayoutControlItemKontrolaViacZariadeni, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(254, 24)
        CType(BLayoutControlItemKontrolaViacZariadeni, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(BLayoutControlItemKontrolaViacZariadeni, DevExpress.XtraLayout.LayoutControlItem).TextVisible = False
        EmptySpaceItem39.AllowHotTrack = False
        CType(EmptySpaceItem39, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(264, 137)
        CType(EmptySpaceItem39, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem39"
        CType(EmptySpaceItem39, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(246, 24)
        CType(EmptySpaceItem39, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(SimpleLabelItemFunkcie, DevExpress.XtraLayout.EmptySpaceItem).AllowHotTrack = False
        CType(SimpleLabelItemFunkcie, DevExpress.XtraLayout.BaseLayoutItem).AppearanceItemCaption.Font = CType(resources.GetObject("SimpleLabelItemFunkcie.AppearanceItemCaption.Font"), System.Drawing.Font)
        CType(SimpleLabelItemFunkcie, DevExpress.XtraLayout.BaseLayoutItem).AppearanceItemCaption.Options.UseFont = True
        CType(SimpleLabelItemFunkcie, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 171)
        CType(SimpleLabelItemFunkcie, DevExpress.XtraLayout.BaseLayoutItem).Name = "SimpleLabelItemFunkcie"
        CType(SimpleLabelItemFunkcie, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(510, 17)
        resources.ApplyResources(SimpleLabelItemFunkcie, "SimpleLabelItemFunkcie")
        CType(SimpleLabelItemFunkcie, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(137, 13)
        EmptySpaceItem40.AllowHotTrack = False
        CType(EmptySpaceItem40, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 214)
        EmptySpaceItem40.MaxSize = New System.Drawing.Size(0, 10)
        EmptySpaceItem40.MinSize = New System.Drawing.Size(10, 10)
        CType(EmptySpaceItem40, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem40"
        CType(EmptySpaceItem40, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(510, 10)
        CType(EmptySpaceItem40, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(EmptySpaceItem40, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(BLayoutControlItemTypyDokladov, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BSimpleButtonTypyDokladov
        CType(BLayoutControlItemTypyDokladov, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 188)
        CType(BLayoutControlItemTypyDokladov, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItemTypyDokladov"
        CType(BLayoutControlItemTypyDokladov, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(255, 26)
        CType(BLayoutControlItemTypyDokladov, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(BLayoutControlItemTypyDokladov, DevExpress.XtraLayout.LayoutControlItem).TextVisible = False
        CType(BLayoutControlItemNastaveniaKopia, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BSimpleButtonNastaveniaKopia
        CType(BLayoutControlItemNastaveniaKopia, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(265, 188)
        CType(BLayoutControlItemNastaveniaKopia, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItemNastaveniaKopia"
        CType(BLayoutControlItemNastaveniaKopia, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(245, 26)
        CType(BLayoutControlItemNastaveniaKopia, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(BLayoutControlItemNastaveniaKopia, DevExpress.XtraLayout.LayoutControlItem).TextVisible = False
        EmptySpaceItem41.AllowHotTrack = False
        CType(EmptySpaceItem41, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(255, 188)
        EmptySpaceItem41.MaxSize = New System.Drawing.Size(10, 0)
        EmptySpaceItem41.MinSize = New System.Drawing.Size(10, 10)
        CType(EmptySpaceItem41, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem41"
        CType(EmptySpaceItem41, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(10, 26)
        CType(EmptySpaceItem41, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(EmptySpaceItem41, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(BLayoutControlItemAutomatikaExport, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCheckEditAutomatikaExport
        CType(BLayoutControlItemAutomatikaExport, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(264, 65)
        CType(BLayoutControlItemAutomatikaExport, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItemAutomatikaExport"
        CType(BLayoutControlItemAutomatikaExport, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(246, 24)
        CType(BLayoutControlItemAutomatikaExport, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(BLayoutControlItemAutomatikaExport, DevExpress.XtraLayout.LayoutControlItem).TextVisible = False
        CType(BLayoutControlItemZoznamyAktualizovatSklad, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCheckEditZoznamyAktualizovatSklad
        CType(BLayoutControlItemZoznamyAktualizovatSklad, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 137)
        CType(BLayoutControlItemZoznamyAktualizovatSklad, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItemZoznamyAktualizovatSklad"
        CType(BLayoutControlItemZoznamyAktualizovatSklad, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(254, 24)
        CType(BLayoutControlItemZoznamyAktualizovatSklad, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(BLayoutControlItemZoznamyAktualizovatSklad, DevExpress.XtraLayout.LayoutControlItem).TextVisible = False
        CType(BLayoutControlItemDokladyExportNeskladove, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCheckEditDokladyExportNeskladove
        CType(BLayoutControlItemDokladyExportNeskladove, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(264, 113)
        CType(BLayoutControlItemDokladyExportNeskladove, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItemDokladyExportNeskladove"
        CType(BLayoutControlItemDokladyExportNeskladove, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(246, 24)
        CType(BLayoutControlItemDokladyExportNeskladove, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(BLayoutControlItemDokladyExportNeskladove, DevExpress.XtraLayout.LayoutControlItem).TextVisible = False
        resources.ApplyResources(LayoutControlItem35, "LayoutControlItem35")
        CType(LayoutControlItem35, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 96)
        CType(LayoutControlItem35, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem35"
        CType(LayoutControlItem35, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(514, 32)
        CType(LayoutControlItem35, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(123, 16)
        resources.ApplyResources(LayoutControlItem1, "LayoutControlItem1")
        CType(LayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 96)
        CType(LayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem35"
        CType(LayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(514, 32)
        CType(LayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(123, 16)
        resources.ApplyResources(LayoutControlItem2, "LayoutControlItem2")
        CType(LayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 96)
        CType(LayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem35"
        CType(LayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(514, 32)
        CType(LayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(123, 16)
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parPeriferiaDorraTix"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditDokladyExportNeskladove.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZoznamyAktualizovatSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAutomatikaExport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKontrolaViacZariadeni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditExportCiselniky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKumulovatDalsieMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditKluc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditSklady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditKartyVP2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditKartyVP1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditObjTypDokladuPFa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPrijemTypDokladuFa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVydajTypDokladuFa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditObjSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditPrevVPP3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditPrevVPP2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditPrevVPP1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditPrevVPH2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditPrevVPH1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPrevTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditInvVPP3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditInvVPP2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditInvVPP1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditInvVPH2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditInvVPH1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditInvTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditObjVPP3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditObjVPP2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditObjVPP1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditObjVPH2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditObjVPH1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditPrijemVPP3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditPrijemVPP2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditPrijemVPP1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditPrijemVPH2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditPrijemVPH1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditVydajVPP3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditVydajVPP2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditVydajVPP1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditVydajVPH2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditVydajVPH1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKumulovat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAutomatika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditObjTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPrijemTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditVydajTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditAdresar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemZakladne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemVydaj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAutomatika, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVydajTypDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVydajVPP3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVydajVPH1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVydajVPP1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemVydajPolia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVydajVPH2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVydajVPP2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPrijem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPrijemTypDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPrijemPolia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPrijemVPH1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPrijemVPH2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPrijemVPP1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPrijemVPP2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPrijemVPP3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemObj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObjTypDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPoliaObj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObjVPH1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObjVPP1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObjVPP3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObjVPH2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObjVPP2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemInv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemInvTypDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemInvVPH1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemInvVPP1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemInvVPP3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPoliaInv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemInvVPH2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemInvVPP2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPrev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPrevTypDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPrevVPH1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPrevVPH2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPrevVPP1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPrevVPP2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPrevVPP3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPoliaPrev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVydajTypDokladuFa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPrijemTypDokladuFa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObjTypDokladuPFa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObjSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKartyVP1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemExportKarty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKartyVP2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSklady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKluc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKumulovat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKumulovatDalsieMJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemExportCiselniky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemRestart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKontrolaViacZariadeni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemFunkcie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypyDokladov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNastaveniaKopia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAutomatikaExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZoznamyAktualizovatSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDokladyExportNeskladove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
