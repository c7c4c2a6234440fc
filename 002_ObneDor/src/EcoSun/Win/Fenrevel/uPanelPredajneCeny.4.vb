' Part of the selling-price panel. It binds the panel's editors to catalogue fields and sets up
' how each of the eight price levels is presented. Each field path starts either at the bound
' object itself or under "Katalog.", depending on lSomKatalog. Which editors get bound, and which
' layout items stay visible, depends on the user's access rights and on installation flags from
' SpolocneAppData and SpolocneAppDataEcoSun. NabindujPolia also fills lMJVPServerCollSouSun, which
' PripojCenyMJ then uses as its lookup source.
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.EcoSun.Data.Fin
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Fenrevel
    Partial Public Class uPanelPredajneCeny
        Inherits bXtraUserControl

        ''' <summary>
        ''' Binds every price editor for the current record. navyseNeviaz is handed to the
        ''' many-argument overload, appended to the CenaNakupCm path, and, when not empty, makes K1
        ''' to K8 bind at the root path. For example, with lSomKatalog False, CenaPriem12 binds as
        ''' "Katalog.CenaPriem12"; with it True, it binds as plain "CenaPriem12".
        ''' </summary>
        Private Sub NabindujPolia(ByVal navyseNeviaz As String)
            Dim prefix As String = If(lSomKatalog, "", "Katalog.")
            ' Only users with full "VidietMarzu" access get the average price, the purchase-price
            ' editors and the markup editors bound. Everyone gets the eight price rows.
            If ofrmEditDetail.AplikaciaData.AktualnyUzivatel.Pristup("VidietMarzu") = ePristup.Plny Then
                ofrmEditDetail.BindXpoTextEdit(BCalcEditPriemerna, prefix & "CenaPriem12")
                ' The overload takes eight editor/member pairs. Here only five are used, and the
                ' remaining three are passed as Nothing.
                NabindujPolia(navyseNeviaz,
                              BCalcEditCenaNakupnaBezDPH, "CenaNakupBezDph",
                              BCalcEditCenaNakupnaSDPH, "CenaNakupSDph",
                              BCalcEditNakCenBezS, "CenaNakupBezDphS",
                              BCalcEditNakCenSDPHS, "CenaNakupSDphS",
                              BDateEditDatZmenNakCen, "PlatnostCenaNakup",
                              Nothing, "", Nothing, "", Nothing, "")

                ' Only two pairs are used here, for the purchase prices with the "On" suffix.
                NabindujPolia(navyseNeviaz, BCalcEditCenaNakupnaBezDPHSON, "CenaNakupBezDphOn", BCalcEditCenaNakupnaSDPHSON, "CenaNakupSDphOn", Nothing, "", Nothing, "", Nothing, "", Nothing, "", Nothing, "", Nothing, "")
                ' This path uses the lPrefix field rather than the local prefix, and appends
                ' navyseNeviaz directly to the member name.
                ofrmEditDetail.BindXpoTextEdit(BCalcEditCenaNakupCm, lPrefix & "CenaNakupCm" & navyseNeviaz)
                ' Price levels 1 to 8 each pass the same eight roles in the same order: net price,
                ' price with DPH, both S variants, validity date, markup, price kind and the
                ' blocked flag.
                NabindujPolia(navyseNeviaz,
                              BCalcEditCenaBezDph1, "CenaBezDph1", BCalcEditCenaSDph1, "CenaDph1", BCalcEditCenaBezDph1S, "CenaBezDph1S", BCalcEditCenaSDph1S, "CenaDph1S", BDateEditPlatnostCeny1, "PlatnostCeny1", BCalcEditPrirazka1, "Prirazka1", BImageComboBoxEditDruh1, "DruhCeny1", BCheckEditBlok1, "Blokovana1")
                NabindujPolia(navyseNeviaz,
                              BCalcEditCenaBezDph2, "CenaBezDph2", BCalcEditCenaSDph2, "CenaDph2", BCalcEditCenaBezDph2S, "CenaBezDph2S", BCalcEditCenaSDph2S, "CenaDph2S", BDateEditPlatnostCeny2, "PlatnostCeny2", BCalcEditPrirazka2, "Prirazka2", BImageComboBoxEditDruh2, "DruhCeny2", BCheckEditBlok2, "Blokovana2")
                NabindujPolia(navyseNeviaz,
                              BCalcEditCenaBezDph3, "CenaBezDph3", BCalcEditCenaSDph3, "CenaDph3", BCalcEditCenaBezDph3S, "CenaBezDph3S", BCalcEditCenaSDph3S, "CenaDph3S", BDateEditPlatnostCeny3, "PlatnostCeny3", BCalcEditPrirazka3, "Prirazka3", BImageComboBoxEditDruh3, "DruhCeny3", BCheckEditBlok3, "Blokovana3")
                NabindujPolia(navyseNeviaz,
                              BCalcEditCenaBezDph4, "CenaBezDph4", BCalcEditCenaSDph4, "CenaDph4", BCalcEditCenaBezDph4S, "CenaBezDph4S", BCalcEditCenaSDph4S, "CenaDph4S", BDateEditPlatnostCeny4, "PlatnostCeny4", BCalcEditPrirazka4, "Prirazka4", BImageComboBoxEditDruh4, "DruhCeny4", BCheckEditBlok4, "Blokovana4")
                NabindujPolia(navyseNeviaz,
                              BCalcEditCenaBezDph5, "CenaBezDph5", BCalcEditCenaSDph5, "CenaDph5", BCalcEditCenaBezDph5S, "CenaBezDph5S", BCalcEditCenaSDph5S, "CenaDph5S", BDateEditPlatnostCeny5, "PlatnostCeny5", BCalcEditPrirazka5, "Prirazka5", BImageComboBoxEditDruh5, "DruhCeny5", BCheckEditBlok5, "Blokovana5")
                NabindujPolia(navyseNeviaz,
                              BCalcEditCenaBezDph6, "CenaBezDph6", BCalcEditCenaSDph6, "CenaDph6", BCalcEditCenaBezDph6S, "CenaBezDph6S", BCalcEditCenaSDph6S, "CenaDph6S", BDateEditPlatnostCeny6, "PlatnostCeny6", BCalcEditPrirazka6, "Prirazka6", BImageComboBoxEditDruh6, "DruhCeny6", BCheckEditBlok6, "Blokovana6")
                NabindujPolia(navyseNeviaz,
                              BCalcEditCenaBezDph7, "CenaBezDph7", BCalcEditCenaSDph7, "CenaDph7", BCalcEditCenaBezDph7S, "CenaBezDph7S", BCalcEditCenaSDph7S, "CenaDph7S", BDateEditPlatnostCeny7, "PlatnostCeny7", BCalcEditPrirazka7, "Prirazka7", BImageComboBoxEditDruh7, "DruhCeny7", BCheckEditBlok7, "Blokovana7")
                NabindujPolia(navyseNeviaz,
                              BCalcEditCenaBezDph8, "CenaBezDph8", BCalcEditCenaSDph8, "CenaDph8", BCalcEditCenaBezDph8S, "CenaBezDph8S", BCalcEditCenaSDph8S, "CenaDph8S", BDateEditPlatnostCeny8, "PlatnostCeny8", BCalcEditPrirazka8, "Prirazka8", BImageComboBoxEditDruh8, "DruhCeny8", BCheckEditBlok8, "Blokovana8")
            Else
                ' These are the same eight rows as in the full-access branch, except that the
                ' markup slot gets Nothing instead of the Prirazka editor.
                NabindujPolia(navyseNeviaz,
                              BCalcEditCenaBezDph1, "CenaBezDph1", BCalcEditCenaSDph1, "CenaDph1", BCalcEditCenaBezDph1S, "CenaBezDph1S", BCalcEditCenaSDph1S, "CenaDph1S", BDateEditPlatnostCeny1, "PlatnostCeny1", Nothing, "", BImageComboBoxEditDruh1, "DruhCeny1", BCheckEditBlok1, "Blokovana1")
                NabindujPolia(navyseNeviaz,
                              BCalcEditCenaBezDph2, "CenaBezDph2", BCalcEditCenaSDph2, "CenaDph2", BCalcEditCenaBezDph2S, "CenaBezDph2S", BCalcEditCenaSDph2S, "CenaDph2S", BDateEditPlatnostCeny2, "PlatnostCeny2", Nothing, "", BImageComboBoxEditDruh2, "DruhCeny2", BCheckEditBlok2, "Blokovana2")
                NabindujPolia(navyseNeviaz,
                              BCalcEditCenaBezDph3, "CenaBezDph3", BCalcEditCenaSDph3, "CenaDph3", BCalcEditCenaBezDph3S, "CenaBezDph3S", BCalcEditCenaSDph3S, "CenaDph3S", BDateEditPlatnostCeny3, "PlatnostCeny3", Nothing, "", BImageComboBoxEditDruh3, "DruhCeny3", BCheckEditBlok3, "Blokovana3")
                NabindujPolia(navyseNeviaz,
                              BCalcEditCenaBezDph4, "CenaBezDph4", BCalcEditCenaSDph4, "CenaDph4", BCalcEditCenaBezDph4S, "CenaBezDph4S", BCalcEditCenaSDph4S, "CenaDph4S", BDateEditPlatnostCeny4, "PlatnostCeny4", Nothing, "", BImageComboBoxEditDruh4, "DruhCeny4", BCheckEditBlok4, "Blokovana4")
                NabindujPolia(navyseNeviaz,
                              BCalcEditCenaBezDph5, "CenaBezDph5", BCalcEditCenaSDph5, "CenaDph5", BCalcEditCenaBezDph5S, "CenaBezDph5S", BCalcEditCenaSDph5S, "CenaDph5S", BDateEditPlatnostCeny5, "PlatnostCeny5", Nothing, "", BImageComboBoxEditDruh5, "DruhCeny5", BCheckEditBlok5, "Blokovana5")
                NabindujPolia(navyseNeviaz,
                              BCalcEditCenaBezDph6, "CenaBezDph6", BCalcEditCenaSDph6, "CenaDph6", BCalcEditCenaBezDph6S, "CenaBezDph6S", BCalcEditCenaSDph6S, "CenaDph6S", BDateEditPlatnostCeny6, "PlatnostCeny6", Nothing, "", BImageComboBoxEditDruh6, "DruhCeny6", BCheckEditBlok6, "Blokovana6")
                NabindujPolia(navyseNeviaz,
                              BCalcEditCenaBezDph7, "CenaBezDph7", BCalcEditCenaSDph7, "CenaDph7", BCalcEditCenaBezDph7S, "CenaBezDph7S", BCalcEditCenaSDph7S, "CenaDph7S", BDateEditPlatnostCeny7, "PlatnostCeny7", Nothing, "", BImageComboBoxEditDruh7, "DruhCeny7", BCheckEditBlok7, "Blokovana7")
                NabindujPolia(navyseNeviaz,
                              BCalcEditCenaBezDph8, "CenaBezDph8", BCalcEditCenaSDph8, "CenaDph8", BCalcEditCenaBezDph8S, "CenaBezDph8S", BCalcEditCenaSDph8S, "CenaDph8S", BDateEditPlatnostCeny8, "PlatnostCeny8", Nothing, "", BImageComboBoxEditDruh8, "DruhCeny8", BCheckEditBlok8, "Blokovana8")
            End If

            ' lMJVPServerCollSouSun is the data source for the unit lookups in PripojCenyMJ. It is
            ' assigned only when ViacMJ is on; otherwise it keeps whatever value it had before.
            If NastaveniaOasis.ViacMJ Then
                lMJVPServerCollSouSun = GetLKatalog().VydajoveMJ
            End If
            ' A unit count of zero or less is written back as 1 before the editor is bound, so a
            ' stored 0 or -2 shows and saves as 1.
            If oKatalog.PocetMJ <= 0 Then
                oKatalog.PocetMJ = 1
            End If
            ' Enabled follows the setting only, so with PovolitPocetMJ off the count stays visible
            ' but cannot be edited.
            Me.BCalcEditPocetMJ.Enabled = NastaveniaOasis.PovolitPocetMJ
            ofrmEditDetail.BindXpoTextEdit(BCalcEditPocetMJ, (If(lSomKatalog, "", "Katalog.")) & "PocetMJ")
            ' The null-conditional chain keeps a missing catalogue or unit from throwing, and the
            ' concatenation turns the result into text rather than Nothing.
            Me.lblZaMJ.Text = oKatalog?.MJ?.Kod & ""

            ' Without MelvoRo, the purchase price-list label, both of its price fields and its
            ' spacer are all hidden together.
            If ofrmEditDetail.AplikaciaData.SpolocneAppData.MelvoRo Then
                ' With MelvoRo set, the purchase price-list items are left as they are and
                ' NastavNakupnyCennik sets them up.
                NastavNakupnyCennik()
            Else
                Me.SimpleLabelItemNakupnyCennik.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Me.BLayoutControlItemNakupnyCennikCenaBezDPH.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Me.BLayoutControlItemNakupnyCennikCenaSDPH.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Me.BEmptySpaceItemNakupnyCennikSpace.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

            ' The label, the editor item and the spacer for the recommended markup are shown or
            ' hidden together as one group.
            Dim plLayouts = New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleLabelItemDoporucenaPrirazka, Me.layDoporucenaPrirazka, Me.BEmptySpaceItemDoporucenaPrirazka}
            If ADE.SpolocneAppDataEcoSun.Telbevel Then
                plLayouts.SetVisibility(True, True)

                ' The editor is bound only when Telbevel is set; when the group is hidden, no
                ' binding is made.
                ofrmEditDetail.BindXpoTextEdit(BCalcEditDoporucenaPrirazka, (If(lSomKatalog, "", "Katalog.")) & "DoporucenaPrirazka")
                ' The editor stays visible and bound even without the
                ' "FENREVEL_ZmenaDoporucenejPrirazky" right, but it becomes read-only when that
                ' access equals Zaziadny.
                BCalcEditDoporucenaPrirazka.ReadOnly = ADE.AktualnyUzivatel.Pristup("FENREVEL_ZmenaDoporucenejPrirazky") = ePristup.Zaziadny

                ' This applies the same two-decimal mask that markup editors use.
                NastavPrirazky(BCalcEditDoporucenaPrirazka)
            Else
                plLayouts.SetVisibility(False, False)
            End If

            ' Outside Prineren installations, K1 to K8 are left unbound.
            If ofrmEditDetail.AplikaciaData.SpolocneAppData.Prineren Then
                ' The constants bind at the root path for a catalogue record or when a suffix is
                ' given, and otherwise under "Katalog.". Unlike the price fields, they never get
                ' navyseNeviaz appended and do not use prefix.
                If lSomKatalog Or navyseNeviaz.IsNotEmpty() Then
                    ofrmEditDetail.BindXpoTextEdit(BCalcEditK1, "Konstanta1")
                    ofrmEditDetail.BindXpoTextEdit(BCalcEditK2, "Konstanta2")
                    ofrmEditDetail.BindXpoTextEdit(BCalcEditK3, "Konstanta3")
                    ofrmEditDetail.BindXpoTextEdit(BCalcEditK4, "Konstanta4")
                    ofrmEditDetail.BindXpoTextEdit(BCalcEditK5, "Konstanta5")
                    ofrmEditDetail.BindXpoTextEdit(BCalcEditK6, "Konstanta6")
                    ofrmEditDetail.BindXpoTextEdit(BCalcEditK7, "Konstanta7")
                    ofrmEditDetail.BindXpoTextEdit(BCalcEditK8, "Konstanta8")
                Else
                    ofrmEditDetail.BindXpoTextEdit(BCalcEditK1, "Katalog.Konstanta1")
                    ofrmEditDetail.BindXpoTextEdit(BCalcEditK2, "Katalog.Konstanta2")
                    ofrmEditDetail.BindXpoTextEdit(BCalcEditK3, "Katalog.Konstanta3")
                    ofrmEditDetail.BindXpoTextEdit(BCalcEditK4, "Katalog.Konstanta4")
                    ofrmEditDetail.BindXpoTextEdit(BCalcEditK5, "Katalog.Konstanta5")
                    ofrmEditDetail.BindXpoTextEdit(BCalcEditK6, "Katalog.Konstanta6")
                    ofrmEditDetail.BindXpoTextEdit(BCalcEditK7, "Katalog.Konstanta7")
                    ofrmEditDetail.BindXpoTextEdit(BCalcEditK8, "Katalog.Konstanta8")
                End If
            End If

        End Sub

        ''' <summary>
        ''' Binds a unit lookup to the member with "!" appended, under the same root-or-"Katalog."
        ''' rule as the other fields. It takes its list from lMJVPServerCollSouSun, so it depends on
        ''' NabindujPolia having filled that field when ViacMJ is on.
        ''' </summary>
        Private Sub PripojCenyMJ(pbLookUpEditMJ As bLookUpEdit, member As String)
            ofrmEditDetail.BindXpoLookup(pbLookUpEditMJ, "DefiniciaMJ", lMJVPServerCollSouSun, (If(lSomKatalog, "", "Katalog.")) & member & "!", "DefiniciaMJ")
            ' With no unit chosen, the editor shows this fixed caption instead of a blank.
            CType(pbLookUpEditMJ.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit).NullText = "Hlavná MJ"
        End Sub


        ''' <summary>
        ''' Formats a markup editor as a number with two decimals. Because the mask is also the
        ''' display format, a value of 12.5 shows as 12.50 both while editing and while not editing.
        ''' It also sets the control's own NezobrazovatNulu flag.
        ''' </summary>
        Private Sub NastavPrirazky(BCalcEditPrirazka As bCalcEdit)
            CType(BCalcEditPrirazka.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "n2"
            CType(BCalcEditPrirazka.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
            BCalcEditPrirazka.NezobrazovatNulu = True
        End Sub

        ''' <summary>
        ''' Applies the per-level settings from NastaveniaOasis to each of the eight price levels.
        ''' Each call passes the level number as text, that level's markup label, move button,
        ''' markup editor, date editor and currency label, and that level's price character, markup
        ''' and currency. The rounding setting is the same for all eight levels.
        ''' </summary>
        Public Sub NastavFormaPoli()
            nastavpolia("1", Me.BLabelPrirRealna1, BCheckButtonPresunCenu1, BCalcEditPrirazka1, BDateEditPlatnostCeny1, NastaveniaOasis.CharakterCeny1, NastaveniaOasis.PrirazkaCeny1, NastaveniaOasis.ZaokruhleniePredajnychCien, SiLabelMenaC1, NastaveniaOasis.MenaCeny1)
            nastavpolia("2", Me.BLabelPrirRealna2, BCheckButtonPresunCenu2, BCalcEditPrirazka2, BDateEditPlatnostCeny2, NastaveniaOasis.CharakterCeny2, NastaveniaOasis.PrirazkaCeny2, NastaveniaOasis.ZaokruhleniePredajnychCien, SiLabelMenaC2, NastaveniaOasis.MenaCeny2)
            nastavpolia("3", Me.BLabelPrirRealna3, BCheckButtonPresunCenu3, BCalcEditPrirazka3, BDateEditPlatnostCeny3, NastaveniaOasis.CharakterCeny3, NastaveniaOasis.PrirazkaCeny3, NastaveniaOasis.ZaokruhleniePredajnychCien, SiLabelMenaC3, NastaveniaOasis.MenaCeny3)
            nastavpolia("4", Me.BLabelPrirRealna4, BCheckButtonPresunCenu4, BCalcEditPrirazka4, BDateEditPlatnostCeny4, NastaveniaOasis.CharakterCeny4, NastaveniaOasis.PrirazkaCeny4, NastaveniaOasis.ZaokruhleniePredajnychCien, SiLabelMenaC4, NastaveniaOasis.MenaCeny4)
            nastavpolia("5", Me.BLabelPrirRealna5, BCheckButtonPresunCenu5, BCalcEditPrirazka5, BDateEditPlatnostCeny5, NastaveniaOasis.CharakterCeny5, NastaveniaOasis.PrirazkaCeny5, NastaveniaOasis.ZaokruhleniePredajnychCien, SiLabelMenaC5, NastaveniaOasis.MenaCeny5)
            nastavpolia("6", Me.BLabelPrirRealna6, BCheckButtonPresunCenu6, BCalcEditPrirazka6, BDateEditPlatnostCeny6, NastaveniaOasis.CharakterCeny6, NastaveniaOasis.PrirazkaCeny6, NastaveniaOasis.ZaokruhleniePredajnychCien, SiLabelMenaC6, NastaveniaOasis.MenaCeny6)
            nastavpolia("7", Me.BLabelPrirRealna7, BCheckButtonPresunCenu7, BCalcEditPrirazka7, BDateEditPlatnostCeny7, NastaveniaOasis.CharakterCeny7, NastaveniaOasis.PrirazkaCeny7, NastaveniaOasis.ZaokruhleniePredajnychCien, SiLabelMenaC7, NastaveniaOasis.MenaCeny7)
            nastavpolia("8", Me.BLabelPrirRealna8, BCheckButtonPresunCenu8, BCalcEditPrirazka8, BDateEditPlatnostCeny8, NastaveniaOasis.CharakterCeny8, NastaveniaOasis.PrirazkaCeny8, NastaveniaOasis.ZaokruhleniePredajnychCien, SiLabelMenaC8, NastaveniaOasis.MenaCeny8)
            ' After all eight levels are set up, prices are refreshed starting from level "1",
            ' with the second argument False.
            RefreshCien("1", False)
        End Sub

    End Class
End Namespace
