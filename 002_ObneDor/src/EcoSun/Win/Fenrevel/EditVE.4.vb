' Sets up the edit form for a document edited as EditDokladVE, cast to tDokladPEVE, as a partial
' class over EditDokladExterny. InitProperties hands the designer controls to the p-prefixed
' members and binds the other controls to properties of the edited XPO object. It then shows or
' hides layout items according to customer flags, global module settings, licences and user
' rights, and finally calls InitPropertiesBase and InitPanels. The document object receives
' callbacks from here for PDF generation, the customer-card discount question and credit info.
' Deliveries can be started from a toolbar button or Ctrl+R, but only once the document is saved.
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views.Base
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Grid
Imports System.ComponentModel
Imports TaxisDrvAPI.Duties.InputType
Imports ObneDor.EcoSun.Data.DogROZ
Imports ObneDor.EcoSun.Win.Elcomm
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.Data.Filtering


Namespace EcoSun.Win.Fenrevel
Partial Public Class EditVE
    Inherits EditDokladExterny
    Implements iFiscalEcoSunForm

#Region "Funkcie"

    ''' <summary>
    ''' Every p-prefixed member is assigned before InitPropertiesBase and InitPanels are called at
    ''' the end of this method. An assignment moved below those calls would not be set while they
    ''' run.
    ''' </summary>
    Private Sub InitProperties()
        Me.pBTextEditClenskyStat = Me.BTextEditClenskyStat

        Me.pBLayoutControlItemCisloObj = Me.BLayoutControlItemCisloObj
        Me.pBLabelControlMarza = Me.BLabelControlMarza
        Me.pBLayoutControlItemMarza = Me.BLayoutControlItemMarza
        Me.pSplitterItemPolozky = Me.SplitterItemPolozky
        Me.pBImageComboDphVypocet = Me.BImageComboDphVypocet
        Me.pCalcEditCelkovaHmotnost = Me.BCalcEditCelkovaHmotnost
        Me.pCalcEditCelkovyObjem = Me.BCalcEditCelkovyObjem
        Me.pBCalcEditPlocha = Me.BCalcEditPlocha
        Me.pBCheckEditZadatVelicinyManualne = Me.BCheckEditZadatVelicinyManualne

        Me.pCalcEditTrvanieVykladky = Me.BCalcEditTrvanieVykladky
        Me.pbTextEditPopis = Me.BTextEditPopis
        Me.pXtraTabControl = Me.XtraTabControl1
        Me.pTabPagePolozky = Me.TabPagePolozky
        Me.pbLookUpTypDokladu = Me.BLookUpTypDokladu

        Me.pBCheckEditDph68D = Me.BCheckEditDph68D
        BindXpoCheckEdit(BCheckEditTopTrans, "TopTransPoslane")
        pBCheckEditDobropis = BCheckEditDobropis

        pBLookUpEditXpcHS = BLookUpEditXpcHS

        ' For Renvinia the last chosen value is not remembered; everyone else keeps it.
        If (CType(ADE.SpolocneAppDataEcoSun, SpolocneAppData).Renvinia) Then
            pBLookUpEditXpcHS.HodnotaAutomatickyPamatat = False
        Else
            pBLookUpEditXpcHS.HodnotaAutomatickyPamatat = True 'SSC2456
        End If
        pBSearchLookUpEditOrganizacia = Me.BSearchLookUpEditOrganizacia
        pBSearchLookUpEditPrevadzka = Me.BSearchLookPrevadzka

        pBTextEditICO = Me.BTextEditICO
        pBSearchLookUpEditZakazka = Me.BSearchLookUpEditZakazka
        pBLookUpEditXpcMena = Me.BLookUpEditMena
        Me.pbButtonEditKurz = Me.ButtonEditKurz
        Me.pbCheckButtonZadavatVMene = Me.bCheckButtonZadavatVMene
        Me.pLayoutCMZaklad = Me.LayoutCMZaklad
        Me.pLayoutCMCelkom = Me.LayoutCMCelkom
        ' The rate and currency-entry items have generic designer names, so LayoutControlItem2
        ' serves as the exchange-rate item and LayoutControlItem23 as the item for entering
        ' amounts in currency.
        Me.pLayoutControlItemKurz = Me.LayoutControlItem2
        Me.pLayoutControlItemZadavatVMene = Me.LayoutControlItem23
        pLayoutUcetFA = LayoutUcetFA 'SSC2627

        pBTextEditZaklad = BTextEditZaklad
        pBTextEditCelkom = BTextEditCelkom
        pBTextEditCMZaklad = BTextEditCMZaklad
        pBTextEditCMCelkom = BTextEditCMCelkom
        pBLookUpEditFaktAdresa = BGridLookUpEditFaktAdresa

        pBLookUpEditAdresaDorucenia = BGridLookUpEditXnoAdresaDorucenia
        pBLookUpEditVlBankovyUcet = BLookUpEditVlBankovyUcet
        pBImageComboBoxEditFormaUhrady = BImageComboBoxEditFormaUhrady

        pBLookUpEditUcet = BLookUpEditUcetFA
        ' The same date editor is also assigned to pBDateEditDatumKurzu further down, so the
        ' accounting date also serves as the exchange-rate date.
        pBDateEditDatum = BDateEditDatUctPln
        pBDateEditDatumSplatnosti = BDateEditDatumSplatnosti
        pBLookUpEditICDPH = BLookUpEditICDPH

        pBTextEditVlICDPH = BTextEditVlICDPH
        pBTextEditKS = BTextEditKS
        pBTextEditCOP = BTextEditCOP

        pBSearchLookUpEditOsoba = BSearchLookUpEditLinqOsoba
        pbSearchLookUpPartner = BSearchLookUpPartner
        pbLookUpEditVytvoril = BLookUpEditVytvorilDL
        pbLookUpEditVytvorilFA = BLookUpEditVytvorilFA 'SSC1014
        pbLookUpEditZodpovedny = BLookUpEditZodpovedny
        pbLookUpEditKat1 = BLookUpEditKat1
        pbLookUpEditKat2 = BLookUpEditKat2
        pbLookUpEditKat3 = BLookUpEditKat3
        pbLookUpEditKat4 = BLookUpEditKat4
        pbLookUpEditKat5 = BLookUpEditKat5
        pbLookUpEditKat6 = BLookUpEditKat6
        pBLookUpEditXpcOrgJednotka = BLookUpEditXpcOrgJednotka  'SSC1503
        pbtnObjednavky = BSimpleButtonObjednavky
        pbtnDodacieListy = ButtonPripojitDLFA
        pbtnAutomatickyVyplnit = ButtonAutomatickyVyplnitUdaje

        Me.pBDateEditDatumKurzu = BDateEditDatUctPln
        Me.pbLayoutZakazka = Me.LayoutZakazka

        Me.pCheckNezobrazitSkener = Me.BCheckEditNezobrazitSkener

        BindXpoTextEdit(Me.BDateEditDatDanPln, "DatumDanPln")

        If Not ADE.Nastavenia.Global.FenrevelModulyIntrastat Then
            ' The transport lookup always shows and stores Nazov. With the Intrastat module on,
            ' the popup gains a second column with the linked DopravaIntrastat name.
            BindXpoLookup(Me.BLookUpEditDoprava, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tDoprava)), "Doprava!", New String() {"Nazov"})
        Else
            BindXpoLookup(Me.BLookUpEditDoprava, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tDoprava)), "Doprava!", New String() {"Nazov", "DopravaIntrastat.Nazov"})
        End If

        ' The person panel and the inline person fields exclude each other. When the setting is
        ' on, the inline content is hidden and the panel item is shown; otherwise the reverse.
        If ADE.Nastavenia.GlobalOasis.PanelOsobyNaDokladoch Then
            BLayoutControlOsoba.ContentVisible = False
            BLayoutControlItemPanelOsoba.SetVisibility(True, True)
        Else
            BLayoutControlOsoba.ContentVisible = True
            BLayoutControlItemPanelOsoba.SetVisibility(False, False)
        End If


        Me.pBCheckEditIntrastatNezaradit = Me.BCheckEditIntrastatNezaradit
        Me.pBTextEditIntrastatObdobie = Me.BTextEditIntrastatObdobie
        Me.pBLookUpEditXpcDopravaIntrastat = Me.BLookUpEditXpcDopravaIntrastat
        Me.pBLookUpEditXpcIntraRegion = Me.BLookUpEditXpcIntraRegion
        Me.pBLookUpEditXpcIntraDodacie = Me.BLookUpEditXpcIntraDodacie
        Me.pBLookUpEditXpcIntraDruhObchodu = Me.BLookUpEditXpcIntraDruhObchodu
        Me.pLayoutControlGroupIntrastat = Me.LayoutControlGroupIntrastat

        Me.pBLookUpEditXpcKrajinaPovodu = Me.BLookUpEditXpcKrajinaPovodu
        Me.pBLookUpEditXpcClenskyStatEU = BLookUpEditXpcClenskyStatEU


        Me.pUPanelOsoba = UPanelOsobaPrijemca
        Me.pBTextEditCisloFA = BTextEditCisloFA
        Me.pBTextEditCisloDL = BTextEditCisloDL

        Me.pBCheckEditDL = BCheckEditDL
        Me.pBCheckEditFA = BCheckEditFA

        Me.pbTextEditDopravcaMeno = BTextEditDopravcaMeno
        Me.pbTextEditDopravcaMobil = BTextEditDopravcaMobil
        Me.pbTextEditSPZ = BTextEditSPZ

        Me.pBLookUpEditVlastnaAdresa = BLookUpEditXnoVlastnaAdresa

        Me.pBCheckEditGenerovatKorekcnePolozkyPreDPH = Me.BCheckEditGenerovatKorekcnePolozkyPreDPH    'SSC2468
        Me.pLayGenerovatKorekcnePolozkyPreDPH = Me.layGenerovatKorekcnePolozkyPreDPH

        BindImageComboBoxEditEnum(BImageComboBoxEditEmaillExp, GetType(eEmailExp1), "EmailExp1", False)

        BindXpoTextEdit(BTextEditRozvoz, "Rozvoz.KodPopis")
        BindXpoTextEdit(BTextEditDatRoz, "Rozvoz.DatumRozvoz")

        BindXpoTextEdit(BDateEditDatumV, "DatumV")


        Me.BindXpoTextEdit(Me.BTextEditVS, "VS")
        Me.BindXpoTextEdit(Me.BTextEditCisloPreKV, "CisloKV")
        Me.BindXpoTextEdit(Me.BTextEditPocetBalikov, "PocetBalikov")
        Me.BindXpoTextEdit(Me.BTextEditCisloBalika, "CisloBalika")
        BindXpoCheckEdit(BCheckEditPriznak1, "Priznak1")
        BindXpoCheckEdit(BCheckEditNepocitatPenale, "NepocitatPenale")

        BindXpoCheckEdit(BCheckEditEdiExpImp, "EdiExpImp")
        ' This checkbox and BCheckEditOP below are both bound to ZapisDoPosty, so they show and
        ' change the same property.
        BindXpoCheckEdit(BCheckEditZapisatDoPosty, "ZapisDoPosty")
        BindXpoCheckEdit(BCheckEditNeevidovatDSN, "NeevidovatDSN")
        BindXpoCheckEdit(BCheckEditOP, "ZapisDoPosty")
        BindXpoCheckEdit(BCheckEditIntrastatNezaradit, "IntrastatNezaradit")
        ' The accounting date is remembered between documents only for Talbeto.
        Me.BDateEditDatUctPln.HodnotaAutomatickyPamatat = (CType(AplikaciaData, AplikaciaData).SpolocneAppData.Talbeto)

        Me.pBTextEditCisloExternejObj = Me.BTextEditCisloObj
        Me.pBTextEditOdberZlava = Me.BTextEditOdberZlava
        Me.pBLayoutControlItemOdberZlava = Me.BLayoutControlItemOdberZlava

        ' When the document is a new copy, the report date and the KV date both take the copied
        ' tax-supply date, so neither keeps a value from the source document.
        If NovyCopy Then
            CType(EditObject, tDokladPEVE).DatumVykaz = EditDokladVE.DatumDanPln
            CType(EditObject, tDokladPEVE).DatumKV = EditDokladVE.DatumDanPln
        End If

        ' Callbacks handed to the document object let it generate and save the PDF and ask the
        ' discount question through this form's UI without referencing the form itself.
        Me.EditDokladVE.FuncGenerujUlozPDF = AddressOf GenerujUlozPDF
        EditDokladVE.FuncZakaznickaKartaUplatnenieZlavyOtazka = AddressOf ZakaznickaKartaUplatnenieZlavyOtazka    'SSC2555

        ' A user whose right for changing due dates is Zakazany sees the due date but cannot edit
        ' it. Any other access level leaves the field editable.
        If (AplikaciaData).AktualnyUzivatel.Pristup("FENREVEL_ZmenaSplatnostiNaFakturachVystavenych") = ePristup.Zakazany Then
            pBDateEditDatumSplatnosti.ReadOnly = True
        End If

        ' The cash-on-delivery amount is bound only for Pelvino. Otherwise it is also removed
        ' from the customization form, so users cannot bring it back.
        If (CType(AplikaciaData, AplikaciaData).SpolocneAppData.Pelvino) Then
            BindXpoTextEdit(BCalcEditSumaDobierkyPrePrepravu, "SumaDobierkyPrePrepravu")
            BLayoutControlItemSumaDobierkyPrePrepravu.Visibility = LayoutVisibility.Always
        Else
            BLayoutControlItemSumaDobierkyPrePrepravu.Visibility = LayoutVisibility.Never
            BLayoutControlItemSumaDobierkyPrePrepravu.ShowInCustomizationForm = False
        End If
        If (CType(AplikaciaData, AplikaciaData).SpolocneAppData.Torvenex) Then
            Me.BLayoutControlItemTopTrans.Visibility = LayoutVisibility.Always
            Me.BLayoutControlItemEmailExp.Visibility = LayoutVisibility.Always
        Else
            Me.BLayoutControlItemTopTrans.Visibility = LayoutVisibility.Never
            Me.BLayoutControlItemEmailExp.Visibility = LayoutVisibility.Never
        End If


        Dim moduly As Boolean
        moduly = ADE.Nastavenia.Global.FenrevelModulyDPD
        ' The lambda captures moduly. A combo is bound only when the module is on and its setting
        ' id string is non-empty; it is bound twice, first with an empty property name and then
        ' with the given one. In every other case only its layout item is hidden.
        Dim InitCBE = _
            Sub(cbe As bComboBoxEdit, bl As bLayoutControlItem, DPDBindID As String, gOasisId As String)

                If ((moduly) AndAlso (gOasisId <> String.Empty)) Then
                    BindXpoComboBoxEditEnumZbierka(cbe, GetType(String), "", gOasisId, isFiltrovana:=False)
                    BindXpoComboBoxEditEnumZbierka(cbe, GetType(String), DPDBindID, gOasisId, isFiltrovana:=False)
                Else
                    bl.Visibility = LayoutVisibility.Never
                End If

            End Sub
        ' One call covers the sender address and one the bank account. Each uses its own setting
        ' id, so either can be hidden while the other stays visible.
        InitCBE(Me.BComboBoxEditDpdZvozovaAdresa, Me.BLayoutControlItemDpdZvozovaAdresa, "DpdZvozovaAdresa", ADE.Nastavenia.GlobalOasis.DPDAddressSenderId)
        InitCBE(Me.BComboBoxEditDpdBankID, Me.layDpdBankID, "DpdBankID", ADE.Nastavenia.GlobalOasis.DpdBankAccountsIds)

        '2236
        BindXpoTextEdit(Me.BTextEditPacketaVydajneMiesto, "PacketaVydajneMiesto")

        ' The pickup point is shown when either the Packeta or the Calririo module is on.
        If (ADE.Nastavenia.Global.FenrevelModulyPacketa OrElse ADE.Nastavenia.Global.FenrevelModulyCalririo) Then
            Me.BLayoutControlItemPacketaVydajneMiesto.Visibility = LayoutVisibility.Always
        Else
            Me.BLayoutControlItemPacketaVydajneMiesto.Visibility = LayoutVisibility.Never
        End If


        ' The delivery route fields are bound and shown only with the delivery module on.
        ' Otherwise the whole group and its three items are hidden, and the editors stay unbound.
        If (ADE.Nastavenia.Global.FenrevelModulyRozvozy) Then
            BindXpoTextEdit(Me.BTextEditRozvozVarA, "RozvozVarA")
            BindXpoTextEdit(Me.BTextEditLinkaVarA, "LinkaVarA")
            BindXpoTextEdit(Me.BCalcEditPoradieVarA, "PoradieVarA")
            Me.BCalcEditPoradieVarA.SetFormatInteger()
            ' With n0, the order number is shown with group separators and no decimals. For
            ' example, 1234.6 appears as 1,235 in a culture whose group separator is a comma.
            Me.BCalcEditPoradieVarA.Properties.DisplayFormat.FormatString = "{0:n0}"
            Me.BCalcEditPoradieVarA.Properties.EditFormat.FormatString = "{0:n0}"
            ExtensionsControl.SetVisibility(New BaseLayoutItem() {Me.layoutRozvozGroup, Me.layoutRozvoz, Me.layoutLinka, Me.layoutPoradie}, True, True)

        Else
            ExtensionsControl.SetVisibility(New BaseLayoutItem() {Me.layoutRozvozGroup, Me.layoutRozvoz, Me.layoutLinka, Me.layoutPoradie}, False, False)
        End If

        pBTextEditCennikyOrganizacie = BTextEditCennikyOrganizacie
        pBLayoutControlItemCennikyOrganizacie = layCennikyOrganizacie


        ' InitPanels is overridable, so this call also runs the override below, which unlocks the
        ' order field, enables the delivery button and sets the credit callback.
        InitPropertiesBase()
        InitPanels()

        ' Only in Edit mode is the accounting date locked, and only if any payment is by card and
        ' already posted. One posted card payment disables the date; an unposted card payment or a
        ' posted cash payment leaves it enabled.
        If Me.EDP.EditMod = EditMod.Edit Then 'SSC4272 - ak je uz vytvoreny tPokPol zauctovany so spesl. formou @poklad back office tPolDoklad@ 
            Me.BDateEditDatUctPln.Enabled = Not EditDokladVE.Uhrady.Any(Function(p) p.FormaUhrady = eFormaUhrady.PlatobnaKarta And p.ZauctUhr)
        End If


        NastavMini()

        'SSC3526
        BLayoutControlItemPocetBalikov.ContentVisible = (ADE.Licencie.ModFENREVELPrepravy And Not Fw.Base.Licencie.Mini)
        BLayoutControlItemCisloBalika.ContentVisible = (ADE.Licencie.ModFENREVELPrepravy And Not Fw.Base.Licencie.Mini)

        'SSC4410
        BLayoutControlItemZapisatDoPosty.ContentVisible = (ADE.Nastavenia.Global.CrmModulyListovaPosta Or ADE.Nastavenia.Global.CrmModulyListovaPosta)

        ' When the Belrelin flag is set, the filter is applied to both lookups. The own
        ' organization is taken from the edit unit of work, so the list follows the organization
        ' of the current session.
        If CType(ADE, AplikaciaData).SpolocneAppData.Belrelin Then
            Dim xpv As New XpViewSun(EditUnitOfWork, GetType(tOsoba))
            ' For Belrelin the picker and checker lists hold only persons of the own organization
            ' whose function is Sklad. For Syreza they hold every person.
            xpv.Criteria = CriteriaOperator.Parse("Organizacia.Oid =? And Zaradenie.Funkcia=?", CType(EditUnitOfWork, UnitOfWorkEcoSun).VlastnaOrganizacia, "Sklad")
            ' Both lookups share one view, so they offer the same list of persons, show first and
            ' last name in the popup, and display the surname in the editor.
            Me.BindXpoLookupView(Me.BLookUpEditChystal, "Priezvisko", xpv, "Chystal!", New String() {"Meno", "Priezvisko"}, 0)
            Me.BindXpoLookupView(Me.BLookUpEditKontroloval, "Priezvisko", xpv, "Kontroloval!", New String() {"Meno", "Priezvisko"}, 0)

            Me.BindXpoTextEdit(Me.BCalcEditCasNarocnost, "CasovaNarocnost")
        ElseIf CType(ADE, AplikaciaData).SpolocneAppData.Syreza Then
            Dim xpv As New XpViewSun(EditUnitOfWork, GetType(tOsoba))
            Me.BindXpoLookupView(Me.BLookUpEditChystal, "Priezvisko", xpv, "Chystal!", New String() {"Meno", "Priezvisko"}, 0)
            Me.BindXpoLookupView(Me.BLookUpEditKontroloval, "Priezvisko", xpv, "Kontroloval!", New String() {"Meno", "Priezvisko"}, 0)
        End If

        ' The delivery date is both shown and bound only for these two flags. For all others, the
        ' item is hidden with its editor left unbound.
        If CType(ADE, AplikaciaData).SpolocneAppData.Roofing OrElse CType(ADE, AplikaciaData).SpolocneAppData.Timber Then
            BLayoutControlItemDatumDodania.SetVisibility(True, True)
            Me.BindXpoDateEdit(BDateEditDatumDodania, "DatumDodania")
        Else
            BLayoutControlItemDatumDodania.SetVisibility(False, False)
        End If

        If CType(ADE, AplikaciaData).SpolocneAppData.LorreRex Then
            ' For this flag, only the tab caption changes, to Balíky; the tab content stays the
            ' same.
            TabPageSarze.Text = "Balíky"
        End If

        Me.pLayEFakturaPovinnostOdoslat = Me.layEFakturaPovinnostOdoslat
        Me.pBImageComboBoxEditEFakturaPovinnostOdoslat = Me.BImageComboBoxEditEFakturaPovinnostOdoslat


    End Sub

    ''' <summary>
    ''' Sets the package count visibility from the Mini licence alone.
    ''' </summary>
    Private Sub NastavMini()
        'SSC3526
        BLayoutControlItemPocetBalikov.ContentVisible = Not Fw.Base.Licencie.Mini
    End Sub

    ''' <summary>
    ''' Runs when the document asks whether to apply a customer-card discount. It returns the user's
    ''' yes or no answer to the given text.
    ''' </summary>
    Private Function ZakaznickaKartaUplatnenieZlavyOtazka(pText As String) As Boolean
        Return Info.Yn(pText)
    End Function

    ''' <summary>
    ''' Runs automatic PDF generation for the given document with the form's parent panel and the
    ''' FABFAPEVE print variant. The result is True whenever that call returns.
    ''' </summary>
    Private Function GenerujUlozPDF(ByVal in_FV As XPObjectObneDor) As Boolean
        SpolFunES.AutomatGenerovaniePDF(in_FV, Me.ParentPanel, False, False, "", False, FakturaTlacakFV.FABFAPEVE)
        Return True
    End Function

    ''' <summary>
    ''' For a company that is not a VAT payer, hides four VAT-related layout items. For a VAT payer,
    ''' it leaves them as they are.
    ''' </summary>
    Private Sub NeplatcaDPH()
        If AplikaciaData.PlatcaDPH = False Then
            Me.LayoutDanovePlnenia.ContentVisible = False
            Me.LayoutControlIPar68D.ContentVisible = False
            Me.BLayoutControlItem8.ContentVisible = False
            Me.LayoutControlItem4.ContentVisible = False
        End If
    End Sub

