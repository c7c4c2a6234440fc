' Extends the document edit form with a credit-warning display, pre-save checks and the controls
' for collective delivery notes. BeforeSave runs its checks in a fixed order: organisation name,
' IČO/IČDPH check, Jaldebex movement-type checks, Welbenex commodity mix, then
' organisation-mismatch warnings, and only after them the base class; any cancel return ends the
' chain. Save adds a Kaktus guard before the base save. NastavZberneDL and NastavTabZberneDL read
' lSomFA, ZberneDl and ZbernaFa to decide which collective-document controls show, and they rerun
' whenever the delivery-note panel raises NastavUpanelDL. VypisInfoKreditu writes the
' SimpleLabelSumaPoSplatnosti label and the Closing handler resets it.
Option Compare Text

Imports ObneDor.Fw.Win._frmEditDetail
Imports ObneDor.Fw.Win._uPanelGrid
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Win.Oasis
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditVE
    Inherits EditDokladExterny
    Implements iFiscalEcoSunForm

    ''' <summary>
    ''' Maps the credit restriction kind to the organisation editor's colour and to the label text,
    ''' then lets the flags below overwrite or prefix that text. Red is used for Zakaz or
    ''' NapevnoVypnuty and blue for Info. Any other kind other than Nič keeps the current colour but
    ''' still copies it to the label. The result is always True, so callers learn nothing from it.
    ''' </summary>
    Private Function VypisInfoKreditu(ltext As String, ltyp As eKreditObmedzenie) As Boolean
        Dim lnovyzaznam As Boolean = False
        If ltyp <> eKreditObmedzenie.Nič Then
            If ltyp = eKreditObmedzenie.Zakaz Or ltyp = eKreditObmedzenie.NapevnoVypnuty Then
                BSearchLookUpEditOrganizacia.ForeColor = Color.Red
                ' Only the blocking kinds can set lnovyzaznam, which later replaces the label text
                ' with the individual-credit message.
                lnovyzaznam = NastavViditelnostTlacidlaNovehoZaznamu(ltyp)
            ElseIf ltyp = eKreditObmedzenie.Info Then
                BSearchLookUpEditOrganizacia.ForeColor = Color.Blue
            End If
            ' The null-conditional chain skips the colour when the caption appearance or its
            ' options are absent, but the label text is still set.
            If SimpleLabelSumaPoSplatnosti?.AppearanceItemCaption?.Options IsNot Nothing Then
                SimpleLabelSumaPoSplatnosti.AppearanceItemCaption.ForeColor = BSearchLookUpEditOrganizacia.ForeColor
                SimpleLabelSumaPoSplatnosti.AppearanceItemCaption.Options.UseForeColor = True
            End If
            SimpleLabelSumaPoSplatnosti.Text = ltext
        Else
            ' The colour is reset only when the label currently shows something.
            If Not SimpleLabelSumaPoSplatnosti.Text.IsEmpty Then
                BSearchLookUpEditOrganizacia.ResetForeColor()
                SimpleLabelSumaPoSplatnosti.Text = vbCr
                If SimpleLabelSumaPoSplatnosti?.AppearanceItemCaption?.Options IsNot Nothing Then
                    SimpleLabelSumaPoSplatnosti.AppearanceItemCaption.Options.UseForeColor = False
                End If
            End If
            ' Called for Nič as well, with its result ignored, so the new-record button visibility
            ' is recomputed when no restriction applies.
            NastavViditelnostTlacidlaNovehoZaznamu(ltyp)
        End If
        If SimpleLabelSumaPoSplatnosti.AppearanceItemCaption IsNot Nothing AndAlso lnovyzaznam Then
            SimpleLabelSumaPoSplatnosti.Text = "Organizácia má individuálny kredit, nie je možné nahrávať položky."
        End If
        ' Tortatix prefixes the organisation state, e.g. state "X" and text "limit" gives "X,
        ' limit"; with empty text it gives "X " with a trailing space.
        If ADE.SpolocneAppData.Tortatix Then
            If CType(led, tDokladFenrevelShop)?.Organizacia?.Stav IsNot Nothing Then SimpleLabelSumaPoSplatnosti.Text = $"{CType(led, tDokladFenrevelShop).Organizacia.Stav.Stav}{If(SimpleLabelSumaPoSplatnosti.Text.IsEmpty, "", ",")} {SimpleLabelSumaPoSplatnosti.Text}"
        End If
        ' Allero replaces the whole text, including any Tortatix prefix, with the partner group
        ' value.
        If ADE.SpolocneAppData.Allero Then
            If CType(led, tDokladFenrevelShop)?.Organizacia?.SkupinaPartnerov IsNot Nothing Then SimpleLabelSumaPoSplatnosti.Text = "Sk.:" & CType(led, tDokladFenrevelShop).Organizacia.SkupinaPartnerov.SkupOd
        End If
        Return True
    End Function

    ''' <summary>
    ''' Mirrors the reset in the Nič branch of VypisInfoKreditu; it does nothing when the caption
    ''' appearance or its options are absent.
    ''' </summary>
    Private Sub EditVE_Closing(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.Closing
        If SimpleLabelSumaPoSplatnosti?.AppearanceItemCaption?.Options IsNot Nothing Then
            SimpleLabelSumaPoSplatnosti.Text = vbCr
            SimpleLabelSumaPoSplatnosti.AppearanceItemCaption.Options.UseForeColor = False
        End If
    End Sub

    Public Overrides Function BeforeSave(TypSave As SavedType) As OdpovedPredSaved
        Dim sChyba As String = String.Empty
        ' Runs before every check, so the organisation name is set even when a later check
        ' cancels.
        NastavOrganizaciaNazov()
        ' A failed IČO/IČDPH check only asks the user; answering yes continues to the remaining
        ' checks.
        If ADE.Nastavenia.GlobalOasis.KontrolaIcoIcDPHPredUlozenim Then
            If Not KontrolaIcoIcDPH(sChyba) Then
                If Not Info.Yn($"Kontrola IČO a IČDPH skončila s chybou: ""{sChyba}!""", "Pokračovať v uložení dokladu?") Then
                    Return OdpovedPredSaved.cancel
                End If
            End If
        End If
        If AplikaciaData.SpolocneAppData.Jaldebex Then
            ' For movement type 202 the FS document must be an invoice (FA), otherwise the save
            ' returns NieOdpoved.
            If led.Typ.TypPohybu.Kod = 202 Then
                If Not EditDokladFS.FA Then
                    Return OdpovedPredSaved.NieOdpoved
                End If
                ' For each FS item with a positive Vydaj, looks up the linked tPolOPF in the same
                ' unit of work. An OznacF value of "F" cancels the save. An item with no match
                ' yields Nothing and passes.
                For Each kiy As tPolFS In EditDokladFS.Polozky
                    If kiy.Vydaj > 0 Then
                        Dim pfopf As tPolOPF = Nothing
                        Dim h As New XPQuery(Of tPolOPF)(CType(led, XpoEcoSun).Uow)
                        pfopf = (From polopf As tPolOPF In h Where polopf.Oid = kiy.PolozkaPFOid).FirstOrDefault
                        If pfopf?.GetMemberValue("OznacF")?.ToString = "F" Then
                            Info.Vystraha("Pre dané položky už bol vygenerovaný HDL.")
                            Return OdpovedPredSaved.cancel
                        End If
                    End If
                Next
            ElseIf led.Typ.TypPohybu.Kod = 200 Then
                ' Type 200 returns here, so the Welbenex, organisation and base class checks never
                ' run for it.
                Return OdpovedPredSaved.Ano
            End If
        End If
        ' Applies only to types 200-00, 200-m and 201-00; Option Compare Text makes these =
        ' comparisons case-insensitive. The mix check runs only when the organisation has an
        ' IČDPH.
        If AplikaciaData.SpolocneAppData.Welbenex AndAlso (EditDokladVE.Typ?.Kod = "200-00" OrElse EditDokladVE.Typ?.Kod?.ToLower = "200-m" OrElse EditDokladVE.Typ?.Kod = "201-00") Then
            Dim jeKoTkom As Boolean = False
            Dim nieJeKoTkom As Boolean = False
            If EditDokladVE.Organizacia.ICDPH.IsNotEmpty Then
                For Each kiy As tPol In EditDokladVE.Polozky
                    ' An item missing its card, catalogue or tariff makes the chain yield Nothing,
                    ' so it counts as a non-commodity.
                    If kiy.SkladKarta?.Katalog?.ColnySadzobnik?.Komodita Then
                        jeKoTkom = True
                    Else
                        nieJeKoTkom = True
                    End If
                Next
                ' Only a mix of both kinds prompts; documents that are all commodities or all
                ' other items pass silently.
                If jeKoTkom AndAlso nieJeKoTkom Then
                    If Not Info.Yn("Nie je povolené kombinovať položky, ktoré sú komodity s položkami, ktoré nie sú komodity!", "Uložiť doklad?") Then
                        Return OdpovedPredSaved.cancel
                    End If
                End If
            End If
        End If
        If ADE.Nastavenia.GlobalOasis.UpozornitNaZmenuOrganizacieNaDokladoch Then
            ' The empty Then branch skips the mismatch warnings when there is no document or no
            ' organisation.
            If EditDokladVE Is Nothing OrElse EditDokladVE.Organizacia Is Nothing Then
            Else
                If EditDokladVE.TypZbernehoDokladu = eTypZbernyDoklad.ZbernaFA Then
                    ' For a collective invoice, collects the numbers of attached delivery notes
                    ' whose organisation differs, ignoring notes without one. E.g. D1 with the
                    ' same organisation and D2, D3 with another give the list "D2, D3".
                    If EditDokladVE.ZberneDl IsNot Nothing AndAlso EditDokladVE.ZberneDl.Count > 0 Then
                        Dim zoznamDLSInyhmOdberatelom As New List(Of String)
                        For Each dokladVe In EditDokladVE.ZberneDl
                            If dokladVe IsNot Nothing AndAlso dokladVe.Organizacia IsNot Nothing Then
                                If CType(dokladVe.Organizacia.Oid, Guid) <> EditDokladVE.Organizacia.Oid Then
                                    zoznamDLSInyhmOdberatelom.Add(dokladVe.Cislo)
                                End If
                            End If
                        Next
                        If zoznamDLSInyhmOdberatelom.Count > 0 Then
                            Dim vypisZoznamDLSInyhmOdberatelom As String = String.Join(", ", zoznamDLSInyhmOdberatelom)
                            ' These warnings only inform; the save continues to the base class.
                            Info.Vystraha($"Pozor! Organizácia na faktúre {EditDokladVE.CisloFa} ({EditDokladVE.Organizacia.Nazov}) " & $"sa líši od dodacích listov: {vypisZoznamDLSInyhmOdberatelom}.")
                        End If
                    End If
                ElseIf EditDokladVE.TypZbernehoDokladu = eTypZbernyDoklad.ZbernyDL Then
                    If EditDokladVE.ZbernaFa IsNot Nothing AndAlso EditDokladVE.ZbernaFa.Organizacia IsNot Nothing Then
                        If EditDokladVE.Organizacia.Oid <> EditDokladVE.ZbernaFa.Organizacia.Oid Then
                            Info.Vystraha($"Pozor! Organizácia na dodacom liste {EditDokladVE.Cislo} ({EditDokladVE.Organizacia.Nazov}) " & $"sa líši od faktúry {EditDokladVE.ZbernaFa.CisloFa} ({EditDokladVE.ZbernaFa.Organizacia.Nazov}).")
                        End If
                    End If
                End If
            End If
        End If
        Return MyBase.BeforeSave(TypSave)
    End Function

    ''' <summary>
    ''' Returns True only for an Ok result. When access is not allowed, pChyba gets the access
    ''' message; any other result puts the enum description in pChyba. Both cases return False.
    ''' </summary>
    Private Function KontrolaIcoIcDPH(ByRef pChyba As String) As Boolean
        pChyba = String.Empty
        Dim kontrola As FinstatSdKontrola = FinstatSdKontrola.GetKontrola(ADE)
        If Not kontrola.FinstatPristupPovoleny Then
            pChyba = kontrola.FinstatPristupPovolenySprava
            Return False
        End If
        Dim vysledok As eFinstatKontrolaVysledok = kontrola.KontrolaICDPH(led)
        Select Case vysledok
            Case eFinstatKontrolaVysledok.Ok
                Return True
            Case Else
                pChyba = EnumHelper.GetDescription(vysledok)
                Return False
        End Select
    End Function

    Private Sub BSearchLookUpEditLinqOsoba_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditLinqOsoba.EditValueChanged
        Dim osoba As tOsoba = CType(BSearchLookUpEditLinqOsoba.EditValueObject, tOsoba)
    End Sub

#Region "Vydajky a faktury"
    ''' <summary>
    ''' Opens the linked collective invoice in ZobrazitDokladVe mode with a uPanelGridVe fixed to
    ''' FixSkl. For an invoice, or a note without a collective invoice, it only shows a notice; with
    ''' no document it does nothing.
    ''' </summary>
    Private Sub BarButtonZobrazitZbernuFA_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonZobrazitZbernuFA.ItemClick
        If EditDokladVE IsNot Nothing Then
            If Not lSomFA AndAlso EditDokladVE.ZbernaFa IsNot Nothing Then
                Dim puFroma As New uPanelGridVe
                puFroma.FaSkl = eFaSkl.FixSkl
                AplikaciaWin.MainForm.SpustEditOknoEditObj(EditDokladVE.ZbernaFa, Nothing, AplikaciaWin, Nothing, EditMod.ZobrazitDokladVe, Nothing, Nothing, String.Empty, Nothing, Nothing, puFroma, True)
            Else
                Info.Oznam("Doklad nie je dodací list alebo nemá zbernú faktúru")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hides the collective-invoice button for invoices and for notes without a collective invoice,
    ''' but never makes it visible again.
    ''' </summary>
    Private Sub NastavZberneDL()
        If lSomFA Or EditDokladVE.ZbernaFa Is Nothing Then
            BarButtonZobrazitZbernuFA.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        BLayoutPripojitDLFA.ContentVisible = lSomFA
        ' The attach button and the panel's select button are enabled only outside display mode
        ' and when the document is not itself a collective invoice.
        ButtonPripojitDLFA.Enabled = EditMod <> EditMod.ZobrazitDokladVe AndAlso CType(EditDokladVE, tDokladPEVE).TypZbernehoDokladu <> eTypZbernyDoklad.ZbernaFA
        If puPanelGridDodacieListy IsNot Nothing Then puPanelGridDodacieListy.BarButtonItemVyberDL.Enabled = EditMod <> EditMod.ZobrazitDokladVe AndAlso CType(EditDokladVE, tDokladPEVE).TypZbernehoDokladu <> eTypZbernyDoklad.ZbernaFA
        NastavTabZberneDL()
        ' A collective invoice with notes gets "Zberné dodacie listy", any other document with
        ' notes gets "Pripojené dodacie listy", and one without notes gets "Dodacie listy".
        If EditDokladVE.ZberneDl IsNot Nothing AndAlso EditDokladVE.ZberneDl.Count > 0 Then
            If CType(EditDokladVE, tDokladPEVE).TypZbernehoDokladu = eTypZbernyDoklad.ZbernaFA Then
                TabPageDodacieListy.Text = "Zberné dodacie listy"
            Else
                TabPageDodacieListy.Text = "Pripojené dodacie listy"
            End If
        Else
            TabPageDodacieListy.Text = "Dodacie listy"
        End If
    End Sub

    Private Sub NastavTabZberneDL()
        ' Commits pending bound edits before the tab's visibility changes.
        BindingContext.Item(EditCollection).EndCurrentEdit()
        TabPageDodacieListy.Visibility = lSomFA
        TabPageDodacieListy.PageVisible = lSomFA
    End Sub
#End Region

    ''' <summary>
    ''' Reruns the whole collective-note setup whenever the delivery-note panel raises its event.
    ''' </summary>
    Public Sub NastavUpanelDL_EventRaised() Handles puPanelGridDodacieListy.NastavUpanelDL
        NastavZberneDL()
    End Sub

    ''' <summary>
    ''' The 68d box is editable only when the own organisation has a valid paragraph 68d, the form
    ''' is in EditovatDokladVe and the flag is still unset.
    ''' </summary>
    Private Sub NastavViditelnostDPH68D()
        If Not CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.VlastnaOrganizacia.PlatnyParagraf68d Then
            BCheckEditDph68D.ReadOnly = True
            Return
        End If
        If EditMod = EditMod.EditovatDokladVe AndAlso EditDokladVE.Dph68d = False Then
            BCheckEditDph68D.ReadOnly = False
        Else
            BCheckEditDph68D.ReadOnly = True
        End If
    End Sub

    Private Sub BCheckEditDph68D_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditDph68D.CheckedChanged
        ' Once checked during editing, the box locks, so the flag cannot be cleared in this form.
        If EditMod = EditMod.EditovatDokladVe AndAlso EditDokladVE.Dph68d Then
            BCheckEditDph68D.ReadOnly = True
        End If
    End Sub

    Private Sub BLookUpEditXpcHS_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXpcHS.EditValueChanged
        ' The formLoaded guard keeps the sync from running while values are filled in during load.
        If formLoaded Then EditDokladVE.SynchronizujHS()
    End Sub

    ''' <summary>
    ''' The button at index 1 asks for a day count (mask of up to five digits) and sets the due date
    ''' to the issue date plus that count, e.g. an issue date of 1 March plus 30 gives 31 March.
    ''' Nothing happens when the issue date is empty.
    ''' </summary>
    Private Sub BDateEditDatumSplatnosti_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BDateEditDatumSplatnosti.ButtonClick
        Dim edit As New bCalcEdit
        edit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        edit.Properties.Mask.EditMask = "00000"
        If BDateEditDatumV.EditValue.MaHodnotu AndAlso e.Button.Index = 1 Then
            Dim xia As New DevExpress.XtraEditors.XtraInputBoxArgs()
            xia.Caption = "Počet dní splatnosti"
            xia.DefaultButtonIndex = 0
            xia.Editor = edit
            BDateEditDatumSplatnosti.EditValue = CDate(BDateEditDatumV.EditValue).AddDays(CInt(DevExpress.XtraEditors.XtraInputBox.Show(xia)))
        End If
    End Sub

    Public Overloads Overrides Function Save(TypSave As SavedType) As Boolean
        If AplikaciaData.SpolocneAppData.Kaktus Then
            ' Under Kaktus, ZakazanySave blocks the save with an error before the base Save runs.
            If EditDokladFS.ZakazanySave Then
                Info.Zakaz("Neboli prenesené všetky položky do dokladu, suma na objednávke a faktúre je rozdielna. Skontrolujte si sklady v objednávke a prevody medzi skladmi!")
                Return False
            End If
        End If
        Return MyBase.Save(TypSave)
    End Function

    Private Sub InitLicencie()
        ' With a Mini or demo licence, checks tDokladVE against AppFENREVELLimit, passing the
        ' fixed value 10.
        If Licencie.Mini Or ADE.Licencie.AppFENREVELDemo Then AplikaciaWin.SpolocneAppWin.LicenciaPocet(EditUnitOfWork, GetType(tDokladVE), "AppFENREVELLimit", Me, "AppFENREVELDemo", 10, Nothing)
    End Sub

    Private Sub BDateEditDatUctPln_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditDatUctPln.Validated
        ' Handles Validated, not EditValueChanged. For invoices under Welsalio, a later
        ' accounting-performance date pulls the issue date forward to it, so the issue date never
        ' stays earlier.
        If EditDokladVE.JeFA AndAlso EditUnitOfWork.AplikaciaData.SpolocneAppData.Welsalio Then
            ' E.g. an issue date of 5 May and an accounting-performance date of 8 May set the
            ' issue date to 8 May; an earlier performance date leaves it unchanged.
            If CDate(BDateEditDatumV.EditValue) < CDate(BDateEditDatUctPln.EditValue) Then BDateEditDatumV.EditValue = BDateEditDatUctPln.EditValue
        End If
    End Sub
End Class
End Namespace
