Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraReports.UI
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting

Namespace EcoSun.Win.Pam
Partial Public Class EditPracovnyPomer2
    Inherits _frmEditDetail

    <DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPracovnyPomer2))
        resources.ApplyResources(Me.LayoutControlItem43, "LayoutControlItem43")
        Me.LayoutControlItem43.Location = New System.Drawing.Point(363, 210)
        Me.LayoutControlItem43.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem43.MinSize = New System.Drawing.Size(141, 23)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font22"), System.Drawing.Font)
        Me.LayoutControlItem43.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem43.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem43.Size = New System.Drawing.Size(248, 23)
        Me.LayoutControlItem43.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem43.TextVisible = False
        Me.LayoutControlItem19.Control = Me.BCheckEditKontoPracovnehoCasu
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(611, 210)
        Me.LayoutControlItem19.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem19.MinSize = New System.Drawing.Size(190, 23)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font23"), System.Drawing.Font)
        Me.LayoutControlItem19.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem19.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem19.Size = New System.Drawing.Size(243, 23)
        Me.LayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem19.TextVisible = False
        Me.bLciNczdOd.Control = Me.BComboBoxEditNczdOd
        Me.bLciNczdOd.Location = New System.Drawing.Point(363, 256)
        Me.bLciNczdOd.Name = "bLciNczdOd"
        Me.bLciNczdOd.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.bLciNczdOd.Size = New System.Drawing.Size(157, 34)
        resources.ApplyResources(Me.bLciNczdOd, "bLciNczdOd")
        Me.bLciNczdOd.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.bLciNczdOd.TextSize = New System.Drawing.Size(45, 13)
        Me.bLciNczdOd.TextToControlDistance = 5
        Me.bLciNczdDo.Control = Me.BComboBoxEditNczdDo
        Me.bLciNczdDo.Location = New System.Drawing.Point(520, 256)
        Me.bLciNczdDo.Name = "bLciNczdDo"
        Me.bLciNczdDo.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.bLciNczdDo.Size = New System.Drawing.Size(165, 34)
        resources.ApplyResources(Me.bLciNczdDo, "bLciNczdDo")
        Me.bLciNczdDo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.bLciNczdDo.TextSize = New System.Drawing.Size(45, 13)
        Me.bLciNczdDo.TextToControlDistance = 5
        Me.EmptySpaceItem42.Location = New System.Drawing.Point(685, 256)
        Me.EmptySpaceItem42.Name = "EmptySpaceItem42"
        Me.EmptySpaceItem42.Size = New System.Drawing.Size(169, 34)
        Me.EmptySpaceItem43.Location = New System.Drawing.Point(695, 140)
        Me.EmptySpaceItem43.Name = "EmptySpaceItem43"
        Me.EmptySpaceItem43.Size = New System.Drawing.Size(159, 23)
        Me.EmptySpaceItem44.Location = New System.Drawing.Point(168, 168)
        Me.EmptySpaceItem44.Name = "EmptySpaceItem44"
        Me.EmptySpaceItem44.Size = New System.Drawing.Size(185, 24)
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.LayoutControlItem30, Me.LayoutControlItem26, Me.LayoutControlItem27, Me.LayoutControlItem28, Me.LayoutControlItem22, Me.LayoutControlItem29, Me.LayoutControlItem23, Me.EmptySpaceItem21, Me.EmptySpaceItem22, Me.LayoutControlItem39, Me.LayoutControlItem40, Me.LayoutControlItem41, Me.EmptySpaceItem8, Me.EmptySpaceItem9, Me.LayoutControlItem64, Me.EmptySpaceItem12, Me.LayoutControlItem65, Me.BLayoutControlItem4, Me.BLayoutControlItem10, Me.EmptySpaceItem30, Me.BLayoutControlItem14, Me.BLayoutControlItem12, Me.EmptySpaceItem16, Me.EmptySpaceItem24, Me.EmptySpaceItem34, Me.EmptySpaceItem26, Me.BLayoutControlItem32, Me.EmptySpaceItem41, Me.BLayoutControlItem36, Me.EmptySpaceItem46, Me.BLayoutControlItem38, Me.BLayoutControlItem37})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.OptionsPrint.AppearanceGroupCaption.Font = CType(resources.GetObject("LayoutControlGroup5.OptionsPrint.AppearanceGroupCaption.Font"), System.Drawing.Font)
        Me.LayoutControlGroup5.OptionsPrint.AppearanceGroupCaption.Options.UseFont = True
        Me.LayoutControlGroup5.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("LayoutControlGroup5.OptionsPrint.AppearanceItem.Font"), System.Drawing.Font)
        Me.LayoutControlGroup5.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(854, 290)
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(320, 256)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font24"), System.Drawing.Font)
        Me.EmptySpaceItem1.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(534, 10)
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font25"), System.Drawing.Font)
        Me.EmptySpaceItem2.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(135, 168)
        Me.LayoutControlItem24.Control = Me.BCheckEditNemocenske
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(135, 48)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font26"), System.Drawing.Font)
        Me.LayoutControlItem24.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem24.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem24.Size = New System.Drawing.Size(175, 24)
        Me.LayoutControlItem24.TextVisible = False
        Me.LayoutControlItem25.Control = Me.BCheckEditPoistenieVNezamestnanosti
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(135, 72)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font27"), System.Drawing.Font)
        Me.LayoutControlItem25.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem25.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem25.Size = New System.Drawing.Size(175, 24)
        Me.LayoutControlItem25.TextVisible = False
        Me.LayoutControlItem30.Control = Me.BCheckEditInvalidne
        resources.ApplyResources(Me.LayoutControlItem30, "LayoutControlItem30")
        Me.LayoutControlItem30.Location = New System.Drawing.Point(135, 120)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font28"), System.Drawing.Font)
        Me.LayoutControlItem30.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem30.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem30.Size = New System.Drawing.Size(175, 24)
        Me.LayoutControlItem30.TextVisible = False
        Me.LayoutControlItem26.Control = Me.BCheckEditUrazove
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(135, 144)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font29"), System.Drawing.Font)
        Me.LayoutControlItem26.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem26.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem26.Size = New System.Drawing.Size(175, 24)
        Me.LayoutControlItem26.TextVisible = False
        Me.LayoutControlItem27.Control = Me.BCheckEditGarancne
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.Location = New System.Drawing.Point(135, 168)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font30"), System.Drawing.Font)
        Me.LayoutControlItem27.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem27.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem27.Size = New System.Drawing.Size(175, 24)
        Me.LayoutControlItem27.TextVisible = False
        Me.LayoutControlItem28.Control = Me.BCheckEditRezervnyFond
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.Location = New System.Drawing.Point(135, 192)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font31"), System.Drawing.Font)
        Me.LayoutControlItem28.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem28.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem28.Size = New System.Drawing.Size(175, 24)
        Me.LayoutControlItem28.TextVisible = False
        Me.LayoutControlItem22.Control = Me.BCheckEditZdravotne
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font32"), System.Drawing.Font)
        Me.LayoutControlItem22.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem22.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem22.Size = New System.Drawing.Size(135, 24)
        Me.LayoutControlItem22.TextVisible = False
        Me.LayoutControlItem29.Control = Me.BCheckEditFondPevne
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.Location = New System.Drawing.Point(135, 226)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font33"), System.Drawing.Font)
        Me.LayoutControlItem29.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem29.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem29.Size = New System.Drawing.Size(175, 64)
        Me.LayoutControlItem29.TextVisible = False
        Me.LayoutControlItem23.Control = Me.BCheckEditStarobne
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(135, 24)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font34"), System.Drawing.Font)
        Me.LayoutControlItem23.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem23.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem23.Size = New System.Drawing.Size(175, 24)
        Me.LayoutControlItem23.TextVisible = False
        Me.EmptySpaceItem21.Location = New System.Drawing.Point(0, 226)
        Me.EmptySpaceItem21.Name = "EmptySpaceItem21"
        Me.EmptySpaceItem21.Size = New System.Drawing.Size(135, 64)
        Me.EmptySpaceItem22.Location = New System.Drawing.Point(0, 216)
        Me.EmptySpaceItem22.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem22.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem22.Name = "EmptySpaceItem22"
        Me.EmptySpaceItem22.Size = New System.Drawing.Size(310, 10)
        Me.EmptySpaceItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem39.Control = Me.BLookUpEditXpcPamSOLLATRA
        resources.ApplyResources(Me.LayoutControlItem39, "LayoutControlItem39")
        Me.LayoutControlItem39.Location = New System.Drawing.Point(320, 24)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font35"), System.Drawing.Font)
        Me.LayoutControlItem39.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem39.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem39.Size = New System.Drawing.Size(534, 24)
        Me.LayoutControlItem39.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem39.TextToControlDistance = 5
        Me.LayoutControlItem40.Control = Me.BTextEditPamSOLLATRAZmluva
        resources.ApplyResources(Me.LayoutControlItem40, "LayoutControlItem40")
        Me.LayoutControlItem40.Location = New System.Drawing.Point(320, 48)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font36"), System.Drawing.Font)
        Me.LayoutControlItem40.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem40.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem40.Size = New System.Drawing.Size(215, 24)
        Me.LayoutControlItem40.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem40.TextToControlDistance = 5
        Me.LayoutControlItem41.Control = Me.BTextEditPamSOLLATRAPrispevok
        resources.ApplyResources(Me.LayoutControlItem41, "LayoutControlItem41")
        Me.LayoutControlItem41.Location = New System.Drawing.Point(320, 72)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font37"), System.Drawing.Font)
        Me.LayoutControlItem41.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem41.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem41.Size = New System.Drawing.Size(215, 24)
        Me.LayoutControlItem41.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem41.TextToControlDistance = 5
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(535, 72)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(319, 24)
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(535, 48)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(319, 24)
        Me.LayoutControlItem64.Control = Me.BLabel1
        Me.LayoutControlItem64.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem64.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem64.MinSize = New System.Drawing.Size(30, 24)
        Me.LayoutControlItem64.Name = "LayoutControlItem64"
        Me.LayoutControlItem64.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem64.Size = New System.Drawing.Size(310, 24)
        Me.LayoutControlItem64.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem64.TextVisible = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(310, 0)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(10, 290)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem65.Control = Me.BLabel2
        Me.LayoutControlItem65.Location = New System.Drawing.Point(320, 0)
        Me.LayoutControlItem65.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem65.MinSize = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem65.Name = "LayoutControlItem65"
        Me.LayoutControlItem65.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 5, 2, 2)
        Me.LayoutControlItem65.Size = New System.Drawing.Size(534, 24)
        Me.LayoutControlItem65.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem65.TextVisible = False
        Me.BLayoutControlItem4.Control = Me.BCheckEditZahranicnaLegislativa
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(320, 266)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(392, 24)
        Me.BLayoutControlItem4.TextVisible = False
        Me.BLayoutControlItem10.Control = Me.BCheckEditObecPolicajt
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(320, 120)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(291, 24)
        Me.BLayoutControlItem10.TextVisible = False
        Me.EmptySpaceItem30.Location = New System.Drawing.Point(320, 96)
        Me.EmptySpaceItem30.MaxSize = New System.Drawing.Size(0, 24)
        Me.EmptySpaceItem30.MinSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem30.Name = "EmptySpaceItem30"
        Me.EmptySpaceItem30.Size = New System.Drawing.Size(534, 24)
        Me.EmptySpaceItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem14.Control = Me.BCheckEditPoistenieFinPodpory
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(135, 96)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(175, 24)
        Me.BLayoutControlItem14.TextVisible = False
        Me.BLayoutControlItem12.Control = Me.BCheckEditPozastavenyPredcasDoch
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(320, 168)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(268, 24)
        Me.BLayoutControlItem12.TextVisible = False
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(611, 120)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(243, 24)
        Me.EmptySpaceItem24.Location = New System.Drawing.Point(588, 168)
        Me.EmptySpaceItem24.Name = "EmptySpaceItem24"
        Me.EmptySpaceItem24.Size = New System.Drawing.Size(266, 24)
        Me.EmptySpaceItem34.Location = New System.Drawing.Point(712, 266)
        Me.EmptySpaceItem34.Name = "EmptySpaceItem34"
        Me.EmptySpaceItem34.Size = New System.Drawing.Size(142, 24)
        Me.EmptySpaceItem26.Location = New System.Drawing.Point(320, 192)
        Me.EmptySpaceItem26.Name = "EmptySpaceItem26"
        Me.EmptySpaceItem26.Size = New System.Drawing.Size(534, 10)
        Me.BLayoutControlItem32.Control = Me.BCheckEditTrenerRFO
        Me.BLayoutControlItem32.Location = New System.Drawing.Point(320, 144)
        Me.BLayoutControlItem32.Name = "BLayoutControlItem32"
        Me.BLayoutControlItem32.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem32.Size = New System.Drawing.Size(192, 24)
        Me.BLayoutControlItem32.TextVisible = False
        Me.EmptySpaceItem41.Location = New System.Drawing.Point(512, 144)
        Me.EmptySpaceItem41.Name = "EmptySpaceItem41"
        Me.EmptySpaceItem41.Size = New System.Drawing.Size(342, 24)
        Me.BLayoutControlItem36.Control = Me.BCheckEditOOPRodic
        Me.BLayoutControlItem36.Location = New System.Drawing.Point(320, 202)
        Me.BLayoutControlItem36.Name = "BLayoutControlItem36"
        Me.BLayoutControlItem36.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem36.Size = New System.Drawing.Size(267, 24)
        Me.BLayoutControlItem36.TextVisible = False
        Me.EmptySpaceItem46.Location = New System.Drawing.Point(587, 202)
        Me.EmptySpaceItem46.Name = "EmptySpaceItem46"
        Me.EmptySpaceItem46.Size = New System.Drawing.Size(267, 24)
        Me.BLayoutControlItem38.Control = Me.BDateEditKonOOPRodic
        Me.BLayoutControlItem38.Location = New System.Drawing.Point(587, 226)
        Me.BLayoutControlItem38.Name = "BLayoutControlItem38"
        Me.BLayoutControlItem38.Size = New System.Drawing.Size(267, 30)
        resources.ApplyResources(Me.BLayoutControlItem38, "BLayoutControlItem38")
        Me.BLayoutControlItem38.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem38.TextSize = New System.Drawing.Size(130, 20)
        Me.BLayoutControlItem38.TextToControlDistance = 5
        Me.BLayoutControlItem37.Control = Me.BDateEditZacOOPRodic
        Me.BLayoutControlItem37.Location = New System.Drawing.Point(320, 226)
        Me.BLayoutControlItem37.Name = "BLayoutControlItem37"
        Me.BLayoutControlItem37.Size = New System.Drawing.Size(267, 30)
        resources.ApplyResources(Me.BLayoutControlItem37, "BLayoutControlItem37")
        Me.BLayoutControlItem37.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem37.TextSize = New System.Drawing.Size(130, 20)
        Me.BLayoutControlItem37.TextToControlDistance = 5
        resources.ApplyResources(Me.LayoutControlGroup13, "LayoutControlGroup13")
        Me.LayoutControlGroup13.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem4, Me.LayoutControlItem53, Me.item3, Me.LayoutControlItem54, Me.EmptySpaceItem31, Me.LayoutControlItem62, Me.LayoutControlItem60, Me.LayoutControlItem34, Me.LCDobaUrcitaDo, Me.LCSkusobnaDobaDo, Me.LayoutControlItem67, Me.EmptySpaceItem3, Me.EmptySpaceItem6, Me.EmptySpaceItem15, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.EmptySpaceItem5, Me.EmptySpaceItem23, Me.EmptySpaceItem33, Me.BLayoutControlItem13, Me.EmptySpaceItem40, Me.LayoutControlItem66, Me.LayoutControlItem55, Me.LayoutControlItem56, Me.LayoutControlItem46, Me.EmptySpaceItem19, Me.LayoutControlItem45, Me.lciSposobStravovania, Me.BLayoutControlItem30, Me.EmptySpaceItem20, Me.BLayoutControlItem8, Me.BLayoutControlItem7, Me.BLayoutControlItem31, Me.BLayoutControlItem33, Me.BLayoutControlItem34, Me.EmptySpaceItem45, Me.BLayoutControlItem35})
        Me.LayoutControlGroup13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup13.Name = "LayoutControlGroup13"
        Me.LayoutControlGroup13.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup13.OptionsPrint.AppearanceGroupCaption.Font = CType(resources.GetObject("LayoutControlGroup13.OptionsPrint.AppearanceGroupCaption.Font"), System.Drawing.Font)
        Me.LayoutControlGroup13.OptionsPrint.AppearanceGroupCaption.Options.UseFont = True
        Me.LayoutControlGroup13.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("LayoutControlGroup13.OptionsPrint.AppearanceItem.Font"), System.Drawing.Font)
        Me.LayoutControlGroup13.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlGroup13.Size = New System.Drawing.Size(854, 290)
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 269)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font38"), System.Drawing.Font)
        Me.EmptySpaceItem4.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(329, 21)
        Me.LayoutControlItem53.Control = Me.BCalcEditZapocitaneRoky
        resources.ApplyResources(Me.LayoutControlItem53, "LayoutControlItem53")
        Me.LayoutControlItem53.Location = New System.Drawing.Point(339, 24)
        Me.LayoutControlItem53.Name = "LayoutControlItem53"
        Me.LayoutControlItem53.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font39"), System.Drawing.Font)
        Me.LayoutControlItem53.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem53.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem53.Size = New System.Drawing.Size(241, 24)
        Me.LayoutControlItem53.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem53.TextSize = New System.Drawing.Size(107, 13)
        Me.LayoutControlItem53.TextToControlDistance = 5
        resources.ApplyResources(Me.item3, "item3")
        Me.item3.Location = New System.Drawing.Point(580, 0)
        Me.item3.MaxSize = New System.Drawing.Size(14, 0)
        Me.item3.MinSize = New System.Drawing.Size(14, 10)
        Me.item3.Name = "item3"
        Me.item3.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font40"), System.Drawing.Font)
        Me.item3.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.item3.Size = New System.Drawing.Size(14, 211)
        Me.item3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem54.Control = Me.BCalcEditZapocitaneMesiace
        resources.ApplyResources(Me.LayoutControlItem54, "LayoutControlItem54")
        Me.LayoutControlItem54.Location = New System.Drawing.Point(339, 48)
        Me.LayoutControlItem54.Name = "LayoutControlItem54"
        Me.LayoutControlItem54.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font41"), System.Drawing.Font)
        Me.LayoutControlItem54.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem54.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem54.Size = New System.Drawing.Size(241, 24)
        Me.LayoutControlItem54.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem54.TextSize = New System.Drawing.Size(107, 13)
        Me.LayoutControlItem54.TextToControlDistance = 5
        Me.EmptySpaceItem31.Location = New System.Drawing.Point(329, 0)
        Me.EmptySpaceItem31.Name = "EmptySpaceItem31"
        Me.EmptySpaceItem31.Size = New System.Drawing.Size(10, 211)
        Me.LayoutControlItem62.Control = Me.BCheckEditNepocitajSF
        Me.LayoutControlItem62.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem62.Name = "LayoutControlItem62"
        Me.LayoutControlItem62.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem62.Size = New System.Drawing.Size(329, 24)
        Me.LayoutControlItem62.TextVisible = False
        Me.LayoutControlItem60.Control = Me.BLookUpEditXnoBankovyUcet
        resources.ApplyResources(Me.LayoutControlItem60, "LayoutControlItem60")
        Me.LayoutControlItem60.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem60.Name = "LayoutControlItem60"
        Me.LayoutControlItem60.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font42"), System.Drawing.Font)
        Me.LayoutControlItem60.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem60.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 5, 2, 2)
        Me.LayoutControlItem60.Size = New System.Drawing.Size(329, 24)
        Me.LayoutControlItem60.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem60.TextSize = New System.Drawing.Size(140, 13)
        Me.LayoutControlItem60.TextToControlDistance = 5
        Me.LayoutControlItem34.Control = Me.BEnumGridLookUpEditNaDobu
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 139)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font43"), System.Drawing.Font)
        Me.LayoutControlItem34.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem34.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 5, 2, 2)
        Me.LayoutControlItem34.Size = New System.Drawing.Size(329, 24)
        Me.LayoutControlItem34.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(140, 13)
        Me.LayoutControlItem34.TextToControlDistance = 5
        Me.LCDobaUrcitaDo.Control = Me.BDateEditDobaUrcitaDo
        Me.LCDobaUrcitaDo.Location = New System.Drawing.Point(0, 163)
        Me.LCDobaUrcitaDo.Name = "LCDobaUrcitaDo"
        Me.LCDobaUrcitaDo.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 5, 2, 2)
        Me.LCDobaUrcitaDo.Size = New System.Drawing.Size(329, 24)
        resources.ApplyResources(Me.LCDobaUrcitaDo, "LCDobaUrcitaDo")
        Me.LCDobaUrcitaDo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCDobaUrcitaDo.TextSize = New System.Drawing.Size(140, 13)
        Me.LCDobaUrcitaDo.TextToControlDistance = 5
        Me.LCSkusobnaDobaDo.Control = Me.BDateEditSkusobnaDobaDo
        Me.LCSkusobnaDobaDo.Location = New System.Drawing.Point(0, 187)
        Me.LCSkusobnaDobaDo.Name = "LCSkusobnaDobaDo"
        Me.LCSkusobnaDobaDo.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 5, 2, 2)
        Me.LCSkusobnaDobaDo.Size = New System.Drawing.Size(329, 24)
        resources.ApplyResources(Me.LCSkusobnaDobaDo, "LCSkusobnaDobaDo")
        Me.LCSkusobnaDobaDo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCSkusobnaDobaDo.TextSize = New System.Drawing.Size(140, 13)
        Me.LCSkusobnaDobaDo.TextToControlDistance = 5
        Me.LayoutControlItem67.Control = Me.BLabel4
        Me.LayoutControlItem67.Location = New System.Drawing.Point(339, 0)
        Me.LayoutControlItem67.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem67.MinSize = New System.Drawing.Size(24, 24)
        Me.LayoutControlItem67.Name = "LayoutControlItem67"
        Me.LayoutControlItem67.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem67.Size = New System.Drawing.Size(241, 24)
        Me.LayoutControlItem67.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem67.TextVisible = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(339, 72)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(241, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(329, 10)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(0, 129)
        Me.EmptySpaceItem15.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem15.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(329, 10)
        Me.EmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem1.Control = Me.BTextEditBankovyUcetVS
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 105)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 5, 2, 2)
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(329, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(140, 20)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        Me.BLayoutControlItem2.Control = Me.BTextEditM1_090
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(339, 82)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(241, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(107, 13)
        Me.BLayoutControlItem2.TextToControlDistance = 5
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(329, 211)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 79)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem23.Location = New System.Drawing.Point(339, 259)
    End Sub

End Class
End Namespace