#End Region

    ''' <summary>
    ''' After the base panels are built, an order field locked only for showing items is unlocked
    ''' again, and its flag is cleared so it is not unlocked twice.
    ''' </summary>
    Public Overrides Sub InitPanels()
        MyBase.InitPanels()
        If Me._poleZakazkyUzamknutePreZobrazeniePoloziek Then 'SSC4088
            Me.BSearchLookUpEditZakazka.ReadOnly = False
            Me._poleZakazkyUzamknutePreZobrazeniePoloziek = False
        End If
        ' The delivery button works only when the document has a linked delivery, because its
        ' click handler opens that record.
        Me.BSimpleButtonRozvoz.Enabled = Me.EditDokladVE.Rozvoz Is Nothing = False

        If Not Me.LayoutControlGroupOdberatel.Expanded Then Me.LayoutControlGroupOdberatel.Expanded = True

        ' The credit-info callback is set on every InitPanels call, so the document always reports
        ' through this form's VypisInfoKreditu.
        CType(EditDokladVE, tDoklad).VypisInfoKreditu = AddressOf VypisInfoKreditu
    End Sub

    ''' <summary>
    ''' For the Jalrivo flag, after the base grid setup, the status bar is redrawn if the items
    ''' panel has a parent object. This clears text left by creating a stock issue from a summary
    ''' document. The null-conditional guards against a missing panel.
    ''' </summary>
    Protected Overrides Sub NastavGridPoloziek()
        MyBase.NastavGridPoloziek()
        'ak je jalrivo tak prekresli status bar aby sa zmazalo to co moze byt poznamene tym ze robim zo sumarnho dokladu vyskladnenie
        If (ADE IsNot Nothing AndAlso (CType(ADE, AplikaciaData).SpolocneAppData.Jalrivo AndAlso Me.puPanelGridPol?.ParentObject IsNot Nothing)) Then
            Me.puPanelGridPol.ObnovStatusBar()
        End If

    End Sub

    ''' <summary>
    ''' Adds nothing to the base behaviour.
    ''' </summary>
    Public Overrides Sub NastavDualneCheckBoxy()
        MyBase.NastavDualneCheckBoxy()
    End Sub

    ''' <summary>
    ''' Handles KeyDown on the whole form. Alt without Ctrl is ignored at once. With Ctrl held, Alt
    ''' does not matter, so both Ctrl+R and Ctrl+Alt+R start deliveries when the toolbar button is
    ''' enabled.
    ''' </summary>
    Private Sub GridControl_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control = False And e.Alt = True Then
            Exit Sub
        End If

        If e.Control = True Then
            Select Case e.KeyCode

                Case System.Windows.Forms.Keys.R
                    If Me.BarButtonItemRozvozy.Enabled Then
                        Me.UrobUrobRozvozy()
                    End If

            End Select
        End If

    End Sub

    ''' <summary>
    ''' Deliveries need a stored document. In Insert mode the user only gets a warning; otherwise
    ''' the document is saved first, and a failed save stops the action before any delivery is
    ''' created.
    ''' </summary>
    Private Sub UrobUrobRozvozy()
        If Me.EditMod = SpolFor.EditMod.Insert Then
            Info.Vystraha("Doklad musí byť najprv uložený")
            Exit Sub
        End If

        If (Me.Save(SavedType.Ulozene)) = False Then Exit Sub


        uPanelGridVe.UrobRozvozy(Me.led, Me.AplikaciaWin, False)
    End Sub

    ''' <summary>
    ''' The toolbar button follows the same route as Ctrl+R, including the save step.
    ''' </summary>
    Private Sub BarButtonItemRozvozy_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemRozvozy.ItemClick
        Me.UrobUrobRozvozy()

    End Sub

    ''' <summary>
    ''' Opens the linked delivery read-only in View mode. The FormParam passes this document's Oid
    ''' and type to the delivery form.
    ''' </summary>
    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonRozvoz.Click
        Me.MainForm.SpustEditOknoEditObj(
            Me.EditDokladVE.Rozvoz, GetType(EditRozvoz), Me.AplikaciaWin, Nothing,
            SpolFor.EditMod.View, GetType(tRozvoz), Nothing, "",
            New FormParam(Me.EditDokladVE.Oid, GetType(tDokladVE)), Nothing, Nothing, True)
    End Sub
End Class
End Namespace
