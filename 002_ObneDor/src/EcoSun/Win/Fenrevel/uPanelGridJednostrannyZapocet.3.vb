' Manages tJednostrannyZapocet records from a grid panel: it vets add, copy, update and delete
' actions, generates payment entries from a record's items, and removes them again. For add or
' copy, the type chosen in the toolbar combo and the BarCheckItem1 option fill PonukaOrganizacii.
' A ZapocetVyberOrganizacie dialog then picks one entry from it, and the chosen organization,
' currency and type reach the edit form through clsParametreOkna. Generating creates one ZAP
' payment tSaldoPol per item that has a saldo, sets Generovane and can add money-journal records.
' Cancelling needs every matching payment to be unposted, deletes them and clears Generovane,
' which also gates editing, deleting and generating again.
Imports System.Linq
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Menu
Imports DevExpress.Xpo
Imports ObneDor.Fw
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridJednostrannyZapocet
    Inherits uPanelGrid

    ''' <summary>
    ''' Returns True when every item in polozky has its Oid in kolekcia, except items of type
    ''' Dobropis_do_vyrovnania, which are skipped; an empty polozky gives True.
    ''' </summary>
    Private Function obsahujeKolekciaVsetkyPolozky(kolekcia As List(Of Guid), polozky As XPCollectionSun) As Boolean
        For Each lPol In polozky
            Dim lSalPol As tSaldoPol = lPol
            If lSalPol.Typ = eSaldoPolTyp.Dobropis_do_vyrovnania Then
                Continue For
            End If
            If Not kolekcia.Contains(lSalPol.Oid) Then Return False
        Next
        Return True
    End Function

    Private Sub PridajDoZapoctu(SumaFA As Decimal, SumaDO As Decimal, SumaPreuhradene As Decimal, zaznam As ZapocetOrgMena)
        ' An organization/currency pair is offered only with a positive left sum and something to
        ' set against it on the right. For example, SumaFA 100, SumaDO -30 and SumaPreuhradene 20
        ' give SumaLava 100 and SumaPrava 30 + 20 = 50.
        If SumaFA > 0 And (SumaDO < 0 OrElse SumaPreuhradene > 0) Then
            Dim lVyberOrganizacie As New tZapocet.tVyberOrganizacie(Uow)
            lVyberOrganizacie.Organizacia = zaznam.Organizacia
            lVyberOrganizacie.Mena = zaznam.Mena
            lVyberOrganizacie.SumaLava = SumaFA
            lVyberOrganizacie.SumaPrava = -SumaDO + SumaPreuhradene
            PonukaOrganizacii.Add(lVyberOrganizacie)
        End If
    End Sub

    Private Sub PridajDoZapoctuAjPFa(SumaFA As Decimal, SumaDO As Decimal, SumaPreuhradene As Decimal, SumaPFA As Decimal, zaznam As ZapocetOrgMena)
        ' Same as PridajDoZapoctu, but a nonzero SumaPFA also qualifies and is added to the right
        ' side. For example, SumaFA 100, SumaDO 0, SumaPreuhradene 0 and SumaPFA 40 still add an
        ' entry, with SumaPrava 40.
        If SumaFA > 0 And (Not (SumaDO >= 0 AndAlso SumaPreuhradene <= 0) OrElse SumaPFA <> 0) Then
            Dim lVyberOrganizacie As New tZapocet.tVyberOrganizacie(Uow)
            lVyberOrganizacie.Organizacia = zaznam.Organizacia
            lVyberOrganizacie.Mena = zaznam.Mena
            lVyberOrganizacie.SumaLava = SumaFA
            lVyberOrganizacie.SumaPrava = -SumaDO + SumaPreuhradene + SumaPFA
            PonukaOrganizacii.Add(lVyberOrganizacie)
        End If
    End Sub

    Private Sub GenerovatUhrady(Zapocet As tJednostrannyZapocet)
        GenerovatUhrady(Zapocet, oAplikaciaWin, Uow, Me)
    End Sub

    ''' <summary>
    ''' Shared so that both the grid panel and EditJednostrannyZapocet can run it. The passed object
    ''' supplies the dialog's owner form, and only when it is the panel is a grid refresh done at
    ''' the end.
    ''' </summary>
    Public Shared Sub GenerovatUhrady(Zapocet As tJednostrannyZapocet, appWin As AplikaciaWin, Uow As UnitOfWorkSun, upanelAleboEditForm As Object)
        Dim lPanel As uPanelGridJednostrannyZapocet = Nothing
        Dim lForm As Control = Nothing
        If TypeOf upanelAleboEditForm Is uPanelGridJednostrannyZapocet Then
            lPanel = upanelAleboEditForm
            lForm = lPanel
        ElseIf TypeOf upanelAleboEditForm Is EditJednostrannyZapocet Then
            lForm = upanelAleboEditForm
        End If

        ' Prevents a second set of payments for the same record.
        If Zapocet.Generovane Then
            Info.Vystraha("Jednostranný zápočet už má vygenerované úhrady!")
            Return
        End If

        Dim lVyberGenerovanie As ZapocetGenerovanieUhrad
        Dim lDiffProtistrana As Decimal
        Dim lDennikZapisy As New List(Of tSaldoPol)

        ' The dialog supplies date, account, document kind, number, rate and agenda for every
        ' payment created below; anything but OK leaves the data untouched.
        lVyberGenerovanie = New ZapocetGenerovanieUhrad(appWin, DirectCast(Uow, UnitOfWorkEcoSun), Zapocet, lForm.FindForm, tZapocet.eZapocetTyp.Jednostranny)
        If Not lVyberGenerovanie.ShowDialog() = DialogResult.OK Then Return

        ' Left-side items: each payment carries the item's Zapocet amount unchanged, and items
        ' without a saldo are ignored.
        For Each lPol As tJednostrannyZapocetPolozky In Zapocet.Faktury
            If lPol.Saldo Is Nothing Then Continue For

            Dim lSaldoPol As tSaldoPol

            lSaldoPol = VratGenerovatUhradyPolozka(Zapocet, lVyberGenerovanie.Datum, lVyberGenerovanie.Ucet, lVyberGenerovanie.Druh, lVyberGenerovanie.Cislo, lVyberGenerovanie.Kurz, lPol.Zapocet, lPol.Saldo, Uow)
            If lDennikZapisy.Contains(lSaldoPol) = False Then
                lDennikZapisy.Add(lSaldoPol)
            End If

            'Aktualizovanie PoslaneZapocet
            lPol.Saldo.AktualizujPoslaneZapocet(lPol.Zapocet, -1)
        Next

        For Each lPol As tJednostrannyZapocetPolozky In Zapocet.Dobropisy
            If lPol.Saldo Is Nothing Then Continue For

            Dim lSaldoPol As tSaldoPol

            ' Right-side items get a signed amount by type: a credit note keeps Zapocet as is, the
            ' three advance and pro forma types negate it, and any other type gets a zero payment.
            ' For example, Zapocet 50 on a ZalohovaFaktura item becomes a payment of -50.
            Select Case lPol.TypPolozky
                Case eTypPolozkyJednostrannehoZapoctu.Dobropis
                    lDiffProtistrana = lPol.Zapocet
                Case eTypPolozkyJednostrannehoZapoctu.ZalohovaFaktura
                    lDiffProtistrana = -lPol.Zapocet
                Case eTypPolozkyJednostrannehoZapoctu.PredFaktura
                    lDiffProtistrana = -lPol.Zapocet
                Case eTypPolozkyJednostrannehoZapoctu.PredFaktura_KoncovyDoklad
                    lDiffProtistrana = -lPol.Zapocet
                Case Else 'eTypPolozkyJednostrannehoZapoctu.Faktura
                    lDiffProtistrana = 0
            End Select

            lSaldoPol = VratGenerovatUhradyPolozka(Zapocet, lVyberGenerovanie.Datum, lVyberGenerovanie.Ucet, lVyberGenerovanie.Druh, lVyberGenerovanie.Cislo, lVyberGenerovanie.Kurz, lDiffProtistrana, lPol.Saldo, Uow)
            If lDennikZapisy.Contains(lSaldoPol) = False Then
                lDennikZapisy.Add(lSaldoPol)
            End If

            'Aktualizovanie PoslaneZapocet
            lPol.Saldo.AktualizujPoslaneZapocet(lPol.Zapocet, -1)
        Next

        ' The flag is set only after every payment item has been created, then saved.
        Zapocet.Generovane = True
        Zapocet.SaveAndCommit()

        ' Money-journal records are written only with the AppJU licence and when the global
        ' setting does not suppress them. A single tPenaznyDennikDoklad is created lazily on the
        ' first payment and shared by all of them through GenerujZapisDoDennika, so with no
        ' payments no document is created.
        If Zapocet.AplikaciaDataEcoSun.Licencie.AppJU AndAlso Not Zapocet.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.NezapisovatGenUhradyZoZapoctovDoPenDennika Then
            'Generovanie záznamu do PD
            Dim lZapisDoPD As tPenaznyDennikDoklad = Nothing
            For Each lSaldoPol In lDennikZapisy
                If lZapisDoPD Is Nothing Then lZapisDoPD = New tPenaznyDennikDoklad(lSaldoPol.Uow)
                uPanelGridVzajomnyZapocet.GenerujZapisDoDennika(lSaldoPol, lVyberGenerovanie.Agenda, lZapisDoPD)
            Next
            lDennikZapisy = Nothing
            ' Refresh happens only when the call came from the panel; from the edit form lPanel is
            ' Nothing.
            If Not lPanel Is Nothing Then lPanel.RefreshGrid()
            Info.Oznam("Úhrady a súvisiace záznamy v peňažnom denníku boli vygenerované.")
        Else
            If Not lPanel Is Nothing Then lPanel.RefreshGrid()
            Info.Oznam("Úhrady boli vygenerované.")
        End If

    End Sub

    ''' <summary>
    ''' Callers check MozemZrusitUhrady first. Payments on both sides are removed before Generovane
    ''' is cleared and saved, and the message depends on IsJU, which also decides whether journal
    ''' items are deleted.
    ''' </summary>
    Private Sub ZrusitUhrady(Zapocet As tJednostrannyZapocet)
        ZrusitUhradyCore(Zapocet, Zapocet.Faktury)
        ZrusitUhradyCore(Zapocet, Zapocet.Dobropisy)

        Zapocet.Generovane = False
        Zapocet.SaveAndCommit()

        RefreshGrid()

        If IsJU Then
            Info.Oznam("Úhrady a súvisiace záznamy v peňažnom denníku boli zrušené.")
        Else
            Info.Oznam("Úhrady boli zrušené.")
        End If
    End Sub

    ''' <summary>
    ''' For each item with a saldo, it collects payments of type Úhrada and form ZAP whose OidZdroj
    ''' is this record and that are not posted (ZauctUhr). Their absolute amounts are summed, the
    ''' payments are deleted, and PoslaneZapocet is then lowered by that sum.
    ''' </summary>
    Private Sub ZrusitUhradyCore(pZapocet As tJednostrannyZapocet, pFaktury As XPCollectionSun(Of tJednostrannyZapocetPolozky))
        Dim lUhradyDoZrusenia As New List(Of tSaldoPol)
        Dim lUhrada As Decimal

        For Each lFaktura As tJednostrannyZapocetPolozky In pFaktury
            lUhrada = 0

            If lFaktura.Saldo Is Nothing Then Continue For

            For Each lSalPol As tSaldoPol In lFaktura.Saldo.Polozky
                If Not lSalPol.Typ = eSaldoPolTyp.Úhrada Then Continue For
                If Not lSalPol.OidZdroj.Equals(pZapocet.Oid) Then Continue For
                If Not lSalPol.FormaUhrady = eFormaUhrady.ZAP Then Continue For
                If lSalPol.ZauctUhr Then Continue For

                ' The currency amount CmUhrada is used when the saldo has a currency, otherwise
                ' the domestic Uhrada. For example, payments of -30 and -20 add up to 50.
                lUhrada = lUhrada + Math.Abs(If(lFaktura.Saldo.Mena Is Nothing, lSalPol.Uhrada, lSalPol.CmUhrada))
                lUhradyDoZrusenia.Add(lSalPol)
            Next

            For Each lUhradaVZozname In lUhradyDoZrusenia
                ' MazemZoZap stays True while the payment and its money-journal item are deleted
                ' and is reset right after.
                lUhradaVZozname.MazemZoZap = True
                lUhradaVZozname.Delete()
                If IsJU AndAlso Not lUhradaVZozname.PenaznyDennikPol Is Nothing Then
                    lUhradaVZozname.PenaznyDennikPol.Delete()
                End If
                lUhradaVZozname.MazemZoZap = False
            Next

            lFaktura.Saldo.AktualizujPoslaneZapocet(lUhrada, eOperacia.Mínus)

        Next

    End Sub

    ''' <summary>
    ''' Uses the same filter as ZrusitUhradyCore but stops with False at the first posted payment;
    ''' with no matching payments it returns True.
    ''' </summary>
    Private Function MozemZrusitUhrady(pZapocet As tJednostrannyZapocet, pFaktury As XPCollectionSun(Of tJednostrannyZapocetPolozky)) As Boolean

        For Each lFaktura As tJednostrannyZapocetPolozky In pFaktury
            If lFaktura.Saldo Is Nothing Then Continue For

            For Each lSalPol As tSaldoPol In lFaktura.Saldo.Polozky
                If Not lSalPol.Typ = eSaldoPolTyp.Úhrada Then Continue For
                If Not lSalPol.OidZdroj.Equals(pZapocet.Oid) Then Continue For
                If Not lSalPol.FormaUhrady = eFormaUhrady.ZAP Then Continue For
                If lSalPol.ZauctUhr Then Return False
            Next
        Next

        Return True
    End Function

    ''' <summary>
    ''' Builds an unsaved payment tSaldoPol in pUow that links back to the record through OidZdroj,
    ''' the type name in Tabulka and the application year in RokZdroja.
    ''' </summary>
    Private Shared Function VratGenerovatUhradyPolozka(pZapocet As tJednostrannyZapocet, pDatum As Date, pUcet As tUcetAnalytika, pDruh As tDruhUctDokladu, pCisloDokladu As Long, pKurz As Decimal, pSuma As Decimal, pSaldo As tSaldo, pUow As UnitOfWorkSun) As tSaldoPol
        Dim lUhrada As New tSaldoPol(pUow)

        lUhrada.Saldo = pSaldo
        lUhrada.OidZdroj = pZapocet.Oid
        lUhrada.Tabulka = pZapocet.GetType.ToString
        lUhrada.RokZdroja = pZapocet.AplikaciaDataEcoSun.ROT.AppRok.Rok
        lUhrada.Typ = eSaldoPolTyp.Úhrada
        lUhrada.FormaUhrady = eFormaUhrady.ZAP

        lUhrada.Datum = pDatum
        lUhrada.Ucet = pUcet
        lUhrada.DruhDokladu = pDruh
        lUhrada.CisloDokladu = pCisloDokladu

        ' Without a currency the amount goes straight into Uhrada. With one, pSuma is the currency
        ' amount and Uhrada is converted from it at pKurz, with Koncovy_doklad rounding, before
        ' AktualizujKR(True) runs.
        If pZapocet.Mena Is Nothing Then
            lUhrada.Uhrada = pSuma
        Else
            lUhrada.Mena = pZapocet.Mena
            lUhrada.Kurz = pKurz
            lUhrada.CmUhrada = pSuma
            lUhrada.Uhrada = PrepoctyOasis.DajCenuZoZahranicnej(lUhrada.CmUhrada, lUhrada.Kurz, eZaokruhlenie.Koncovy_doklad)
            lUhrada.AktualizujKR(True)
        End If

        Return lUhrada
    End Function

    ''' <summary>
    ''' Returns 0 when nothing is selected or the selection has no key. Because NaplnZoznam gives
    ''' the "all types" entry the key 0, picking it also counts as no type.
    ''' </summary>
    Private Function VratAkyNovyZaznam() As tJednostrannyZapocet.eJednostrannyZapocetTyp
        If BarEditItemTyp.EditValue Is Nothing Then Return 0

        Dim lItem = TryCast(BarEditItemTyp.EditValue?.Value, VyberTypHelper.TypJednostrannehoZapoctuItem)
        If lItem?.Kluc Is Nothing Then Return 0

        Return CType(lItem.Kluc, tJednostrannyZapocet.eJednostrannyZapocetTyp)
    End Function

    ''' <summary>
    ''' Setting nespusti to True stops the edit form from opening. For add or copy it also fills
    ''' ZvolenaOrganizacia, ZvolenaMena and ZvolenyTyp, which PredEditFormCreate reads.
    ''' </summary>
    Private Sub uPanelGridJednostrannyZapocet_PredEditForm(EditMod As EditMod, ByRef nespusti As Boolean) Handles Me.PredEditForm
        Dim lform As ZapocetVyberOrganizacie
        Dim lDialogResult As DialogResult
        Dim lZapocet As tJednostrannyZapocet
        Dim lTyp As tJednostrannyZapocet.eJednostrannyZapocetTyp

        Select Case EditMod
            Case EditMod.Add, EditMod.Copy
                lTyp = VratAkyNovyZaznam()
                If lTyp = 0 Then
                    Info.Vystraha("Pre pridanie nového jednostranného zápočtu je najskôr potrebné vybrať typ!")
                    nespusti = True
                    Return
                End If

                ' The same checkbox is passed on to the edit form as AjPredfaktury, so the offer
                ' list and the form use the same scope.
                If BarCheckItem1.Checked Then
                    InicializaciaDataAjPFa(lTyp)
                Else
                    InicializaciaData(lTyp)
                End If

                If PonukaOrganizacii.Count = 0 Then
                    Info.Vystraha("V salde neexistujú žiadne záznamy, ktoré by bolo možné jednostranne započítať!")
                    nespusti = True
                    Return
                End If

                lform = New ZapocetVyberOrganizacie(oAplikaciaWin, ParentForm, PonukaOrganizacii, tZapocet.eZapocetTyp.Jednostranny)
                lDialogResult = lform.ShowDialog()

                ' With the non-short-circuit Or, the choice is accepted when the dialog returned
                ' OK or whenever it returned an organization.
                If lDialogResult = DialogResult.OK Or Not lform.Organizacia Is Nothing Then
                    ZvolenaOrganizacia = lform.Organizacia
                    ZvolenaMena = lform.Mena
                    ZvolenyTyp = lTyp
                Else
                    nespusti = True
                End If

            ' Records that already have generated payments cannot be edited.
            Case EditMod.Update
                lZapocet = VratJednostrannyZapocet()
                If Not lZapocet Is Nothing AndAlso lZapocet.Generovane Then
                    Info.Vystraha("Nie je možná oprava, jednostranný zápočet už má vygenerované úhrady!")
                    nespusti = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' PomocnyObjekt is set only when an organization was chosen; the edit form receives the
    ''' selection from it.
    ''' </summary>
    Private Sub uPanelGridJednostrannyZapocet_PredEditFormCreate(EDP As EditDetailParametre) Handles Me.PredEditFormCreate
        If Not ZvolenaOrganizacia Is Nothing Then
            EDP.PomocnyObjekt = New clsParametreOkna With {.Organizacia = ZvolenaOrganizacia, .Mena = ZvolenaMena, .Typ = ZvolenyTyp, .AjPredfaktury = BarCheckItem1.Checked}
        End If

    End Sub

    Private Sub uPanelGridJednostrannyZapocet_BeforeDelete(DeleteObject As XPObjectObneDor, ByRef CancelDelete As Boolean, ByRef HlaskaMazania As List(Of String)) Handles Me.BeforeDelete
        Dim lZapocet = CType(DeleteObject, tJednostrannyZapocet)
        If lZapocet Is Nothing Then Return

        ' Deletion is refused with a message while generated payments exist; they must be
        ' cancelled first.
        If lZapocet.Generovane Then
            HlaskaMazania.Add("Nie je možné vymazanie, jednostranný zápočet už má vygenerované úhrady!")
            CancelDelete = True
            Return
        End If
    End Sub

    Private Sub BarButtonItemGenerovatUhrady_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemGenerovatUhrady.ItemClick
        Dim lZapocet As tJednostrannyZapocet

        lZapocet = VratJednostrannyZapocet()
        If lZapocet Is Nothing Then Return
        GenerovatUhrady(lZapocet)
    End Sub

    Private Sub BarButtonItemZrusitUhrady_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZrusitUhrady.ItemClick
        Dim lZapocet As tJednostrannyZapocet

        lZapocet = VratJednostrannyZapocet()
        If lZapocet Is Nothing Then Return

        If Not lZapocet.Generovane Then
            Info.Vystraha("Jednostranný zápočet ešte nemá vygenerované úhrady!")
            Return
        End If

        ' Both sides are checked before the user is asked, so nothing is deleted if any payment is
        ' posted.
        Dim lMoznostZruseniaLava = MozemZrusitUhrady(lZapocet, lZapocet.Faktury)
        Dim lMoznostZruseniaPrava = MozemZrusitUhrady(lZapocet, lZapocet.Dobropisy)

        If Not lMoznostZruseniaLava OrElse Not lMoznostZruseniaPrava Then
            Info.Oznam("Nie je možné vykonať operáciu, úhrady sú zaučtované.")
            Return
        End If

        Dim lVyzva = "Zrušiť vygenerované úhrady?"
        If IsJU Then lVyzva = "Zrušiť vygenerované úhrady a súvisiace záznamy v peňažnom denníku?"

        If Not Info.Yn(lVyzva) Then Return
        ZrusitUhrady(lZapocet)
    End Sub

    Private Sub BarButtonItemMailSablona_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemMailSablona.ItemClick
        ' Mail generation needs a current document with an organization.
        If EditDoklad?.Organizacia Is Nothing Then Return

        Dim GenMailSab As New GenerovanieMailSablonaWin(oAplikaciaWin)
        GenMailSab.VyberSablonaGenerujPosli(Me, EditDoklad)
    End Sub

    Private Sub GridControl_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles GridControl.KeyDown
        ' Ctrl+Alt+M without Shift clicks the mail button, but only while that button is visible
        ' and enabled.
        If e.Control And e.Alt And Not e.Shift Then
            If e.KeyCode = Keys.M Then
                If Me.BarButtonItemMailSablona.Visibility = BarItemVisibility.Always AndAlso Me.BarButtonItemMailSablona.Enabled Then Me.BarButtonItemMailSablona.PerformClick()
            End If
        End If
    End Sub

    Private Sub BarButtonItemSERVIS_PoslaneZapocet_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSERVIS_PoslaneZapocet.ItemClick
        Info.Vystraha("Zatiaľ nedokončené...")
    End Sub

    ''' <summary>
    ''' Carries the selection from PredEditForm to the edit form through
    ''' EditDetailParametre.PomocnyObjekt.
    ''' </summary>
    Public Class clsParametreOkna
        Public Organizacia As tOrganizacia
        Public Mena As tMena
        Public Typ As tJednostrannyZapocet.eJednostrannyZapocetTyp
        Public AjPredfaktury As Boolean
    End Class

    ''' <summary>
    ''' Toolbar combo that lists the record types and filters the grid by the chosen one.
    ''' </summary>
    Public Class VyberTypHelper
        Inherits ToolbarComboHelper

        Public Sub New(lPanel As uPanelGrid, lBarEditItemVyber As BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
        End Sub

        Public Overrides Sub NastavCriteria(ByVal lToolbarComboItem As ToolbarComboItem)
            MyBase.NastavCriteria(lToolbarComboItem)
            ' Filters on the Typ property, using the selected item's key as the parameter value.
            CriteriaVyber = CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tJednostrannyZapocet.Typ)), lToolbarComboItem.Kluc)
        End Sub

        Public Overrides Sub NaplnZoznam()
            MyBase.NaplnZoznam()

            Dim lItem As TypJednostrannehoZapoctuItem

            ' One entry is made per enumeration value, labelled with its description, and the zero
            ' value is relabelled as the all-types entry. The integer value becomes the key, which
            ' VratAkyNovyZaznam casts back to the enumeration.
            For Each lHodnota As tJednostrannyZapocet.eJednostrannyZapocetTyp In [Enum].GetValues(GetType(tJednostrannyZapocet.eJednostrannyZapocetTyp))
                Dim lPopis As String = Retazce.GetEnumDescription(lHodnota)
                lItem = New TypJednostrannehoZapoctuItem
                If lHodnota = 0 Then lPopis = "Všetky typy"
                lItem.Nazov = lPopis
                lItem.Kluc = CInt(lHodnota)
                Zoznam.Add(lItem.Kluc, lItem)
            Next

        End Sub

        Protected Friend Class TypJednostrannehoZapoctuItem
            Inherits ToolbarComboItem
            Public Nazov As String = String.Empty
            ''' <summary>
            ''' The combo shows Nazov as the item's text.
            ''' </summary>
            Public Overrides Function ToString() As String
                Return Nazov
            End Function
        End Class
    End Class

End Class
End Namespace
