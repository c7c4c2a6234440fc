Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Melvavel
Partial Class EditMelvavelSobas
    Inherits ObneDor.Fw.Win._frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditMelvavelSobas))
        CType(Me.BLookUpEditXpcCirkZbor.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditXpcCirkZbor.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcCirkZbor.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BLookUpEditXpcCirkZbor.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BLookUpEditXpcCirkZbor.Properties.NullText")
        Me.BLookUpEditXpcCirkZbor.StyleController = Me.BLayoutControl2
        Me.BLookUpEditXpcCirkZbor.VypniTriBodkyTlacitka = False
        resources.ApplyResources(Me.RtFpanelPoznamka, "RtFpanelPoznamka")
        Me.RtFpanelPoznamka.Name = "RtFpanelPoznamka"
        Me.LayoutControlItem11.Control = Me.BLookUpEditHospodarskeStredisko
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(244, 90)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(254, 30)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(63, 13)
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(170, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(74, 13)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.LayoutControlItem25, Me.LayoutControlItem43, Me.LayoutControlItem27, Me.LayoutControlItem9, Me.LayoutControlItem62, Me.LayoutControlItem63, Me.LayoutControlItem64, Me.LayoutControlItem65, Me.EmptySpaceItem12, Me.TabbedControlGroup2, Me.SplitterItem1, Me.LayoutControlItem86, Me.LayoutControlItem89})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "Root"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1016, 687)
        Me.LayoutControlGroup2.TextVisible = False
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 448)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup5
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(1016, 239)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup5, Me.LayoutControlGroup32})
        Me.LayoutControlGroup5.CaptionImage = My.Resources.Resources.BO_Note
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem18})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(1008, 206)
        Me.LayoutControlItem18.Control = Me.RtFpanelPoznamka
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(1008, 206)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        Me.LayoutControlGroup32.CaptionImage = My.Resources.Resources.Paper_Clip
        resources.ApplyResources(Me.LayoutControlGroup32, "LayoutControlGroup32")
        Me.LayoutControlGroup32.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem84})
        Me.LayoutControlGroup32.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup32.Name = "LayoutControlGroup32"
        Me.LayoutControlGroup32.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup32.Size = New System.Drawing.Size(1008, 206)
        Me.LayoutControlItem84.Control = Me.UPanelGridFileEcoSun1
        resources.ApplyResources(Me.LayoutControlItem84, "LayoutControlItem84")
        Me.LayoutControlItem84.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem84.Name = "LayoutControlItem84"
        Me.LayoutControlItem84.Size = New System.Drawing.Size(1008, 206)
        Me.LayoutControlItem84.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem84.TextVisible = False
        Me.LayoutControlItem25.Control = Me.BTextEditDatumNarodeniaZenich
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(245, 0)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(199, 48)
        Me.LayoutControlItem25.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem25.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(82, 13)
        Me.LayoutControlItem25.TextToControlDistance = 5
        Me.LayoutControlItem43.AppearanceItemCaption.Font = CType(resources.GetObject("LayoutControlItem43.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.LayoutControlItem43.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem43.Control = Me.BTextEditCeleMelvavelMenoZenich
        resources.ApplyResources(Me.LayoutControlItem43, "LayoutControlItem43")
        Me.LayoutControlItem43.Location = New System.Drawing.Point(0, 18)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(245, 30)
        Me.LayoutControlItem43.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(50, 14)
        Me.LayoutControlItem43.TextToControlDistance = 5
        Me.LayoutControlItem27.Control = Me.BTextEditEvidCisloOsZenich
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.Location = New System.Drawing.Point(714, 0)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(302, 48)
        Me.LayoutControlItem27.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem27.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(72, 13)
        Me.LayoutControlItem27.TextToControlDistance = 5
        Me.LayoutControlItem9.Control = Me.BTextEditMiestoNarodeniaZenich
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(444, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(270, 48)
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(82, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        Me.LayoutControlItem62.AppearanceItemCaption.Font = CType(resources.GetObject("LayoutControlItem62.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.LayoutControlItem62.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem62.Control = Me.BTextEditCeleMelvavelMenoNevesta
        resources.ApplyResources(Me.LayoutControlItem62, "LayoutControlItem62")
        Me.LayoutControlItem62.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem62.Name = "LayoutControlItem62"
        Me.LayoutControlItem62.Size = New System.Drawing.Size(245, 30)
        Me.LayoutControlItem62.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem62.TextSize = New System.Drawing.Size(50, 14)
        Me.LayoutControlItem62.TextToControlDistance = 5
        Me.LayoutControlItem63.Control = Me.BTextEditDatumNarodeniaNevesta
        resources.ApplyResources(Me.LayoutControlItem63, "LayoutControlItem63")
        Me.LayoutControlItem63.Location = New System.Drawing.Point(245, 48)
        Me.LayoutControlItem63.Name = "LayoutControlItem63"
        Me.LayoutControlItem63.Size = New System.Drawing.Size(199, 30)
        Me.LayoutControlItem63.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem63.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem63.TextToControlDistance = 0
        Me.LayoutControlItem63.TextVisible = False
        Me.LayoutControlItem64.Control = Me.BTextEditMiestoNarodenianevesta
        resources.ApplyResources(Me.LayoutControlItem64, "LayoutControlItem64")
        Me.LayoutControlItem64.Location = New System.Drawing.Point(444, 48)
        Me.LayoutControlItem64.Name = "LayoutControlItem64"
        Me.LayoutControlItem64.Size = New System.Drawing.Size(270, 30)
        Me.LayoutControlItem64.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem64.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem64.TextToControlDistance = 0
        Me.LayoutControlItem64.TextVisible = False
        Me.LayoutControlItem65.Control = Me.BTextEditEvidCisloOsNevesta
        resources.ApplyResources(Me.LayoutControlItem65, "LayoutControlItem65")
        Me.LayoutControlItem65.Location = New System.Drawing.Point(714, 48)
        Me.LayoutControlItem65.Name = "LayoutControlItem65"
        Me.LayoutControlItem65.Size = New System.Drawing.Size(302, 30)
        Me.LayoutControlItem65.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem65.TextVisible = False
        Me.EmptySpaceItem12.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem12, "EmptySpaceItem12")
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(245, 18)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        resources.ApplyResources(Me.TabbedControlGroup2, "TabbedControlGroup2")
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 161)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.SelectedTabPage = Me.LayoutControlGroup15
        Me.TabbedControlGroup2.SelectedTabPageIndex = 0
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(1016, 282)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup15, Me.LayoutControlGroup30, Me.LayoutControlGroup3, Me.LayoutControlGroup18, Me.LayoutControlGroup12, Me.LayoutControlGroup11, Me.LayoutControlGroup21, Me.LayoutControlGroup24, Me.LayoutControlGroup4, Me.LayoutControlGroup19})
        resources.ApplyResources(Me.LayoutControlGroup15, "LayoutControlGroup15")
        Me.LayoutControlGroup15.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.EmptySpaceItem3, Me.LayoutControlItem45, Me.LayoutControlItem8, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem75, Me.LayoutControlItem76, Me.LayoutControlItem6, Me.LayoutControlItem14, Me.LayoutControlItem13, Me.LayoutControlItem12, Me.LayoutControlItem82, Me.EmptySpaceItem11, Me.LayoutControlItem85, Me.LayoutControlItem83, Me.LayoutControlItem91, Me.LayoutControlItem10, Me.LayoutControlItem80, Me.LayoutControlItem79, Me.LayoutControlItem81, Me.EmptySpaceItem5, Me.EmptySpaceItem14, Me.EmptySpaceItem15})
        Me.LayoutControlGroup15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup15.Name = "LayoutControlGroup15"
        Me.LayoutControlGroup15.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup15.Size = New System.Drawing.Size(1008, 252)
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(816, 212)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(192, 40)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(429, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(579, 30)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem45.Control = Me.BTextEditIDCislo
        resources.ApplyResources(Me.LayoutControlItem45, "LayoutControlItem45")
        Me.LayoutControlItem45.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(242, 30)
        Me.LayoutControlItem45.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem45.TextToControlDistance = 5
        Me.LayoutControlItem8.Control = Me.BTextEditRok
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(242, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(187, 30)
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        Me.LayoutControlItem15.Control = Me.BSearchLookUpEditMiestoSobasa
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(242, 30)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(276, 30)
        Me.LayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem15.TextToControlDistance = 5
        Me.LayoutControlItem16.Control = Me.BEnumGridLookUpEditDomSobasa
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(518, 30)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(242, 30)
        Me.LayoutControlItem16.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(68, 13)
        Me.LayoutControlItem16.TextToControlDistance = 5
        Me.LayoutControlItem75.Control = Me.BDateEditDatumStatnehoSobasa
        resources.ApplyResources(Me.LayoutControlItem75, "LayoutControlItem75")
        Me.LayoutControlItem75.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem75.Name = "LayoutControlItem75"
        Me.LayoutControlItem75.Size = New System.Drawing.Size(242, 30)
        Me.LayoutControlItem75.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem75.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem75.TextToControlDistance = 5
        Me.LayoutControlItem76.Control = Me.BSearchLookUpEditMestoStatnehoSobasa
        resources.ApplyResources(Me.LayoutControlItem76, "LayoutControlItem76")
        Me.LayoutControlItem76.Location = New System.Drawing.Point(242, 60)
        Me.LayoutControlItem76.Name = "LayoutControlItem76"
        Me.LayoutControlItem76.Size = New System.Drawing.Size(276, 30)
        Me.LayoutControlItem76.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem76.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem76.TextToControlDistance = 5
        Me.LayoutControlItem6.Control = Me.BSearchLookUpEditKnaz
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(242, 30)
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        Me.LayoutControlItem14.Control = Me.BSearchLookUpEditZapisal
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(242, 30)
        Me.LayoutControlItem14.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem14.TextToControlDistance = 5
        Me.LayoutControlItem13.Control = Me.BDateEditDatumzapisu
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(242, 120)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(276, 30)
        Me.LayoutControlItem13.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem13.TextToControlDistance = 5
        Me.LayoutControlItem12.Control = Me.BLookUpEditXpcCirkZbor
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(242, 90)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(276, 30)
        Me.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem12.TextToControlDistance = 5
        Me.LayoutControlItem82.Control = Me.BLookUpEditXpcDohodVierovyzDeti
        resources.ApplyResources(Me.LayoutControlItem82, "LayoutControlItem82")
        Me.LayoutControlItem82.Location = New System.Drawing.Point(0, 182)
        Me.LayoutControlItem82.Name = "LayoutControlItem82"
        Me.LayoutControlItem82.Size = New System.Drawing.Size(410, 30)
        Me.LayoutControlItem82.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem82.TextSize = New System.Drawing.Size(120, 13)
        Me.LayoutControlItem82.TextToControlDistance = 5
        Me.EmptySpaceItem11.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem11, "EmptySpaceItem11")
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(518, 90)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(490, 60)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem85.Control = Me.BTextEditChramSobasa
        resources.ApplyResources(Me.LayoutControlItem85, "LayoutControlItem85")
        Me.LayoutControlItem85.Location = New System.Drawing.Point(760, 30)
        Me.LayoutControlItem85.Name = "LayoutControlItem85"
        Me.LayoutControlItem85.Size = New System.Drawing.Size(248, 30)
        Me.LayoutControlItem85.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem85.TextSize = New System.Drawing.Size(68, 13)
        Me.LayoutControlItem85.TextToControlDistance = 5
        Me.LayoutControlItem83.Control = Me.BLookUpEditXpcDohodoPriezDeti
        resources.ApplyResources(Me.LayoutControlItem83, "LayoutControlItem83")
        Me.LayoutControlItem83.Location = New System.Drawing.Point(410, 182)
        Me.LayoutControlItem83.Name = "LayoutControlItem83"
        Me.LayoutControlItem83.Size = New System.Drawing.Size(406, 30)
        Me.LayoutControlItem83.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem83.TextSize = New System.Drawing.Size(130, 13)
        Me.LayoutControlItem83.TextToControlDistance = 5
        Me.LayoutControlItem91.Control = Me.BTextEditPoznamka2
        resources.ApplyResources(Me.LayoutControlItem91, "LayoutControlItem91")
        Me.LayoutControlItem91.Location = New System.Drawing.Point(0, 212)
        Me.LayoutControlItem91.Name = "LayoutControlItem91"
        Me.LayoutControlItem91.Size = New System.Drawing.Size(816, 30)
        Me.LayoutControlItem91.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem91.TextSize = New System.Drawing.Size(120, 13)
        Me.LayoutControlItem91.TextToControlDistance = 5
        Me.LayoutControlItem10.Control = Me.BDateEditDatumKrstu
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(242, 30)
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        Me.LayoutControlItem80.Control = Me.BTextEditNovePriezvNevesty
        resources.ApplyResources(Me.LayoutControlItem80, "LayoutControlItem80")
        Me.LayoutControlItem80.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItem80.Name = "LayoutControlItem80"
        Me.LayoutControlItem80.Size = New System.Drawing.Size(410, 32)
        Me.LayoutControlItem80.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem80.TextSize = New System.Drawing.Size(120, 13)
        Me.LayoutControlItem80.TextToControlDistance = 5
        Me.LayoutControlItem79.Control = Me.BTextEditNovePriezvZenicha
        resources.ApplyResources(Me.LayoutControlItem79, "LayoutControlItem79")
        Me.LayoutControlItem79.Location = New System.Drawing.Point(410, 150)
        Me.LayoutControlItem79.Name = "LayoutControlItem79"
        Me.LayoutControlItem79.Size = New System.Drawing.Size(406, 32)
        Me.LayoutControlItem79.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem79.TextSize = New System.Drawing.Size(130, 13)
        Me.LayoutControlItem79.TextToControlDistance = 5
        Me.LayoutControlItem81.Control = Me.BSimpleButton18
        resources.ApplyResources(Me.LayoutControlItem81, "LayoutControlItem81")
        Me.LayoutControlItem81.Location = New System.Drawing.Point(816, 150)
        Me.LayoutControlItem81.Name = "LayoutControlItem81"
        Me.LayoutControlItem81.Size = New System.Drawing.Size(192, 32)
        Me.LayoutControlItem81.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem81.TextVisible = False
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(518, 60)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(490, 30)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(816, 182)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(192, 30)
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        resources.ApplyResources(Me.LayoutControlGroup30, "LayoutControlGroup30")
        Me.LayoutControlGroup30.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem16, Me.LayoutControlItem17, Me.LayoutControlItem73, Me.LayoutControlItem74, Me.LayoutControlItem70, Me.LayoutControlItem66, Me.LayoutControlItem67, Me.LayoutControlItem68, Me.LayoutControlItem72, Me.LayoutControlItem71, Me.LayoutControlItem69, Me.LayoutControlItem78, Me.LayoutControlItem87, Me.LayoutControlItem88, Me.LayoutControlItem90})
        Me.LayoutControlGroup30.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup30.Name = "LayoutControlGroup30"
        Me.LayoutControlGroup30.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup30.Size = New System.Drawing.Size(1008, 252)
        Me.EmptySpaceItem16.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem16, "EmptySpaceItem16")
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(96, 18)
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.Control = Me.BDateEditDatKrstuZenicha
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(96, 0)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(119, 48)
        Me.LayoutControlItem17.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem73.Control = Me.BLabel1
        resources.ApplyResources(Me.LayoutControlItem73, "LayoutControlItem73")
        Me.LayoutControlItem73.Location = New System.Drawing.Point(0, 18)
        Me.LayoutControlItem73.Name = "LayoutControlItem73"
        Me.LayoutControlItem73.Size = New System.Drawing.Size(96, 30)
        Me.LayoutControlItem73.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem73.TextVisible = False
        Me.LayoutControlItem74.Control = Me.BLabel2
        resources.ApplyResources(Me.LayoutControlItem74, "LayoutControlItem74")
        Me.LayoutControlItem74.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem74.Name = "LayoutControlItem74"
        Me.LayoutControlItem74.Size = New System.Drawing.Size(96, 30)
        Me.LayoutControlItem74.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem74.TextVisible = False
        Me.LayoutControlItem70.Control = Me.BDateEditDatKrstuNevesta
        resources.ApplyResources(Me.LayoutControlItem70, "LayoutControlItem70")
        Me.LayoutControlItem70.Location = New System.Drawing.Point(96, 48)
        Me.LayoutControlItem70.Name = "LayoutControlItem70"
        Me.LayoutControlItem70.Size = New System.Drawing.Size(119, 30)
        Me.LayoutControlItem70.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem70.TextVisible = False
        Me.LayoutControlItem66.Control = Me.BSearchLookUpEditMestoKrstuZenicha
        resources.ApplyResources(Me.LayoutControlItem66, "LayoutControlItem66")
        Me.LayoutControlItem66.Location = New System.Drawing.Point(215, 0)
        Me.LayoutControlItem66.Name = "LayoutControlItem66"
        Me.LayoutControlItem66.Size = New System.Drawing.Size(225, 48)
        Me.LayoutControlItem66.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem66.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem67.Control = Me.BDateEditDatumKonfirmZenicha
        resources.ApplyResources(Me.LayoutControlItem67, "LayoutControlItem67")
        Me.LayoutControlItem67.Location = New System.Drawing.Point(440, 0)
        Me.LayoutControlItem67.Name = "LayoutControlItem67"
        Me.LayoutControlItem67.Size = New System.Drawing.Size(121, 48)
        Me.LayoutControlItem67.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem67.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem68.Control = Me.BSearchLookUpEditMiestoKonfirmZenicha
        resources.ApplyResources(Me.LayoutControlItem68, "LayoutControlItem68")
        Me.LayoutControlItem68.Location = New System.Drawing.Point(561, 0)
        Me.LayoutControlItem68.Name = "LayoutControlItem68"
        Me.LayoutControlItem68.Size = New System.Drawing.Size(242, 48)
        Me.LayoutControlItem68.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem68.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem72.Control = Me.BSearchLookUpEditMiestoKonfirmNevesta
        resources.ApplyResources(Me.LayoutControlItem72, "LayoutControlItem72")
        Me.LayoutControlItem72.Location = New System.Drawing.Point(561, 48)
        Me.LayoutControlItem72.Name = "LayoutControlItem72"
        Me.LayoutControlItem72.Size = New System.Drawing.Size(242, 30)
        Me.LayoutControlItem72.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem72.TextVisible = False
        Me.LayoutControlItem71.Control = Me.BDateEditDatumKonfirmNevesta
        resources.ApplyResources(Me.LayoutControlItem71, "LayoutControlItem71")
        Me.LayoutControlItem71.Location = New System.Drawing.Point(440, 48)
        Me.LayoutControlItem71.Name = "LayoutControlItem71"
        Me.LayoutControlItem71.Size = New System.Drawing.Size(121, 30)
        Me.LayoutControlItem71.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem71.TextVisible = False
        Me.LayoutControlItem69.Control = Me.BSearchLookUpEditMestoKrstuNevesta
        resources.ApplyResources(Me.LayoutControlItem69, "LayoutControlItem69")
        Me.LayoutControlItem69.Location = New System.Drawing.Point(215, 48)
        Me.LayoutControlItem69.Name = "LayoutControlItem69"
        Me.LayoutControlItem69.Size = New System.Drawing.Size(225, 30)
        Me.LayoutControlItem69.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem69.TextVisible = False
        Me.LayoutControlItem78.Control = Me.BDateEditDatumUdeleniaDispecuZenicha
        resources.ApplyResources(Me.LayoutControlItem78, "LayoutControlItem78")
        Me.LayoutControlItem78.Location = New System.Drawing.Point(803, 0)
        Me.LayoutControlItem78.Name = "LayoutControlItem78"
        Me.LayoutControlItem78.Size = New System.Drawing.Size(205, 48)
        Me.LayoutControlItem78.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem78.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem78.TextSize = New System.Drawing.Size(113, 13)
        Me.LayoutControlItem78.TextToControlDistance = 5
        Me.LayoutControlItem87.Control = Me.MemoEdit1PoznamkaZenich
        resources.ApplyResources(Me.LayoutControlItem87, "LayoutControlItem87")
        Me.LayoutControlItem87.Location = New System.Drawing.Point(0, 78)
        Me.LayoutControlItem87.Name = "LayoutControlItem87"
        Me.LayoutControlItem87.Size = New System.Drawing.Size(1008, 88)
        Me.LayoutControlItem87.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem88.Control = Me.MemoEditPoznamkaNevesta
        resources.ApplyResources(Me.LayoutControlItem88, "LayoutControlItem88")
        Me.LayoutControlItem88.Location = New System.Drawing.Point(0, 166)
        Me.LayoutControlItem88.Name = "LayoutControlItem88"
        Me.LayoutControlItem88.Size = New System.Drawing.Size(1008, 86)
        Me.LayoutControlItem88.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem90.Control = Me.BDateEditDatumUdeleniaDispecuNevesty
        resources.ApplyResources(Me.LayoutControlItem90, "LayoutControlItem90")
        Me.LayoutControlItem90.Location = New System.Drawing.Point(803, 48)
        Me.LayoutControlItem90.Name = "LayoutControlItem90"
        Me.LayoutControlItem90.Size = New System.Drawing.Size(205, 30)
        Me.LayoutControlItem90.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem90.TextVisible = False
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup3, Me.EmptySpaceItem6, Me.LayoutControlItem22, Me.LayoutControlItem32, Me.LayoutControlItem33, Me.LayoutControlItem34})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(1008, 252)
        resources.ApplyResources(Me.TabbedControlGroup3, "TabbedControlGroup3")
        Me.TabbedControlGroup3.Location = New System.Drawing.Point(0, 32)
        Me.TabbedControlGroup3.Name = "TabbedControlGroup3"
        Me.TabbedControlGroup3.SelectedTabPage = Me.LayoutControlGroup8
        Me.TabbedControlGroup3.SelectedTabPageIndex = 0
        Me.TabbedControlGroup3.Size = New System.Drawing.Size(1008, 220)
        Me.TabbedControlGroup3.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup8, Me.LayoutControlGroup9, Me.LayoutControlGroup10})
        resources.ApplyResources(Me.LayoutControlGroup8, "LayoutControlGroup8")
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem7.Control = Me.UPnaleInfoZenich
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        resources.ApplyResources(Me.LayoutControlGroup9, "LayoutControlGroup9")
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem3.Control = Me.UPnaleInfoAdresaTrvalaZenich
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        resources.ApplyResources(Me.LayoutControlGroup10, "LayoutControlGroup10")
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup10.Name = "LayoutControlGroup10"
        Me.LayoutControlGroup10.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem4.Control = Me.UPnaleInfoAdresaPrechodZenich
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(1000, 190)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        Me.EmptySpaceItem6.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem6, "EmptySpaceItem6")
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(955, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(53, 32)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.Control = Me.BTextEditZenich
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(425, 32)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        Me.LayoutControlItem32.Control = Me.BSimpleButtonVyctSpisu
        resources.ApplyResources(Me.LayoutControlItem32, "LayoutControlItem32")
        Me.LayoutControlItem32.Location = New System.Drawing.Point(425, 0)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(113, 32)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        Me.LayoutControlItem33.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem33, "LayoutControlItem33")
        Me.LayoutControlItem33.Location = New System.Drawing.Point(538, 0)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(197, 32)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextVisible = False
        Me.LayoutControlItem34.Control = Me.BSimpleButton2
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        Me.LayoutControlItem34.Location = New System.Drawing.Point(735, 0)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(220, 32)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextVisible = False
        resources.ApplyResources(Me.LayoutControlGroup18, "LayoutControlGroup18")
        Me.LayoutControlGroup18.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem46, Me.LayoutControlItem49, Me.LayoutControlItem47, Me.LayoutControlItem48, Me.EmptySpaceItem13, Me.TabbedControlGroup8})
        Me.LayoutControlGroup18.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup18.Name = "LayoutControlGroup18"
    End Sub

End Class
End Namespace
