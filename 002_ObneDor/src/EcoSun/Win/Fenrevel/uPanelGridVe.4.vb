' Sets up the ribbon of the grid that lists issued documents, and keeps its menu captions in step
' with the focused document. PoInit decides visibility from module flags, global settings,
' customer flags, the panel mode and licences. It then sets Enabled from the current user's access
' rights. ZmenVolbyMenuFunkcie runs after that and again on each refresh event, so it has the last
' word on the collective-invoice buttons and the two toggle captions. The class also acts as the
' fiscal-printer form for the app: it hands out the shared FiscalEcoSun and starts it before a
' sale. Option Compare Text makes every `=` string comparison here ignore case, including the
' column field-name checks and the empty-path check.
Option Compare Text

Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridVe
    Inherits ObneDor.Fw.Win.uPanelGrid
    Implements ObneDor.EcoSun.Data.iFiscalEcoSunForm

    ''' <summary>
    ''' The base PoInit runs first, so every visibility or Enabled value below overrides whatever
    ''' the base grid set up.
    ''' </summary>
    Public Overrides Sub PoInit()
        MyBase.PoInit()
        ' Binds the e-invoice send-state column to an image combo. Each image key pairs with one
        ' value of eEfakturaStavOdoslaniaVE, from the resource manager passed in.
        AddImageComboPicturesInColumnEnum("eFakturaStavOdoslania", GetType(eEfakturaStavOdoslaniaVE), {"warning", "NavBarImgSmall", "Action_Deny", "Action_Grant", "zmeskane"}, My.Resources.Resources.ResourceManager)

        If Not oAplikaciaData.DajViditelnost("ProModulySchvalovanie") Then
            BarButtonItemSchvalenie.Visibility = BarItemVisibility.Never
            BarButtonItemZobrazitSchvalovanie.Visibility = BarItemVisibility.Never
        End If

        ' The PDF-mailing button appears only when the BaseLinker module is on.
        BarButtonItemZaslanieFakturPDF.Visibility = If(CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.FenrevelModulyBaseLinker, BarItemVisibility.Always, BarItemVisibility.Never)
        ' Visible when BaseLinker is off, or when the Baz flag is set. For example, BaseLinker on
        ' with Baz off gives Never, and BaseLinker on with Baz on gives Always.
        BarButtonItemOpravaFakturBaz.Visibility = If(Not CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.FenrevelModulyBaseLinker OrElse ADE.SpolocneAppDataEcoSun.Baz, BarItemVisibility.Always, BarItemVisibility.Never)

        BarButtonItemKontroloaPDFNaBASE.Visibility = If(CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.FenrevelModulyBaseLinker, BarItemVisibility.Always, BarItemVisibility.Never)

        BarSubItemFunkcieBase.Visibility = BarItemVisibility.Always
        BarButtonItemNastavenia.Visibility = BarItemVisibility.Always
        BarButtonItemZamknutDoklad.Visibility = BarItemVisibility.Always
        BarButtonItemOdomknutDoklad.Visibility = BarItemVisibility.Always

        ' Collective-invoice items follow the module flag. The date-change variant also needs the
        ' explicit Povoleny right, and it is forced hidden whenever the module itself is off.
        If oAplikaciaData.DajViditelnost("FenrevelModulyZberFA") Then
            BarButtonItemGenZber.Visibility = BarItemVisibility.Always
            BarHeaderItemZberneDoklady.Visibility = BarItemVisibility.Always
            BarButtonUkazZberFADL.Visibility = BarItemVisibility.Always

            If Uow.AplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_ZBERFAZMENDATUMOV") = ePristup.Povoleny Then
                BarButtonItemGenZberZmenaDatumov.Visibility = BarItemVisibility.Always
            Else
                BarButtonItemGenZberZmenaDatumov.Visibility = BarItemVisibility.Never
            End If

        Else
            BarButtonItemGenZber.Visibility = BarItemVisibility.Never
            BarHeaderItemZberneDoklady.Visibility = BarItemVisibility.Never
            BarButtonUkazZberFADL.Visibility = BarItemVisibility.Never
            BarButtonItemGenZberZmenaDatumov.Visibility = BarItemVisibility.Never
        End If

        ' `Or` evaluates both sides. The accounting items hide when the module is off or the right
        ' is exactly Zablokovany; any other access value leaves them as they were.
        If Not oAplikaciaData.DajViditelnost("FenrevelModulyUctovanie") Or oAplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_Uctovanie") = ePristup.Zablokovany Then
            BarButtonGenerAutoPredkonta.Visibility = BarItemVisibility.Never
            BarButtonPredkontDokladu.Visibility = BarItemVisibility.Never
            BarHeaderItemUct.Visibility = BarItemVisibility.Never
        End If

        If Not ADE.SpolocneAppData.Moduly.Shop Then
            BarButtonItemPrevodSHOP.Visibility = BarItemVisibility.Never
            BarButtonItemPrevodSHOPZmenaPlatidiel.Visibility = BarItemVisibility.Never
        End If

        ' Cash payment needs both the Shop and the Pu module, so losing either one hides it.
        If Not ADE.SpolocneAppData.Moduly.Shop OrElse Not ADE.SpolocneAppData.Moduly.Pu Then
            BarButtonItemUhradaHotovostna.Visibility = BarItemVisibility.Never
        End If

        If Not ADE.Nastavenia.Global.FenrevelModulyGLS Then BarSubItemGLS.Visibility = BarItemVisibility.Never

        If Not ADE.Nastavenia.Global.FenrevelModulyUPS Then BarSubItemUPS.Visibility = BarItemVisibility.Never
        If Not ADE.Nastavenia.Global.FenrevelModulySPS Then BarSubItemSPS.Visibility = BarItemVisibility.Never
        If Not ADE.Nastavenia.Global.FenrevelModulyDPD Then BarSubItemDPD.Visibility = BarItemVisibility.Never
        If Not ADE.Nastavenia.Global.FenrevelModuly123kurier Then BarSubItem123kurier.Visibility = BarItemVisibility.Never
        If Not ADE.Nastavenia.Global.FenrevelModulyRozvozy Then BarButtonItemRozvozy.Visibility = BarItemVisibility.Never
        If Not ADE.Nastavenia.Global.ProModulySchvalovanie Then
            BarButtonItemSchvalenie.Visibility = BarItemVisibility.Never
            BarButtonItemZobrazitSchvalovanie.Visibility = BarItemVisibility.Never
        End If

        ' When the SDS service is Xml, only the XML-generation item is shown. Any other service
        ' shows the package-count and both API items instead. None of these matters unless the SDS
        ' module is on, because the whole submenu hides otherwise.
        Dim lJeSDS_Interne = (ADE.Nastavenia.GlobalOasis.SdsSluzba = eSdsSluzba.Xml)
        If ADE.Nastavenia.Global.FenrevelModulySDS Then
            BarSubItemSDS.Visibility = BarItemVisibility.Always
            BarButtonItemSDS_GenerovanieXML.Visibility = If(lJeSDS_Interne, BarItemVisibility.Always, BarItemVisibility.Never)
            BarButtonItemSDSpocetBalikov.Visibility = If(lJeSDS_Interne, BarItemVisibility.Never, BarItemVisibility.Always)
            BarButtonItemSdsObjednavkaPrepravyAPI.Visibility = If(lJeSDS_Interne, BarItemVisibility.Never, BarItemVisibility.Always)
            BarButtonItemSdsNacitanieStavuBalikovAPI.Visibility = If(lJeSDS_Interne, BarItemVisibility.Never, BarItemVisibility.Always)
        Else
            BarSubItemSDS.Visibility = BarItemVisibility.Never
        End If

        If Not ADE.Nastavenia.Global.FenrevelModulyPacketa Then BarSubItemPacketa.Visibility = BarItemVisibility.Never
        If Not ADE.Nastavenia.Global.FenrevelModulyCalririo Then BarSubItemCalririo.Visibility = BarItemVisibility.Never
        BarSubItem123kurierCZ.Visibility = BarItemVisibility.Never


        If Not ADE.SpolocneAppDataEcoSun.Obvofen Then BarButtonItemUhradaCezRoFiscal.Visibility = BarItemVisibility.Never
        If Not ADE.SpolocneAppDataEcoSun.Zaldenia Then BarButtonEmailPoklesObratu.Visibility = BarItemVisibility.Never
        If Not ADE.SpolocneAppDataEcoSun.GLS Then BarButtonItemZaskladnenie.Visibility = BarItemVisibility.Never
        If Not ADE.SpolocneAppDataEcoSun.Pelmevex Then BarButtonItemImportPelmevexFV.Visibility = BarItemVisibility.Never
        If Not ADE.SpolocneAppDataEcoSun.Obrarel Then BarButtonItemExportObrarelVp.Visibility = BarItemVisibility.Never
        If Not ADE.SpolocneAppDataEcoSun.Sytemex Then BarButtonItemSytemex.Visibility = BarItemVisibility.Never


        If Not ADE.SpolocneAppDataEcoSun.Pririlio Then
            ' When the PDF output path is empty, the two PDF items are hidden. The caption is
            ' still changed either way, as long as the Pririlio flag is off.
            If ADE.Nastavenia.GlobalOasis.CestaPreGenerovaniePDF = String.Empty Then
                BarButtonItemFVaPrilohy.Visibility = BarItemVisibility.Never
                BarButtonItemGenerovatPDF_DL.Visibility = BarItemVisibility.Never
            End If
            BarButtonItemFVaPrilohy.Caption = "Generovať PDF faktúry"
        End If

        BarButtonItemGenerovatPDF_DL_PrinoRel.Visibility = If(PrinoRelPodpisovaniePDF.JeNastavene(ADE), BarItemVisibility.Always, BarItemVisibility.Never)
        Dim lRezimEditJeZiaden As Boolean = True
        ' HromadnaZmena is only ever switched on here, and only outside read-only mode. In
        ' read-only mode it keeps whatever visibility it already had.
        If Not Rezim = ePanelRezim.ReadOnly Then BarButtonItemHromadnaZmena.Visibility = BarItemVisibility.Always

        If Not ADE.SpolocneAppDataEcoSun.Pelvino Then
            BarButtonItemVytvoritFANaPelvinoCZ.Visibility = BarItemVisibility.Never
        End If

        ' `And` evaluates both flags. The button hides only when Dobrota and Alnovel are both off.
        If Not ADE.SpolocneAppDataEcoSun.Dobrota And Not ADE.SpolocneAppDataEcoSun.Alnovel Then
            BarButtonItemEsoDobrota.Visibility = BarItemVisibility.Never
        End If

        If Not ADE.SpolocneAppDataEcoSun.Velvovik Then
            BarButtonItemPriradenieSSCCNaDL.Visibility = BarItemVisibility.Never
        End If
        ' The button hides when TerminalEan.VratJeZapnuty returns True and shows when it returns
        ' False.
        BarButtonItemTerminalEan.Visibility = If(TerminalEan.VratJeZapnuty(CType(oAplikaciaData, AplikaciaDataEcosun)), BarItemVisibility.Never, BarItemVisibility.Always)

        ' DC_Postfix.Equals is an ordinary String.Equals call, so it compares case-sensitively
        ' even under Option Compare Text. Only "VEDL" with the MNP flag shows the FTP item.
        If ADE.SpolocneAppDataEcoSun.MNP AndAlso Me.DC_Postfix.Equals("VEDL") Then
            BarButtonItemPoslatNaFTP.Visibility = BarItemVisibility.Always
        Else
            BarButtonItemPoslatNaFTP.Visibility = BarItemVisibility.Never
        End If

        ' All six expedition and invoicing buttons hide together when the Baz flag is set.
        BarButtonItemKontrolaDL.Visibility = If(ADE.SpolocneAppDataEcoSun.Baz, BarItemVisibility.Never, BarItemVisibility.Always)
        BarButtonItemGenerovatFA.Visibility = If(ADE.SpolocneAppDataEcoSun.Baz, BarItemVisibility.Never, BarItemVisibility.Always)
        BarButtonItemZrusitPrepravu.Visibility = If(ADE.SpolocneAppDataEcoSun.Baz, BarItemVisibility.Never, BarItemVisibility.Always)
        BarButtonItemHromadneOdoslanie.Visibility = If(ADE.SpolocneAppDataEcoSun.Baz, BarItemVisibility.Never, BarItemVisibility.Always)
        BarButtonItemExpediciaMail.Visibility = If(ADE.SpolocneAppDataEcoSun.Baz, BarItemVisibility.Never, BarItemVisibility.Always)
        BarButtonItemExpeduj.Visibility = If(ADE.SpolocneAppDataEcoSun.Baz, BarItemVisibility.Never, BarItemVisibility.Always)

        BarButtonItemImportVelvafen.Visibility = If(ADE.SpolocneAppDataEcoSun.Torbevan, BarItemVisibility.Never, BarItemVisibility.Always)

        ' Only the exact Povoleny value enables an item; every other access value disables it.
        ' These rights control Enabled, not Visibility, so a hidden button still carries the right
        ' state if a later step shows it.
        Dim ljePovoleny_FENREVEL_UhradyFV As Boolean = ADE.AktualnyUzivatel.Pristup("FENREVEL_UhradyFV") = ePristup.Povoleny
        Dim ljePovoleny_FENREVEL_PrevodFVDoShop As Boolean = (oAplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_PrevodFVDoShop") = ePristup.Povoleny)
        Dim lJePovoleny_FENREVEL_ZberFakt As Boolean = (oAplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_ZberFakt") = ePristup.Povoleny)
        Dim lJePovoleny_FENREVEL_KategorFakt As Boolean = (oAplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_KategorFakt") = ePristup.Povoleny)
        Dim lJePovoleny_FENREVEL_PrecislovanieOVPFD As Boolean = (ADE.AktualnyUzivatel.Pristup("FENREVEL_PrecislovanieOVPFD") = ePristup.Povoleny)
        Dim lJePovoleny_FENREVEL_DobropisFakt As Boolean = (oAplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_DobropisFakt") = ePristup.Povoleny)
        Dim lJePovoleny_FENREVEL_NulovatDokl As Boolean = (oAplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_NulovatDokl") = ePristup.Povoleny)

        BarButtonItemUhrada.Enabled = ljePovoleny_FENREVEL_UhradyFV
        BarButtonItemUhradaCezRoFiscal.Enabled = ljePovoleny_FENREVEL_UhradyFV
        BarButtonItemSaldo.Enabled = ljePovoleny_FENREVEL_UhradyFV
        BarButtonItemUhradaHotovostna.Enabled = ljePovoleny_FENREVEL_UhradyFV
        BarButtonItemPrevodSHOP.Enabled = ljePovoleny_FENREVEL_PrevodFVDoShop
        BarButtonItemGenZber.Enabled = lJePovoleny_FENREVEL_ZberFakt
        BarButtonItemKatDokl.Enabled = lJePovoleny_FENREVEL_KategorFakt
        BarButtonItemDokladPrecislovanie.Enabled = lJePovoleny_FENREVEL_PrecislovanieOVPFD
        BarButtonItemStrono.Enabled = lJePovoleny_FENREVEL_DobropisFakt
        BarButtonNulujDoklad.Enabled = lJePovoleny_FENREVEL_NulovatDokl

        '#54129
        RokVisible = False

        BarButtonItemPriraditNotifikaciaID.Visibility = If(ADE.SpolocneAppDataEcoSun.ElneNex, BarItemVisibility.Always, BarItemVisibility.Never)

        BarButtonItemGenerovatKorekciuVyroby.Visibility = If(ADE.SpolocneAppDataEcoSun.Quatavia, BarItemVisibility.Always, BarItemVisibility.Never)
        BarButtonItemZrusitKorekciuVyroby.Visibility = If(ADE.SpolocneAppDataEcoSun.Quatavia, BarItemVisibility.Always, BarItemVisibility.Never)


        ' Must come after the module checks above. In a selection window it hides the
        ' collective-invoice items even if the module flag showed them, and otherwise it sets
        ' UkazZberFADL and the toggle captions from the focused document.
        ZmenVolbyMenuFunkcie()

        jeEditFormPreNovyObjektOtvorenyPrvyKrat = True

        ' The EcoSun import item is shown outside developer mode; in developer mode it keeps its
        ' existing visibility.
        If Not ObneDor.Fw.Base.Systemove.VyvojarskyMod Then BarButtonItemImportEcoSun.Visibility = BarItemVisibility.Always

        btnExportEdiTxt11SsccKody.Visibility = If(ADE.SpolocneAppDataEcoSun.Velvovik, BarItemVisibility.Always, BarItemVisibility.Never)

        If ADE.Nastavenia.Global.EcoSunOnline Then
            BarButtonItemImportFVEcoSunOnline.Visibility = BarItemVisibility.Always
            BarHeaderItemEcoSunOnline.Visibility = BarItemVisibility.Always
        Else
            BarButtonItemImportFVEcoSunOnline.Visibility = BarItemVisibility.Never
            BarHeaderItemEcoSunOnline.Visibility = BarItemVisibility.Never
        End If

        ' Sending e-invoices and building their XML both need e-invoicing enabled and sending
        ' allowed. Importing e-invoice XML needs only the first flag.
        Dim leFakturaPovolena = If(ADE.Nastavenia.GlobalOasis.Efaktura AndAlso ADE.Nastavenia.GlobalOasis.eFakturyOdosielat, BarItemVisibility.Always, BarItemVisibility.Never)
        BarButtonItemOdoslatEfaktury.Visibility = leFakturaPovolena
        btnVytvoritEfakturaXml.Visibility = leFakturaPovolena

        btnImportovatEfakturaXmlDoVystavenych.Visibility = If(ADE.Nastavenia.GlobalOasis.Efaktura, BarItemVisibility.Always, BarItemVisibility.Never)

        ' The demo partner registration needs e-invoicing, the demo setting and a date before the
        ' fixed cutoff; all three must hold.
        Dim leFakturaDemo = If(Today < New Date(2026, 11, 30) AndAlso ADE.Nastavenia.GlobalOasis.Efaktura AndAlso ADE.Nastavenia.GlobalOasis.eFakturaDemo, BarItemVisibility.Always, BarItemVisibility.Never)
        btnEFakturaDemoRegistrujPartnera.Visibility = leFakturaDemo

        ' The e-invoice header is shown if at least one of its three items ended up visible, so it
        ' never appears above an empty group.
        BarHeaderItemEFaktura.Visibility = If(btnImportovatEfakturaXmlDoVystavenych.Visibility <> BarItemVisibility.Never OrElse leFakturaPovolena <> BarItemVisibility.Never OrElse leFakturaDemo <> BarItemVisibility.Never, BarItemVisibility.Always, BarItemVisibility.Never)

        ' Runs last, so a Mini licence hides these two items whatever the earlier steps decided.
        NastavMini()
    End Sub

    Private Sub NastavMini()
        If Licencie.Mini Then
            BarButtonItemPrepDoklad.Visibility = BarItemVisibility.Never
            BarButtonItemKatDokl.Visibility = BarItemVisibility.Never
        End If
    End Sub


    ''' <summary>
    ''' Both refresh events go through the same routine, so the captions and the collective-invoice
    ''' button follow the focused document after each reload.
    ''' </summary>
    Private Sub uGridkontrol_RefreshChildData() Handles Me.RefreshChildData
        uGridkontrol_Refresh()
    End Sub
    Private Sub uGridkontrol_RefreshDataFromParent() Handles Me.RefreshDataFromParent
        uGridkontrol_Refresh()
    End Sub

    Private Sub uGridkontrol_Refresh()
        ZmenVolbyMenuFunkcie()
    End Sub

    Public ReadOnly Property EditDoklad() As tDokladVE
        Get
            If FocusedObject Is Nothing Then Return Nothing
            Return FocusedObject
        End Get
    End Property

    ''' <summary>
    ''' Gives Nothing instead of throwing when the focused row is missing or is not a tDokladFS.
    ''' Callers must check for Nothing before using it.
    ''' </summary>
    Public ReadOnly Property EditDokladFS As tDokladFS
        Get
            Dim lDoklad As tDokladFS = Nothing
            If FocusedObject IsNot Nothing AndAlso TypeOf FocusedObject Is tDokladFS Then lDoklad = FocusedObject
            Return lDoklad
        End Get
    End Property


#Region "iFiscalEcoSunForm"

    ''' <summary>
    ''' Returns oAplikaciaData typed as AplikaciaDataEcosun, which PoInit relies on for the
    ''' EcoSun-specific flags and settings.
    ''' </summary>
    ReadOnly Property ADE As AplikaciaDataEcosun Implements iFiscalEcoSunForm.ADE
        Get
            Return oAplikaciaData
        End Get
    End Property


    'Read-only prívlastok pre FiscalEcosun
    '--------------------------------------
    Public Overloads ReadOnly Property Fiscal As FiscalEcoSun Implements iFiscalEcoSunForm.Fiscal
        Get
            ' Fetched again from the shared app data on every access, with the same False argument
            ' each time; nothing is cached in this panel.
            Return ADE.SpolocneAppDataEcoSun.Fiscal(False)
        End Get
    End Property

    ''' <summary>
    ''' Returns True only when the printer starts and also reports that a sale is possible. On
    ''' failure the user sees a message and the method returns False.
    ''' </summary>
    Public Function FiscalInicializacia() As Boolean Implements iFiscalEcoSunForm.FiscalInicializacia
        Dim lPopisPrip As String = String.Empty

        ' The wait indicator wraps only the Start call. It is closed only if the display setting
        ' still returns True when checked the second time.
        If Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then AplikaciaWin.WaitKolieskoAKratkyTextStart(FiscalEcoSun.ZobrazovaneWaitATextNadpisStart, FiscalEcoSun.ZobrazovaneWaitATextTextStart, Me.FindForm())
        Dim lVysledok As Boolean = Fiscal.Start(ADE, False, lPopisPrip)
        If Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then AplikaciaWin.WaitKolieskoAKratkyTextEnd()

        ' Shows lPopisPrip, the text that Start may have filled in, as a block message.
        If Not lVysledok Then
            Info.Zakaz(lPopisPrip)
            Return False
        End If

        If Not Fiscal.JeMoznyPredaj Then
            Info.Vystraha("Fiškálna tlačiareň nie je v stave umožnujúci predaj!")
            Return False
        End If
        Return True
    End Function

#End Region


    ''' <summary>
    ''' In a selection window the collective-invoice items are always hidden. Otherwise the focused
    ''' document is cast to tDokladPEVE, tDokladFenrevelShop and tDokladFS, so it must be of all those
    ''' types.
    ''' </summary>
    Private Sub ZmenVolbyMenuFunkcie()
        ' SomVinomOkne takes priority: in that mode the focused document is never inspected, so
        ' none of the casts below can run.
        If SomVinomOkne Then
            BarButtonItemGenZber.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonUkazZberFADL.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        Else
            ' With no focused row, the method leaves the button and both captions as they were
            ' last set.
            If EditDoklad Is Nothing Then Exit Sub

            ' `Or` evaluates both sides. The button shows for any document that is not a plain
            ' Doklad, or for a plain one that is linked to a collective invoice.
            If CType(EditDoklad, tDokladPEVE).TypZbernehoDokladu <> eTypZbernyDoklad.Doklad _
            Or EditDoklad.ZbernaFa IsNot Nothing Then
                BarButtonUkazZberFADL.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            Else
                BarButtonUkazZberFADL.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            ZmenaPopisuNulujObnov()

            ZmenaPopisuVyradZaradSklad()

        End If
    End Sub

    ''' <summary>
    ''' The caption names the reverse of the current state, so the same button both zeroes a
    ''' document and restores a zeroed one.
    ''' </summary>
    Private Sub ZmenaPopisuNulujObnov()
        If CType(EditDoklad, tDokladFenrevelShop).DokladNulovany Then
            BarButtonNulujDoklad.Caption = "Obnoviť nulovaný doklad"
        Else
            BarButtonNulujDoklad.Caption = "Vynulovať doklad"
        End If
    End Sub

    ''' <summary>
    ''' Works the same way for stock: a document already taken out of stock offers to put it back
    ''' in, and one still in stock offers to take it out.
    ''' </summary>
    Private Sub ZmenaPopisuVyradZaradSklad()
        If CType(EditDoklad, tDokladFS).VyradenyZoSkladu Then
            BarButtonItemVyraditZoSkladu.Caption = "Zaradiť do skladu"
        Else
            BarButtonItemVyraditZoSkladu.Caption = "Vyradiť zo skladu"
        End If
    End Sub

    ''' <summary>
    ''' Pairs the clicked column with a second field through SetColumnSorting, and the pairs differ
    ''' by mode. In Predajny mode, sorting by organisation name pairs with Datum, and Typ.Kod or
    ''' Datum pair with Cislo. Otherwise most date columns pair with CisloFa, and the "Saldo.U"
    ''' balance pairs with DatumSplatnosti. Any other column gets no call here. Field names are
    ''' compared with `=`, so case is ignored.
    ''' </summary>
    Protected Overrides Sub OnColumnSorting(ByVal column As DevExpress.XtraGrid.Columns.GridColumn)
        If FaSkl = eFaSkl.Predajny Then
            If column.FieldName = String.Format("{0}.{1}", NameOf(tDokladVE.Organizacia), NameOf(tOrganizacia.Nazov)) Then
                SetColumnSorting(column, NameOf(tDokladVE.Datum))
            ElseIf column.FieldName = String.Format("{0}.{1}", NameOf(tDokladVE.Typ), NameOf(tTypDokladu.Kod)) Then
                SetColumnSorting(column, NameOf(tDokladVE.Cislo))
            ElseIf column.FieldName = NameOf(tDokladVE.Datum) Then
                SetColumnSorting(column, NameOf(tDokladVE.Cislo))
            End If
        Else
            If column.FieldName = String.Format("{0}.{1}", NameOf(tDoklad.Organizacia), NameOf(tOrganizacia.Nazov)) Then
                SetColumnSorting(column, NameOf(tDoklad.DatumV))
            ElseIf column.FieldName = String.Format("{0}.{1}", NameOf(tDokladVE.Typ), NameOf(tTypDokladu.Kod)) Then
                SetColumnSorting(column, NameOf(tDokladVE.CisloFa))
            ElseIf column.FieldName = "Saldo.U" Then
                SetColumnSorting(column, NameOf(tDokladVE.DatumSplatnosti))
            ElseIf column.FieldName = NameOf(tDokladVE.DatumSplatnosti) Then
                SetColumnSorting(column, NameOf(tDokladVE.CisloFa))
            ElseIf column.FieldName = NameOf(tDoklad.DatumV) Then
                SetColumnSorting(column, NameOf(tDokladVE.CisloFa))
            ElseIf column.FieldName = NameOf(tDokladVE.Datum) Then
                SetColumnSorting(column, NameOf(tDokladVE.CisloFa))
            ElseIf column.FieldName = NameOf(tDokladVE.DatumDanPln) Then
                SetColumnSorting(column, NameOf(tDokladVE.CisloFa))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any object that is not a tDokladVE is ignored. For a tDokladVE, VytlacDokladVE is called
    ''' three times with the same arguments except the first, which goes 1, then 3, then 2 in that
    ''' order.
    ''' </summary>
    Public Overrides Sub UdalostTlacePoNovom(ByVal lobjektEditacie As ObneDor.Fw.Data.XPObjectObneDor)
        Dim lDoklad As tDokladVE = Nothing
        If TypeOf lobjektEditacie Is tDokladVE Then lDoklad = CType(lobjektEditacie, tDokladVE)
        If lDoklad Is Nothing Then Exit Sub
        SpolFunES.VytlacDokladVE(1, eTlacCezKlaves.Shift_KlavesaS, Me, lDoklad, Nothing, False, False, 132)
        SpolFunES.VytlacDokladVE(3, eTlacCezKlaves.Shift_KlavesaS, Me, lDoklad, Nothing, False, False, 132)
        SpolFunES.VytlacDokladVE(2, eTlacCezKlaves.Shift_KlavesaS, Me, lDoklad, Nothing, False, False, 132)
    End Sub


End Class
End Namespace
