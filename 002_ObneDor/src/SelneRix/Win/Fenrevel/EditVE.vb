' Partial edit form for an issued document (EditDokladVE) that runs follow-up work after each save
' and adjusts layout and date fields while the form is open. After saving a type-202 document,
' VratCiSaPouzijeObvofenRumunskyFiscal decides whether the document goes to the shop receipt flow
' in VydajCezParagon or to the RumunskyFM dialog. Order settlement, parent-panel notifications,
' the asynchronous export and DL e-mailing follow, each gated by a setting. VydajCezParagon checks
' the module, the setting, the year and the dates, and asks for the original receipt UID on a
' reversal. It then builds a receipt through Fiscal, commits the document with CommitPriSave set
' and opens the shop sale form. Checkbox and lookup handlers keep the FA/DL field visibility, the
' DLold flag read at save time and the new-item button in step with the edited document.
Option Compare Text

Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraBars
Imports ObneDor.SelneRix.Win
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Xpo


Namespace EcoSun.Win.Fenrevel
Partial Public Class EditVE
    Inherits EditDokladExterny
    Implements iFiscalSelneRixForm




    ''' <summary>
    ''' Runs once the edit object has been saved. The steps run in a fixed order because the order
    ''' block reads VybavovalObj before the settlement block resets it to False.
    ''' </summary>
    Private Sub EditVE_AfterSave() Handles Me.AfterSave
        If EditDokladVE.Typ.TypPohybu.Kod = 202 Then 'sme v dobropise
            'predpokladame, ze da paragon len na hotovosti, pozor prebudove nejdu
            Dim storno As (Boolean, tParagon) = (EditDokladVE.CisloPovodnejFA.IsNotEmpty, Nothing)
            If storno.Item1 Then
                Dim povodneCislo As Long = CLng(EditDokladVE.CisloPovodnejFA)
                ' Looks up the original invoice in the same unit of work by its numeric invoice
                ' number and takes the first match, or Nothing if there is none.
                Dim povodnaFA = (From x In New XPQuery(Of tDokladVE)(EditDokladVE.Uow) Where x.CisloFa = povodneCislo).FirstOrDefault
                If povodnaFA IsNot Nothing Then
                    ' The original receipt is the one whose DokladUzavierky points at the original
                    ' invoice. If there is none, Item2 stays Nothing and the reversal still
                    ' proceeds without a reference.
                    Dim povodnyParagon = (From x In New XPQuery(Of tParagon)(EditDokladVE.Uow) Where x.DokladUzavierky Is povodnaFA).FirstOrDefault
                    If povodnyParagon IsNot Nothing Then storno.Item2 = povodnyParagon
                End If
            End If

            ' VratCiSaPouzijeObvofenRumunskyFiscal returns False whenever any of its settings is
            ' off, so the shop receipt path is the default.
            If Not VratCiSaPouzijeObvofenRumunskyFiscal() Then
                VydajCezParagon(EditDokladVE, storno)
            Else
                UhradaCezRoFiscal()
            End If
        End If

        ' Only orders of type tDokladODPFV get their status changed. Other order types linked
        ' through Objednavky are skipped.
        If AplikaciaData.SpolocneAppData.Pelmevex AndAlso EditDokladVE.VybavovalObj Then
            For Each obj As tDokladOPF2FS In EditDokladVE.Objednavky
                If TypeOf obj.Objednavka Is tDokladODPFV Then
                    CType(obj.Objednavka, tDokladODPFV).zmenStavObjPelmevex(True)
                End If
            Next
        End If

        ' Settlement runs when EditMod is 0, when the document was switched to an invoice, or when
        ' orders were processed. VybavovalObj is cleared afterwards so a later save does not
        ' settle the same orders again.
        If EditMod = 0 Or EditDokladVE.ZmenaNaFA = True Or EditDokladVE.VybavovalObj = True Then
            uPanelGridObjednavkyFS.VysporiadatUhradyPF(EditDokladVE, AplikaciaWin, Me, False, False)
            EditDokladVE.VybavovalObj = False
        End If

        If EditMod = EditMod.Novy Then
            If ParentPanel IsNot Nothing Then
                ParentPanel.UdalostTlacePoNovom(EditDokladVE)
                ParentPanel.UdalostUlozeniaNovyZaznam(EditDokladVE)
            End If
        End If
        If ADE.Nastavenia.Global.IsBaseActive Then
            PosliFakturuDoBaseLinkerAsync(EditDokladVE)
        End If

        'odoslanie DL emailom
        If AplikaciaData.SpolocneAppData.Ellarel Then
            ' AndAlso binds tighter than OrElse, so this reads as (EditMod = 0 AndAlso DL) OrElse
            ' (Not DLold AndAlso DL). Because BCheckEditDL_CheckedChanged stores DLold as the
            ' inverse of the checkbox, ticking DL during editing sets DLold to False and makes the
            ' second half true.
            If EditMod = 0 AndAlso EditDokladVE.DL OrElse (Not DLold AndAlso EditDokladVE.DL) Then
                SpolFunES.OdosliDLEmailom(EditDokladVE)
            End If
        End If


    End Sub


    ''' <summary>
    ''' Guard clauses return False as soon as the flag is off, the type list is empty or the
    ''' document total is zero. Only then is the document type code checked against the list.
    ''' </summary>
    Private Function VratCiSaPouzijeObvofenRumunskyFiscal() As Boolean
        If Not AplikaciaData.SpolocneAppData.Obvofen Then Return False
        If ADE.Nastavenia.GlobalOasis.RoTypyDokladov.isEmpty Then Return False
        If EditDokladVE.CmCelkom = 0 Then Return False
        ' The setting holds semicolon-separated type codes. For example, "A;B" splits into
        ' {"A","B"}, so a document of type B returns True and a document of type C returns False.
        Return ADE.Nastavenia.GlobalOasis.RoTypyDokladov.Split(";").Contains(EditDokladVE.Typ.Kod)

    End Function

    Private Sub UhradaCezRoFiscal()
        ' With no edited document there is no Oid to pass to the dialog. The dialog opens only if
        ' its Test call succeeds.
        If led Is Nothing Then Exit Sub
        Dim formRo As New RumunskyFM(AplikaciaWin, FindForm, led.Oid)
        If Not formRo.Test() Then Exit Sub
        formRo.ShowDialog()
    End Sub

    Private Sub VydajCezParagon(ByVal Doklad As tDokladVE, ByVal storno As (Item1 As Boolean, Item2 As tParagon))
        '1. použiviame:  ADE.Nastavenia.PocitacShop.PoUlozeni202 = tNastaveniaShopPocitac.ePoUlozeni202.AutomatVydatParagon
        'cez 2. cez Info.Yn("Previesť doklad typu 202 do SHOP teraz?") ďalej vo vnutri ešte, že je doklad po splatnosti
        If Not AplikaciaData.SpolocneAppData.Moduly.Shop Then Exit Sub
        ' Only the first linked receipt is checked. If its Stav is "U", the transfer stops so a
        ' closed receipt is never reissued.
        If CType(Doklad, tDokladFS).Paragony.Count > 0 Then
            Dim paragon = CType(CType(Doklad, tDokladFS).Paragony(0), tParagon)
            If paragon.Stav = "U"c Then Exit Sub 'uzatvoreny bloček!!
        End If

        ' Nevytvarat stops silently, NaOtazku asks the user whether to transfer the 202 document
        ' to the shop now, and Automaticky falls through without asking.
        Select Case ADE.Nastavenia.PocitacShop.PoUlozeni202
            Case tNastaveniaShopPocitac.ePoUlozeni202.Nevytvarat 'nič sa nepopýta
                Exit Sub
            Case tNastaveniaShopPocitac.ePoUlozeni202.NaOtazku
                If Not Info.Yn("Previesť doklad typu 202 do SHOP teraz?") Then Exit Sub
            Case tNastaveniaShopPocitac.ePoUlozeni202.Automaticky
                'uzivatel nastavil, ze mu automaticky ma teraz prejst faktura zo 112 na 713 a 343.  

        End Select

        ' For a calendar fiscal year, the application year must equal the current year. Otherwise
        ' today's date must fall inside the application year. On failure, the warning tells a
        ' credit note to use the previous-year credit note function instead.
        If Doklad.AplikaciaDataSelneRix.ROT.AppRok.JeKalendarny Then
            If Not Doklad.AplikaciaDataSelneRix.RokAkoInt = Now.Year Then 'kontrola dokladu (nemal by byt z iného roka ako app rok)
                If Not Doklad.Dobropis Then
                    Info.Vystraha("Doklad je z iného roku!", "Prevod do SHOP nie je možný.")
                Else
                    Info.Vystraha("Doklad je z iného roku!", "V aktuálnom roku je potrebné použiť funkciu: ""Dobropis z minulého roku"".")
                End If
                Exit Sub
            End If
        Else
            If Not Doklad.AplikaciaDataSelneRix.ROT.AppRok.ObsahujeDatum(Now.Date) Then
                If Not Doklad.Dobropis Then
                    Info.Vystraha("Doklad je z iného roku!", "Prevod do SHOP nie je možný.")
                Else
                    Info.Vystraha("Doklad je z iného roku!", "V aktuálnom roku je potrebné použiť funkciu: ""Dobropis z minulého roku"".")
                End If
                Exit Sub
            End If
        End If

        ' The document date, the tax supply date and the issue date must all equal today. If any
        ' differs, the user may overwrite all three with Now, which includes the time of day, or
        ' cancel.
        If Not (CType(Doklad, tDokladFenrevelShop).Datum.Date = Doklad.DatumDanPln.Date And CType(Doklad, tDokladFenrevelShop).Datum.Date = Doklad.DatumV.Date And CType(Doklad, tDokladFenrevelShop).Datum.Date = Now.Date) Then
            If Not Info.Yn("Prevod do SHOP: Dátumy na doklade sa nezhodujú s aktuálnym dátumom!",
                           "Prepísať dátumy na aktuálny dátum a pokračovať?") Then Exit Sub
            CType(Doklad, tDokladFenrevelShop).Datum = Now 'Nastavim datum vo faktúre na dnesny deň!!!
            Doklad.DatumDanPln = Now        'Nastavim datum danoveho plnenia vo faktúre na dnesný deň!!!
            Doklad.DatumV = Now        'Nastavim datum vystavenia vo faktúre na dnesný deň!!!
        End If
        ' Totals above 5000 need explicit confirmation. For example, 5000.00 passes without a
        ' prompt and 5000.01 asks.
        If Doklad.Celkom > 5000D Then
            If Not Info.Yn(String.Format("Celková hodnota bločku bude nad {0}?", (5000D).ToCurrency()), "Pokračovať?") Then Exit Sub
        End If

        ' The fiscal device must initialise before any receipt is created or the document is
        ' committed.
        If Not FiscalInicializacia() Then Exit Sub

        'vyzada cislo bloc. faktury
        Dim vrateneUid As String = String.Empty
        ' A reversal cannot continue without the UID of the receipt it reverses. Cancelling the
        ' reference dialog, or confirming it with an empty UID, aborts the transfer with a
        ' warning.
        If storno.Item1 Then  'vyžiadam uid originálneho paragonu z shopu
            Dim povodnyParagon = storno.Item2
            ' When no original receipt was found, the dialog starts with Date.MinValue, number 0
            ' and an empty UID, and the user fills them in.
            Dim formReferencia = New ShopPredajReferenciaVratenie(AplikaciaWin, Me, If(CType(povodnyParagon, tDokladFenrevelShop)?.Datum, Date.MinValue), If(povodnyParagon?.CisloDokladu, 0), If(povodnyParagon?.Uid, String.Empty), True, True)
            Dim vysledok As DialogResult = formReferencia.ShowDialog()
            If vysledok = DialogResult.OK Then
                vrateneUid = formReferencia.Uid
                If vrateneUid.IsEmpty Then
                    Info.Vystraha("Storno paragónu musí mať UID, doklad nebude prenesený do SHOPu")
                    Exit Sub
                End If
            Else
                Info.Vystraha("Storno bloček musí mať UID, doklad nebude prenesený do SHOPu")
                Exit Sub
            End If
        End If
        'vytvorime sa paragon 112 a 343?
        Dim Par = Fiscal.VratParagonFaktura(Doklad)
        If storno.Item1 AndAlso Not storno.Item2 Is Nothing Then
            ' The original receipt is reloaded in Par's own unit of work, because an XPO reference
            ' must come from the same session as the object that holds it.
            If storno.Item2.Oid <> Guid.Empty Then 'tento paragon vratili ako oddaný bloček
                Par.ParagonVratenieOriginal = (From p In New XPQuery(Of tParagon)(Par.Uow) Where p.Oid = storno.Item2.Oid).FirstOrDefault
            End If
        End If

        'DL uložíme, bez toho aby nám triger dal 112
        CommitPriSave = True
        ' The document is committed while CommitPriSave is True. The flag is reset only after the
        ' shop form closes, so it stays set for the whole shop dialog.
        Doklad.SaveAndCommit()

        'každý nový bloček uvodný denny vklad
        uPanelGridShopFiscal.UvodnyDennyVklad(AplikaciaWin, FindForm())

        ' The shop sale form opens on the new receipt Par with the saved document and the returned
        ' UID. For a normal sale that UID is empty. The form is disposed after its modal dialog
        ' closes.
        Dim formShop As New EditShopPredajKlasik(AplikaciaWin, Nothing, EditShopPredaj.eEditModShop.Externy, Par.Oid, Doklad, EditShopPredaj.eSpracovanieDoklad.Desiatka, Nothing, vrateneUid)
        formShop.ShowDialog()
        CommitPriSave = False
        formShop.Dispose()
    End Sub


    Private Sub EditVE_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not DesignMode Then
            ' The caption becomes the customer group caption followed by the application year in
            ' parentheses.
            Text = Me.LayoutControlGroupOdberatel.Text & String.Format(" ({0})", AplikaciaData.ROT.AppRok.Rok)
            ' NovaPDF is a one-shot flag: it is cleared here and switches the form into new-record
            ' mode.
            If NovaPDF Then
                NovaPDF = False
                EditMod = EditMod.Novy
            End If
            EnterKlavesControlsInicializacia(BLayoutControl1)
            Me.SimpleLabelSumaPoSplatnosti.Text = vbCr
            Me.SimpleLabelSumaPoSplatnosti.AppearanceItemCaption.Options.UseForeColor = False

            If AplikaciaData.SpolocneAppData.Talbeto Then
                ' For a new record opened from a uPanelGridVe panel with postfix VEDL, the first
                ' load only clears the panel's first-open flag. Any later reload, and every other
                ' case, reloads the accounting supply date.
                If EditMod = EditMod.Novy AndAlso ParentPanel IsNot Nothing AndAlso Not TryCast(ParentPanel, uPanelGridVe) Is Nothing AndAlso ParentPanel.DC_Postfix = "VEDL" Then
                    If CType(ParentPanel, uPanelGridVe).jeEditFormPreNovyObjektOtvorenyPrvyKrat Then
                        CType(ParentPanel, uPanelGridVe).jeEditFormPreNovyObjektOtvorenyPrvyKrat = False
                    Else '-- režim nový objekt, form sa už znovu načítal
                        BDateEditDatUctPln.HodnotaNacitaj()
                    End If
                Else
                    BDateEditDatUctPln.HodnotaNacitaj()
                End If

            End If
        End If
        If AplikaciaData.SpolocneAppData.Welnedor Then 'nastavujeme datumy na konci mesiaca
            If EditMod = EditMod.Novy Or EditMod = EditMod.Storno Then
                ' Only new or reversal records opened from a VEFA uPanelGridVe get month-end
                ' defaults. Both supply dates are set to the last day of the previous month, the
                ' issue date to today and the due date to 14 days from today.
                If ParentPanel IsNot Nothing AndAlso Not TryCast(ParentPanel, uPanelGridVe) Is Nothing AndAlso ParentPanel.DC_Postfix = "VEFA" Then
                    HodnotaNacitajPoslednyDenPredchadzajucehoMesiaca(BDateEditDatUctPln)
                    HodnotaNacitajPoslednyDenPredchadzajucehoMesiaca(BDateEditDatDanPln)
                    BDateEditDatumV.EditValue = Date.Today
                    BDateEditDatumSplatnosti.EditValue = Date.Today.AddDays(14)
                End If

            End If
        End If

        If CType(AplikaciaData, AplikaciaDataSelnerix).SpolocneAppData.Welnedor Then
            Me.BSimpleButtonObjednavky.Text = "Vybaviť PFA"
            Me.LayoutControlItem27.Text = "Náklady"
        End If
        ' formLoaded is set last, so it is False while the defaults above are being applied.
        formLoaded = True
    End Sub

    ''' <summary>
    ''' Takes the first day of the current month and subtracts one day. A day in March therefore
    ''' yields the last day of February, including the leap day in leap years.
    ''' </summary>
    Private Sub HodnotaNacitajPoslednyDenPredchadzajucehoMesiaca(ByVal datum As bDateEdit)
        Dim prvyDenMesiace = Date.Today
        Dim prvyDen = New Date(prvyDenMesiace.Year, prvyDenMesiace.Month, 1)
        datum.EditValue = prvyDen.AddDays(-1)
    End Sub

    Private Sub BGridLookUpEditFaktAdresa_Validated(sender As Object, e As EventArgs) Handles BGridLookUpEditFaktAdresa.Validated
        NastavGridPoloziek()
    End Sub

    Private Sub NastavPodlaOpravanenia()
        Dim autor = EditObject
        ' The If operator avoids dereferencing a null edit object. Users with only read access to
        ' VystavitFakturu get the invoice-specific fields disabled, and they stay visible.
        If If(autor Is Nothing, False, autor.Uow.AplikaciaData.AktualnyUzivatel.Pristup("VystavitFakturu") = ePristup.Read) Then
            LayoutDanovePlnenia.Enabled = False
            LayoutUcetFA.Enabled = False
            LayoutDatumVystavenia.Enabled = False
            LayoutSplatnost.Enabled = False
            LayoutControlItemFormaUhrady.Enabled = False
            LayoutVlBankovyUcet.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Hides or shows the invoice-only fields. In DL-only mode the payment form stays visible only
    ''' when Baz is set. The issue date is hidden by neither branch. AppJU hides the invoice account
    ''' in both modes.
    ''' </summary>
    Private Sub NastavPoliaPreDLaFA(ByVal LenDL As Boolean)
        LayoutControlItemNepocitatPenale.ContentVisible = Not LenDL
        If LenDL Then
            LayoutDanovePlnenia.ContentVisible = False
            LayoutUcetFA.ContentVisible = False
            LayoutSplatnost.ContentVisible = False
            LayoutControlItemFormaUhrady.ContentVisible = ADE.SpolocneAppDataSelneRix.Baz
            LayoutVlBankovyUcet.ContentVisible = False
        Else
            LayoutDanovePlnenia.ContentVisible = True
            LayoutUcetFA.ContentVisible = True
            LayoutDatumVystavenia.ContentVisible = True
            LayoutSplatnost.ContentVisible = True
            LayoutControlItemFormaUhrady.ContentVisible = True
            LayoutVlBankovyUcet.ContentVisible = True
        End If
        If ADE.Licencie.AppJU Then
            LayoutUcetFA.ContentVisible = False
        End If
    End Sub

    Private Sub BCheckEditFA_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditFA.CheckedChanged
        ' Unticking FA switches the form to the DL-only layout.
        NastavPoliaPreDLaFA(Not CType(sender, bCheckEdit).Checked)
    End Sub

    Private Sub BCheckEditDL_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditDL.CheckedChanged
        ' The layout follows the DL checkbox only when lSomFA is False. DLold is updated in every
        ' case, so the after-save DL e-mail check sees the latest state.
        If Not lSomFA Then
            NastavPoliaPreDLaFA(Not CType(sender, bCheckEdit).Checked)
            If AplikaciaData.SpolocneAppData.Syreza Then
                If BCheckEditDL.Checked Then
                    If CBool(BCheckEditDL.OldEditValue) = CBool(BCheckEditDL.EditValue) Then

                    Else
                        Me.BDateEditDatumV.EditValue = Now
                    End If
                End If
            End If
        End If
        DLold = Not BCheckEditDL.Checked
    End Sub

    Private Sub BarButtonItemPohladavky_ItemClick(sender As System.Object, e As ItemClickEventArgs) Handles BarButtonItemPohladavky.ItemClick
        ' Without a customer there is nothing to filter by, so the receivables grid is not opened.
        If CType(led, tDokladFenrevelShop).Organizacia Is Nothing Then Exit Sub
        Dim obrazovkaPohladaky As New GridSaldoFV(AplikaciaWin)
        ' The receivables grid is filtered to the current customer's Oid through a parameterised
        ' criteria.
        obrazovkaPohladaky.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("Organizacia.Oid=?", CType(led, tDokladFenrevelShop).Organizacia.Oid)
        obrazovkaPohladaky.ShowDialog()

    End Sub


    Private Sub BSearchLookUpEditOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditOrganizacia.EditValueChanged
        Dim org = CType(BSearchLookUpEditOrganizacia.EditValueObject, tOrganizacia)

        If Not org Is Nothing Then

            ' The discount setting is refreshed on every customer change. The responsible person
            ' is copied from the customer only after the form has loaded, so the initial load does
            ' not overwrite a stored value.
            ZmenNastavenieZakaznickejOdberatelskejZlavy()
            If Loaded Then
                If AplikaciaData.SpolocneAppData.ZenvoLor AndAlso org?.Priradeny IsNot Nothing Then
                    CType(led, tDokladFenrevelShop).Zodpovedny = org?.Priradeny
                End If
            End If
        End If


        If ADE.SpolocneAppDataSelneRix.Talbeto Then
            If BGridLookUpEditXnoAdresaDorucenia IsNot Nothing Then
                ' Sends two Up keystrokes when the delivery-address lookup exists.
                SendKeys.Send("{UP}")
                SendKeys.Send("{UP}")
            End If
        End If
    End Sub


    ''' <summary>
    ''' Returns True, and disables adding items in the items panel, only when the global setting
    ''' forbids items for customers with an individual credit limit whose invoice limit is
    ''' ZakazatVydaj and the requested type is also ZakazatVydaj. Otherwise the button is
    ''' re-enabled, and the status bar is refreshed either way.
    ''' </summary>
    Private Function NastavViditelnostTlacidlaNovehoZaznamu(ByVal ltyp As eKreditObmedzenie) As Boolean
        Dim org = CType(BSearchLookUpEditOrganizacia.EditValueObject, tOrganizacia)

        If Not puPanelGridPol Is Nothing AndAlso Not org Is Nothing Then

            If (ADE.Nastavenia.GlobalOasis.ZakazaneNahravaniePoloziekNaDokladeAkMaOrganizaciaNastavenyInvidualnyKredit AndAlso org.IndividualnyKredit AndAlso
              org.KreditObmedzenieFA = eKreditObmedzenie.ZakazatVydaj) And ltyp = eKreditObmedzenie.ZakazatVydaj Then
                puPanelGridPol.NovyDisabled = True
                puPanelGridPol.ObnovStatusBar()
                Return True
            Else
                puPanelGridPol.NovyDisabled = False
                puPanelGridPol.ObnovStatusBar()
                Return False
            End If
        Else
            Return False
        End If

    End Function

End Class

End Namespace
