Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTab
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.Melvavel
Imports ObneDor.SelneRix.Win.Melvavel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Melvavel
Partial Public Class EditMelvavelSobas
    Inherits ObneDor.Fw.Win._frmEditDetail


#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditMelvavelSobas))
        CType(Me.LayoutControlGroup18, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup18, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(1008, 252)
        Me.LayoutControlItem46.Control = Me.BSimpleButton13
        resources.ApplyResources(Me.LayoutControlItem46, "LayoutControlItem46")
        Me.LayoutControlItem46.Location = New System.Drawing.Point(420, 0)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(113, 32)
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem46.TextVisible = False
        Me.LayoutControlItem49.Control = Me.BTextEditNevesta
        resources.ApplyResources(Me.LayoutControlItem49, "LayoutControlItem49")
        Me.LayoutControlItem49.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem49.Name = "LayoutControlItem49"
        Me.LayoutControlItem49.Size = New System.Drawing.Size(420, 32)
        Me.LayoutControlItem49.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem49.TextVisible = False
        Me.LayoutControlItem47.Control = Me.BSimpleButton12
        resources.ApplyResources(Me.LayoutControlItem47, "LayoutControlItem47")
        Me.LayoutControlItem47.Location = New System.Drawing.Point(533, 0)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Size = New System.Drawing.Size(197, 32)
        Me.LayoutControlItem47.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem47.TextVisible = False
        Me.LayoutControlItem48.Control = Me.BSimpleButton11
        resources.ApplyResources(Me.LayoutControlItem48, "LayoutControlItem48")
        Me.LayoutControlItem48.Location = New System.Drawing.Point(730, 0)
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.LayoutControlItem48.Size = New System.Drawing.Size(220, 32)
        Me.LayoutControlItem48.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem48.TextVisible = False
        Me.EmptySpaceItem13.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem13, "EmptySpaceItem13")
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(950, 0)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(58, 32)
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        resources.ApplyResources(Me.TabbedControlGroup8, "TabbedControlGroup8")
        Me.TabbedControlGroup8.Location = New System.Drawing.Point(0, 32)
        Me.TabbedControlGroup8.Name = "TabbedControlGroup8"
        CType(Me.TabbedControlGroup8, DevExpress.XtraLayout.TabbedGroup).SelectedTabPage = Me.LayoutControlGroup25
        CType(Me.TabbedControlGroup8, DevExpress.XtraLayout.TabbedGroup).SelectedTabPageIndex = 0
        Me.TabbedControlGroup8.Size = New System.Drawing.Size(1008, 220)
        Me.TabbedControlGroup8.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup25, Me.LayoutControlGroup26, Me.LayoutControlGroup27})
        resources.ApplyResources(Me.LayoutControlGroup25, "LayoutControlGroup25")
        Me.LayoutControlGroup25.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem44})
        Me.LayoutControlGroup25.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup25.Name = "LayoutControlGroup25"
        CType(Me.LayoutControlGroup25, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup25, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem44.Control = Me.UPnaleInfoNevesta
        resources.ApplyResources(Me.LayoutControlItem44, "LayoutControlItem44")
        Me.LayoutControlItem44.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem44.TextVisible = False
        resources.ApplyResources(Me.LayoutControlGroup26, "LayoutControlGroup26")
        Me.LayoutControlGroup26.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem50})
        Me.LayoutControlGroup26.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup26.Name = "LayoutControlGroup26"
        CType(Me.LayoutControlGroup26, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup26, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem50.Control = Me.UPnaleInfoAdresaTrvalaNevesta
        resources.ApplyResources(Me.LayoutControlItem50, "LayoutControlItem50")
        Me.LayoutControlItem50.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem50.Name = "LayoutControlItem50"
        Me.LayoutControlItem50.Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem50.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem50.TextVisible = False
        resources.ApplyResources(Me.LayoutControlGroup27, "LayoutControlGroup27")
        Me.LayoutControlGroup27.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem51})
        Me.LayoutControlGroup27.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup27.Name = "LayoutControlGroup27"
        CType(Me.LayoutControlGroup27, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup27, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem51.Control = Me.UPnaleInfoAdresaPrechodNevesta
        resources.ApplyResources(Me.LayoutControlItem51, "LayoutControlItem51")
        Me.LayoutControlItem51.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem51.Name = "LayoutControlItem51"
        Me.LayoutControlItem51.Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem51.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem51.TextVisible = False
        resources.ApplyResources(Me.LayoutControlGroup12, "LayoutControlGroup12")
        Me.LayoutControlGroup12.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup5, Me.EmptySpaceItem7, Me.LayoutControlItem31, Me.LayoutControlItem35, Me.LayoutControlItem36})
        Me.LayoutControlGroup12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup12.Name = "LayoutControlGroup12"
        CType(Me.LayoutControlGroup12, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup12, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(1008, 252)
        resources.ApplyResources(Me.TabbedControlGroup5, "TabbedControlGroup5")
        Me.TabbedControlGroup5.Location = New System.Drawing.Point(0, 32)
        Me.TabbedControlGroup5.Name = "TabbedControlGroup5"
        CType(Me.TabbedControlGroup5, DevExpress.XtraLayout.TabbedGroup).SelectedTabPage = Me.LayoutControlGroup13
        CType(Me.TabbedControlGroup5, DevExpress.XtraLayout.TabbedGroup).SelectedTabPageIndex = 0
        Me.TabbedControlGroup5.Size = New System.Drawing.Size(1008, 220)
        Me.TabbedControlGroup5.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup13, Me.LayoutControlGroup14})
        Me.TabbedControlGroup5.TextLocation = DevExpress.Utils.Locations.Default
        resources.ApplyResources(Me.LayoutControlGroup13, "LayoutControlGroup13")
        Me.LayoutControlGroup13.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem20})
        Me.LayoutControlGroup13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup13.Name = "LayoutControlGroup13"
        CType(Me.LayoutControlGroup13, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup13, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem20.Control = Me.UPnaleInfoOtecZenich
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        resources.ApplyResources(Me.LayoutControlGroup14, "LayoutControlGroup14")
        Me.LayoutControlGroup14.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem21})
        Me.LayoutControlGroup14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup14.Name = "LayoutControlGroup14"
        CType(Me.LayoutControlGroup14, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup14, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem21.Control = Me.UPnaleInfoAdresaOtecTrvalaZenich
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        Me.EmptySpaceItem7.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem7, "EmptySpaceItem7")
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(756, 0)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(252, 32)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.Control = Me.BTextEditOtecZenicha
        resources.ApplyResources(Me.LayoutControlItem31, "LayoutControlItem31")
        Me.LayoutControlItem31.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(455, 32)
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextVisible = False
        Me.LayoutControlItem35.Control = Me.BSimpleButton4
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(455, 0)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(104, 32)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextVisible = False
        Me.LayoutControlItem36.Control = Me.BSimpleButton3
        resources.ApplyResources(Me.LayoutControlItem36, "LayoutControlItem36")
        Me.LayoutControlItem36.Location = New System.Drawing.Point(559, 0)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(197, 32)
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem36.TextVisible = False
        resources.ApplyResources(Me.LayoutControlGroup11, "LayoutControlGroup11")
        Me.LayoutControlGroup11.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup6, Me.EmptySpaceItem8, Me.LayoutControlItem19, Me.LayoutControlItem37, Me.LayoutControlItem38})
        Me.LayoutControlGroup11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup11.Name = "LayoutControlGroup11"
        CType(Me.LayoutControlGroup11, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup11, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(1008, 252)
        resources.ApplyResources(Me.TabbedControlGroup6, "TabbedControlGroup6")
        Me.TabbedControlGroup6.Location = New System.Drawing.Point(0, 32)
        Me.TabbedControlGroup6.Name = "TabbedControlGroup6"
        CType(Me.TabbedControlGroup6, DevExpress.XtraLayout.TabbedGroup).SelectedTabPage = Me.LayoutControlGroup16
        CType(Me.TabbedControlGroup6, DevExpress.XtraLayout.TabbedGroup).SelectedTabPageIndex = 0
        Me.TabbedControlGroup6.Size = New System.Drawing.Size(1008, 220)
        Me.TabbedControlGroup6.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup16, Me.LayoutControlGroup17})
        Me.TabbedControlGroup6.TextLocation = DevExpress.Utils.Locations.Default
        resources.ApplyResources(Me.LayoutControlGroup16, "LayoutControlGroup16")
        Me.LayoutControlGroup16.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem23})
        Me.LayoutControlGroup16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup16.Name = "LayoutControlGroup16"
        CType(Me.LayoutControlGroup16, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup16, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem23.Control = Me.UPnaleInfoMatkaZenich
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        resources.ApplyResources(Me.LayoutControlGroup17, "LayoutControlGroup17")
        Me.LayoutControlGroup17.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem24})
        Me.LayoutControlGroup17.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup17.Name = "LayoutControlGroup17"
        CType(Me.LayoutControlGroup17, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup17, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem24.Control = Me.UPnaleInfoAdresaMatkaTrvalaZenich
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        Me.EmptySpaceItem8.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem8, "EmptySpaceItem8")
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(811, 0)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(197, 32)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.Control = Me.BTextEditMatkaZenicha
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(501, 32)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        Me.LayoutControlItem37.Control = Me.BSimpleButton6
        resources.ApplyResources(Me.LayoutControlItem37, "LayoutControlItem37")
        Me.LayoutControlItem37.Location = New System.Drawing.Point(501, 0)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(113, 32)
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem37.TextVisible = False
        Me.LayoutControlItem38.Control = Me.BSimpleButton5
        resources.ApplyResources(Me.LayoutControlItem38, "LayoutControlItem38")
        Me.LayoutControlItem38.Location = New System.Drawing.Point(614, 0)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(197, 32)
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem38.TextVisible = False
        resources.ApplyResources(Me.LayoutControlGroup21, "LayoutControlGroup21")
        Me.LayoutControlGroup21.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup9, Me.LayoutControlItem53, Me.LayoutControlItem58, Me.LayoutControlItem61, Me.EmptySpaceItem4})
        Me.LayoutControlGroup21.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup21.Name = "LayoutControlGroup21"
        CType(Me.LayoutControlGroup21, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup21, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(1008, 252)
        resources.ApplyResources(Me.TabbedControlGroup9, "TabbedControlGroup9")
        Me.TabbedControlGroup9.Location = New System.Drawing.Point(0, 32)
        Me.TabbedControlGroup9.Name = "TabbedControlGroup9"
        CType(Me.TabbedControlGroup9, DevExpress.XtraLayout.TabbedGroup).SelectedTabPage = Me.LayoutControlGroup28
        CType(Me.TabbedControlGroup9, DevExpress.XtraLayout.TabbedGroup).SelectedTabPageIndex = 0
        Me.TabbedControlGroup9.Size = New System.Drawing.Size(1008, 220)
        Me.TabbedControlGroup9.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup28, Me.LayoutControlGroup29})
        Me.TabbedControlGroup9.TextLocation = DevExpress.Utils.Locations.Default
        resources.ApplyResources(Me.LayoutControlGroup28, "LayoutControlGroup28")
        Me.LayoutControlGroup28.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem52})
        Me.LayoutControlGroup28.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup28.Name = "LayoutControlGroup28"
        CType(Me.LayoutControlGroup28, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup28, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem52.Control = Me.UPnaleInfoOtecNevesta
        resources.ApplyResources(Me.LayoutControlItem52, "LayoutControlItem52")
        Me.LayoutControlItem52.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem52.Name = "LayoutControlItem52"
        Me.LayoutControlItem52.Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem52.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem52.TextVisible = False
        resources.ApplyResources(Me.LayoutControlGroup29, "LayoutControlGroup29")
        Me.LayoutControlGroup29.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem54})
        Me.LayoutControlGroup29.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup29.Name = "LayoutControlGroup29"
        CType(Me.LayoutControlGroup29, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup29, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem54.Control = Me.UPnaleInfoAdresaOtecTrvalaNevesta
        resources.ApplyResources(Me.LayoutControlItem54, "LayoutControlItem54")
        Me.LayoutControlItem54.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem54.Name = "LayoutControlItem54"
        Me.LayoutControlItem54.Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem54.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem54.TextVisible = False
        Me.LayoutControlItem53.Control = Me.BTextEditOtecNevesty
        resources.ApplyResources(Me.LayoutControlItem53, "LayoutControlItem53")
        Me.LayoutControlItem53.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem53.Name = "LayoutControlItem53"
        Me.LayoutControlItem53.Size = New System.Drawing.Size(490, 32)
        Me.LayoutControlItem53.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem53.TextVisible = False
        Me.LayoutControlItem58.Control = Me.BSimpleButton14
        resources.ApplyResources(Me.LayoutControlItem58, "LayoutControlItem58")
        Me.LayoutControlItem58.Location = New System.Drawing.Point(490, 0)
        Me.LayoutControlItem58.Name = "LayoutControlItem58"
        Me.LayoutControlItem58.Size = New System.Drawing.Size(113, 32)
        Me.LayoutControlItem58.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem58.TextVisible = False
        Me.LayoutControlItem61.Control = Me.BSimpleButton17
        resources.ApplyResources(Me.LayoutControlItem61, "LayoutControlItem61")
        Me.LayoutControlItem61.Location = New System.Drawing.Point(603, 0)
        Me.LayoutControlItem61.Name = "LayoutControlItem61"
        Me.LayoutControlItem61.Size = New System.Drawing.Size(197, 32)
        Me.LayoutControlItem61.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem61.TextVisible = False
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(800, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(208, 32)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        resources.ApplyResources(Me.LayoutControlGroup24, "LayoutControlGroup24")
        Me.LayoutControlGroup24.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup10, Me.LayoutControlItem57, Me.LayoutControlItem59, Me.LayoutControlItem60, Me.EmptySpaceItem2})
        Me.LayoutControlGroup24.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup24.Name = "LayoutControlGroup24"
        CType(Me.LayoutControlGroup24, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup24, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(1008, 252)
        resources.ApplyResources(Me.TabbedControlGroup10, "TabbedControlGroup10")
        Me.TabbedControlGroup10.Location = New System.Drawing.Point(0, 32)
        Me.TabbedControlGroup10.Name = "TabbedControlGroup10"
        CType(Me.TabbedControlGroup10, DevExpress.XtraLayout.TabbedGroup).SelectedTabPage = Me.LayoutControlGroup31
        CType(Me.TabbedControlGroup10, DevExpress.XtraLayout.TabbedGroup).SelectedTabPageIndex = 0
        Me.TabbedControlGroup10.Size = New System.Drawing.Size(1008, 220)
        Me.TabbedControlGroup10.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup31, Me.LayoutControlGroup33})
        Me.TabbedControlGroup10.TextLocation = DevExpress.Utils.Locations.Default
        resources.ApplyResources(Me.LayoutControlGroup31, "LayoutControlGroup31")
        Me.LayoutControlGroup31.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem55})
        Me.LayoutControlGroup31.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup31.Name = "LayoutControlGroup31"
        CType(Me.LayoutControlGroup31, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup31, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem55.Control = Me.UPnaleInfoMatkaNevesty
        resources.ApplyResources(Me.LayoutControlItem55, "LayoutControlItem55")
        Me.LayoutControlItem55.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem55.Name = "LayoutControlItem55"
        Me.LayoutControlItem55.Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem55.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem55.TextVisible = False
        resources.ApplyResources(Me.LayoutControlGroup33, "LayoutControlGroup33")
        Me.LayoutControlGroup33.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem56})
        Me.LayoutControlGroup33.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup33.Name = "LayoutControlGroup33"
        CType(Me.LayoutControlGroup33, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup33, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem56.Control = Me.UPnaleInfoAdresaMatkaTrvalaNevesty
        resources.ApplyResources(Me.LayoutControlItem56, "LayoutControlItem56")
        Me.LayoutControlItem56.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem56.Name = "LayoutControlItem56"
        Me.LayoutControlItem56.Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem56.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem56.TextVisible = False
        Me.LayoutControlItem57.Control = Me.BTextEditMatkaNevesty
        resources.ApplyResources(Me.LayoutControlItem57, "LayoutControlItem57")
        Me.LayoutControlItem57.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem57.Name = "LayoutControlItem57"
        Me.LayoutControlItem57.Size = New System.Drawing.Size(490, 32)
        Me.LayoutControlItem57.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem57.TextVisible = False
        Me.LayoutControlItem59.Control = Me.BSimpleButton15
        resources.ApplyResources(Me.LayoutControlItem59, "LayoutControlItem59")
        Me.LayoutControlItem59.Location = New System.Drawing.Point(490, 0)
        Me.LayoutControlItem59.Name = "LayoutControlItem59"
        Me.LayoutControlItem59.Size = New System.Drawing.Size(113, 32)
        Me.LayoutControlItem59.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem59.TextVisible = False
        Me.LayoutControlItem60.Control = Me.BSimpleButton16
        resources.ApplyResources(Me.LayoutControlItem60, "LayoutControlItem60")
        Me.LayoutControlItem60.Location = New System.Drawing.Point(603, 0)
        Me.LayoutControlItem60.Name = "LayoutControlItem60"
        Me.LayoutControlItem60.Size = New System.Drawing.Size(197, 32)
        Me.LayoutControlItem60.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem60.TextVisible = False
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(800, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(208, 32)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.TabbedControlGroup4, Me.EmptySpaceItem9, Me.LayoutControlItem39, Me.LayoutControlItem40})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        CType(Me.LayoutControlGroup4, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup4, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(1008, 252)
        Me.LayoutControlItem2.Control = Me.BSearchLookUpEditXnoSvedok1
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(507, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        resources.ApplyResources(Me.TabbedControlGroup4, "TabbedControlGroup4")
        Me.TabbedControlGroup4.Location = New System.Drawing.Point(0, 32)
        Me.TabbedControlGroup4.Name = "TabbedControlGroup4"
        CType(Me.TabbedControlGroup4, DevExpress.XtraLayout.TabbedGroup).SelectedTabPage = Me.LayoutControlGroup6
        CType(Me.TabbedControlGroup4, DevExpress.XtraLayout.TabbedGroup).SelectedTabPageIndex = 0
        Me.TabbedControlGroup4.Size = New System.Drawing.Size(1008, 220)
        Me.TabbedControlGroup4.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup6, Me.LayoutControlGroup20})
        Me.TabbedControlGroup4.TextLocation = DevExpress.Utils.Locations.Default
        resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem26})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        CType(Me.LayoutControlGroup6, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup6, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem26.Control = Me.UPnaleInfoSvedok1
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextVisible = False
        resources.ApplyResources(Me.LayoutControlGroup20, "LayoutControlGroup20")
        Me.LayoutControlGroup20.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem28})
        Me.LayoutControlGroup20.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup20.Name = "LayoutControlGroup20"
        CType(Me.LayoutControlGroup20, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup20, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem28.Control = Me.UPnaleInfoAdresaSvedok1Trvala
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextVisible = False
        Me.EmptySpaceItem9.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem9, "EmptySpaceItem9")
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(817, 0)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(191, 32)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem39.Control = Me.BSimpleButton8
        resources.ApplyResources(Me.LayoutControlItem39, "LayoutControlItem39")
        Me.LayoutControlItem39.Location = New System.Drawing.Point(507, 0)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(113, 32)
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem39.TextVisible = False
        Me.LayoutControlItem40.Control = Me.BSimpleButton7
        resources.ApplyResources(Me.LayoutControlItem40, "LayoutControlItem40")
        Me.LayoutControlItem40.Location = New System.Drawing.Point(620, 0)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(197, 32)
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem40.TextVisible = False
        resources.ApplyResources(Me.LayoutControlGroup19, "LayoutControlGroup19")
        Me.LayoutControlGroup19.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.TabbedControlGroup7, Me.EmptySpaceItem10, Me.LayoutControlItem41, Me.LayoutControlItem42})
        Me.LayoutControlGroup19.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup19.Name = "LayoutControlGroup19"
        CType(Me.LayoutControlGroup19, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup19, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(1008, 252)
        Me.LayoutControlItem5.Control = Me.BSearchLookUpEditXnoSvedok2
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(486, 32)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        resources.ApplyResources(Me.TabbedControlGroup7, "TabbedControlGroup7")
        Me.TabbedControlGroup7.Location = New System.Drawing.Point(0, 32)
        Me.TabbedControlGroup7.Name = "TabbedControlGroup7"
        CType(Me.TabbedControlGroup7, DevExpress.XtraLayout.TabbedGroup).SelectedTabPage = Me.LayoutControlGroup22
        CType(Me.TabbedControlGroup7, DevExpress.XtraLayout.TabbedGroup).SelectedTabPageIndex = 0
        Me.TabbedControlGroup7.Size = New System.Drawing.Size(1008, 220)
        Me.TabbedControlGroup7.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup22, Me.LayoutControlGroup23})
        Me.TabbedControlGroup7.TextLocation = DevExpress.Utils.Locations.Default
        resources.ApplyResources(Me.LayoutControlGroup22, "LayoutControlGroup22")
        Me.LayoutControlGroup22.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem29})
        Me.LayoutControlGroup22.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup22.Name = "LayoutControlGroup22"
        CType(Me.LayoutControlGroup22, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup22, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem29.Control = Me.UPnaleInfoSvedok2
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextVisible = False
        resources.ApplyResources(Me.LayoutControlGroup23, "LayoutControlGroup23")
        Me.LayoutControlGroup23.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem30})
        Me.LayoutControlGroup23.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup23.Name = "LayoutControlGroup23"
        CType(Me.LayoutControlGroup23, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup23, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem30.Control = Me.UPnaleInfoAdresaSvedok2Trvala
        resources.ApplyResources(Me.LayoutControlItem30, "LayoutControlItem30")
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextVisible = False
        Me.EmptySpaceItem10.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem10, "EmptySpaceItem10")
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(796, 0)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(212, 32)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem41.Control = Me.BSimpleButton10
        resources.ApplyResources(Me.LayoutControlItem41, "LayoutControlItem41")
        Me.LayoutControlItem41.Location = New System.Drawing.Point(486, 0)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Size = New System.Drawing.Size(113, 32)
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem41.TextVisible = False
        Me.LayoutControlItem42.Control = Me.BSimpleButton9
        resources.ApplyResources(Me.LayoutControlItem42, "LayoutControlItem42")
        Me.LayoutControlItem42.Location = New System.Drawing.Point(599, 0)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(197, 32)
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem42.TextVisible = False
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 443)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(1016, 5)
        Me.LayoutControlItem86.Control = Me.UPanelInfoPlan1
        resources.ApplyResources(Me.LayoutControlItem86, "LayoutControlItem86")
        Me.LayoutControlItem86.Location = New System.Drawing.Point(0, 78)
        Me.LayoutControlItem86.MaxSize = New System.Drawing.Size(0, 43)
        Me.LayoutControlItem86.MinSize = New System.Drawing.Size(110, 43)
        Me.LayoutControlItem86.Name = "LayoutControlItem86"
        Me.LayoutControlItem86.Size = New System.Drawing.Size(1016, 43)
        Me.LayoutControlItem86.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem86.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem86.TextVisible = False
        Me.LayoutControlItem89.Control = Me.UPanelInfoArchiv1
        resources.ApplyResources(Me.LayoutControlItem89, "LayoutControlItem89")
        Me.LayoutControlItem89.Location = New System.Drawing.Point(0, 121)
        Me.LayoutControlItem89.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem89.MinSize = New System.Drawing.Size(110, 40)
        Me.LayoutControlItem89.Name = "LayoutControlItem89"
        Me.LayoutControlItem89.Size = New System.Drawing.Size(1016, 40)
        Me.LayoutControlItem89.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem89.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem89.TextVisible = False
        Me.LayoutControlItem77.Control = Me.BDateEditDatumStatnehoSobasa
        resources.ApplyResources(Me.LayoutControlItem77, "LayoutControlItem77")
        Me.LayoutControlItem77.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem77.Name = "LayoutControlItem75"
        Me.LayoutControlItem77.Size = New System.Drawing.Size(285, 30)
        Me.LayoutControlItem77.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem77.TextSize = New System.Drawing.Size(114, 13)
        Me.LayoutControlItem77.TextToControlDistance = 5
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(0, 242)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(816, 10)
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl2)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditMelvavelSobas"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl2, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub

#End Region


End Class
End Namespace
