Namespace EcoSun.Win.Pam
Partial Class TlacakELDP

    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart12()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakELDP))
        '
        'BLayoutControlItem31
        '
        Me.BLayoutControlItem31.Control = Me.BCheckEdit111
        resources.ApplyResources(Me.BLayoutControlItem31, "BLayoutControlItem31")
        Me.BLayoutControlItem31.Location = New System.Drawing.Point(180, 2941)
        Me.BLayoutControlItem31.Name = "BLayoutControlItem31"
        Me.BLayoutControlItem31.Size = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem31.TextVisible = False
        '
        'BLayoutControlItem32
        '
        Me.BLayoutControlItem32.Control = Me.BCheckEdit121
        resources.ApplyResources(Me.BLayoutControlItem32, "BLayoutControlItem32")
        Me.BLayoutControlItem32.Location = New System.Drawing.Point(315, 2941)
        Me.BLayoutControlItem32.Name = "BLayoutControlItem32"
        Me.BLayoutControlItem32.Size = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem32.TextVisible = False
        '
        'BLayoutControlItem33
        '
        Me.BLayoutControlItem33.Control = Me.BCheckEdit131
        resources.ApplyResources(Me.BLayoutControlItem33, "BLayoutControlItem33")
        Me.BLayoutControlItem33.Location = New System.Drawing.Point(585, 2941)
        Me.BLayoutControlItem33.Name = "BLayoutControlItem33"
        Me.BLayoutControlItem33.Size = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem33.TextVisible = False
        '
        'BLayoutControlItem34
        '
        Me.BLayoutControlItem34.Control = Me.BCheckEdit141
        resources.ApplyResources(Me.BLayoutControlItem34, "BLayoutControlItem34")
        Me.BLayoutControlItem34.Location = New System.Drawing.Point(630, 2941)
        Me.BLayoutControlItem34.Name = "BLayoutControlItem34"
        Me.BLayoutControlItem34.Size = New System.Drawing.Size(128, 30)
        Me.BLayoutControlItem34.TextVisible = False
        '
        'BLayoutControlItem35
        '
        Me.BLayoutControlItem35.Control = Me.BCheckEdit151
        resources.ApplyResources(Me.BLayoutControlItem35, "BLayoutControlItem35")
        Me.BLayoutControlItem35.Location = New System.Drawing.Point(758, 0)
        Me.BLayoutControlItem35.Name = "BLayoutControlItem35"
        Me.BLayoutControlItem35.Size = New System.Drawing.Size(45, 2971)
        Me.BLayoutControlItem35.TextVisible = False
        '
        'BRadioGroupFinPrispevok_GK
        '
        Me.BRadioGroupFinPrispevok_GK.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BRadioGroupFinPrispevok_GK, "BRadioGroupFinPrispevok_GK")
        Me.BRadioGroupFinPrispevok_GK.Name = "BRadioGroupFinPrispevok_GK"
        Me.BRadioGroupFinPrispevok_GK.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupFinPrispevok_GK.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupFinPrispevok_GK.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupFinPrispevok_GK.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(resources.GetObject("BRadioGroupFinPrispevok_GK.Properties.Items"), Object), resources.GetString("BRadioGroupFinPrispevok_GK.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(resources.GetObject("BRadioGroupFinPrispevok_GK.Properties.Items2"), Object), resources.GetString("BRadioGroupFinPrispevok_GK.Properties.Items3"))})
        Me.BRadioGroupFinPrispevok_GK.Properties.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BRadioGroupFinPrispevok_GK.StyleController = Me.BLayoutControl1
        '
        'lciZostavaPreFP_GK
        '
        Me.lciZostavaPreFP_GK.Control = Me.BRadioGroupFinPrispevok_GK
        Me.lciZostavaPreFP_GK.Location = New System.Drawing.Point(0, 463)
        Me.lciZostavaPreFP_GK.MaxSize = New System.Drawing.Size(460, 34)
        Me.lciZostavaPreFP_GK.MinSize = New System.Drawing.Size(460, 34)
        Me.lciZostavaPreFP_GK.Name = "lciZostavaPreFP_GK"
        Me.lciZostavaPreFP_GK.Size = New System.Drawing.Size(460, 34)
        Me.lciZostavaPreFP_GK.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.lciZostavaPreFP_GK, "lciZostavaPreFP_GK")
        Me.lciZostavaPreFP_GK.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciZostavaPreFP_GK.TextSize = New System.Drawing.Size(130, 23)
        Me.lciZostavaPreFP_GK.TextToControlDistance = 5
        Me.lciZostavaPreFP_GK.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'esiZostavaPreFP_GK
        '
        Me.esiZostavaPreFP_GK.Location = New System.Drawing.Point(460, 463)
        Me.esiZostavaPreFP_GK.Name = "esiZostavaPreFP_GK"
        Me.esiZostavaPreFP_GK.Size = New System.Drawing.Size(307, 34)
        Me.esiZostavaPreFP_GK.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BCheckEditUvazkyHS
        '
        Me.BCheckEditUvazkyHS.EnterIndex = 0
        Me.BCheckEditUvazkyHS.EnterStop = False
        Me.BCheckEditUvazkyHS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditUvazkyHS, "BCheckEditUvazkyHS")
        Me.BCheckEditUvazkyHS.Name = "BCheckEditUvazkyHS"
        Me.BCheckEditUvazkyHS.Properties.Caption = resources.GetString("BCheckEditUvazkyHS.Properties.Caption")
        Me.BCheckEditUvazkyHS.StyleController = Me.BLayoutControl1
        '
        'lciRekapPoUvazkoch
        '
        Me.lciRekapPoUvazkoch.Control = Me.BCheckEditUvazkyHS
        Me.lciRekapPoUvazkoch.Location = New System.Drawing.Point(124, 0)
        Me.lciRekapPoUvazkoch.Name = "lciRekapPoUvazkoch"
        Me.lciRekapPoUvazkoch.Size = New System.Drawing.Size(321, 30)
        Me.lciRekapPoUvazkoch.TextVisible = False
        '
        'BCheckEditIbaCenaPrace
        '
        Me.BCheckEditIbaCenaPrace.EnterIndex = 0
        Me.BCheckEditIbaCenaPrace.EnterStop = False
        Me.BCheckEditIbaCenaPrace.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditIbaCenaPrace, "BCheckEditIbaCenaPrace")
        Me.BCheckEditIbaCenaPrace.Name = "BCheckEditIbaCenaPrace"
        Me.BCheckEditIbaCenaPrace.Properties.Caption = resources.GetString("BCheckEditIbaCenaPrace.Properties.Caption")
        Me.BCheckEditIbaCenaPrace.StyleController = Me.BLayoutControl1
        '
        'LayoutIbaCenaPrace
        '
        Me.LayoutIbaCenaPrace.Control = Me.BCheckEditIbaCenaPrace
        Me.LayoutIbaCenaPrace.Location = New System.Drawing.Point(276, 211)
        Me.LayoutIbaCenaPrace.Name = "LayoutIbaCenaPrace"
        Me.LayoutIbaCenaPrace.Size = New System.Drawing.Size(125, 30)
        Me.LayoutIbaCenaPrace.TextVisible = False
        '
        'esiPotrediskach01
        '
        Me.esiPotrediskach01.Location = New System.Drawing.Point(235, 211)
        Me.esiPotrediskach01.MaxSize = New System.Drawing.Size(41, 0)
        Me.esiPotrediskach01.MinSize = New System.Drawing.Size(41, 0)
        Me.esiPotrediskach01.Name = "esiPotrediskach01"
        Me.esiPotrediskach01.Size = New System.Drawing.Size(41, 30)
        Me.esiPotrediskach01.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'TlacakELDP
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Name = "TlacakELDP"
        resources.ApplyResources(Me, "$this")
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditUlozitPrilohu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl2.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPriloha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckedComboBoxEditPracovnyPomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckedComboBoxEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckedComboBoxEditStredisko.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckedComboBoxEditMesiac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditMesiac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDanoveNedoplatky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutMesiac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemRokMesiac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutMesiac2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupMesiac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhVykazu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditDruhVykazu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVytvoritXML, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVytvoritXML.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOpravnyDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOpravnyDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOpravnyDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCSkupinaZamestnancov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditSkupinaZam.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCGroupObdobie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditObdobieOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditObdobieOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditObdobieDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditObdobieDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupRokMesiac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCBradford12Mes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditBradfor12Mes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutGroupRekreacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutRekreacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupRekreacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDanPoSadzbach, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditRozpisDane.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCExportXLS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditExportXLS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.esiDanPoPolozkach, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.esiPoslednych12Mes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.esiExportXLS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgPotvrdenieOTrvaniPP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D07.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D09.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D06.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D05.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D08.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D22.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D23.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D24.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D25.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D26.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D27.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D28.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D29.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D30.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D31.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOdpracVoFirme.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOdpracMimoFirmu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNeodpracvoval.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSUbytovanim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDoPrace.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDoPrace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDomov.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDomov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgKtoreELDP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupKtoreELDP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.emptyKtoreELDP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCitemPoslatElektronicky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPoslatElektronicky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutStredisko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPracovnyPomer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZrazene.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZrazene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPoukazanieBonusu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditBonusZaStvrtrok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditBonusSuma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupSposobPoukazaniaDanovehoBonusu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemBonusUcet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcBonusUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZamPremia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZamPremiaSuma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcZamPremiaUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupSposobPoukazaniaZamPremie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZamPremiaZaStvrtrok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEdit9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEdit10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEdit11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEdit12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEdit13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEdit14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEdit15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEdit16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEdit17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEdit18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEdit19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEdit20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEdit21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEdit8.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEdit8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEdit3.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupNastav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPreplatokBonus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroupPrehl2019, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B0_2019.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B1_2019.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditrocne2019.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B2_2019.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNedoplatky1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B3_2019.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B4_2019.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B5_2019.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B6_2019.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B7_2019.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B8_2019.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BA_2019.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem66, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BB_2019.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem67, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BC_2019.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem68, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BD_2019.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem69, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BE_2019.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem70, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BF_2019.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem71, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZrazene2019.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZrazene2019.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgPrehl2019_1a_Mesiac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditObdobieB1a.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgPrehl2019_1a_Ciastka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B1a_2019.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgPrehl2019_8b_par40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B8_2019PostupPar40.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPrehladDuI1b2019, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B1b_2019.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMesiace1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlMesiace2019.ResumeLayout(False)
        CType(Me.LayoutControlItem73, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B0hist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem74, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B1hist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRZDhist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem76, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B2hist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem77, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B3hist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem78, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B4hist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem79, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B5hist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem80, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B6hist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem81, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B7hist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem82, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B8hist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem83, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BAhist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem84, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BBhist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem85, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BChist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem86, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDhist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem87, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEhist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem88, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BFhist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem89, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEdit4.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgPrehl2019_1a_Mesiac1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B1aObdobieHist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgPrehl2019_1a_Ciastka1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B1aHist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgPrehl2019_8b_par1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B8HistPostupPar401.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPrehladDuI1b2019Hist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B1bHist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPreplatokPremia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPreplatokBonusUroky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem72, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditBonusUroky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVratitBonusUroky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupZamPremia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroupPrehl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRocne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNedoplatky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMesiace, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlMesiace.ResumeLayout(False)
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRocnePrehl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
End Namespace
