' Sets up a document grid panel's ribbon, keyboard shortcuts, printing, sorting and edit-form
' checks. PoInit sets each ribbon item's visibility and enabled state from module visibility
' flags, user access rights, licence and global settings. GridControl_KeyDown often checks those
' same Enabled or Visibility values before acting, so the ribbon state also decides which
' shortcuts work. The edit-form handlers can switch a requested edit to Prechod mode, and they
' consume the storno flags once when a new document form is built. Option Compare Text makes the
' string comparisons here case-insensitive, including the column FieldName tests in
' OnColumnSorting.
Option Compare Text

Imports DevExpress.XtraBars
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Environment

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridPe
    Inherits ObneDor.Fw.Win.uPanelGrid

    ''' <summary>
    ''' The base PoInit runs first, so every assignment below overrides what the base set. The order
    ''' of the later steps matters: ZmenVolbyMenuFunkcie runs after the module-level visibility has
    ''' been settled, so its per-row decisions win.
    ''' </summary>
    Public Overrides Sub PoInit()
        MyBase.PoInit()
        ' The test item is shown only when Systemove.RunFromVS is true and is hidden in every
        ' other case.
        BarButtonItemTestPamate.Visibility = If(Systemove.RunFromVS, BarItemVisibility.Always, BarItemVisibility.Never)
        BarButtonItemZamknutDoklad.Visibility = BarItemVisibility.Always
        BarButtonItemOdomknutDoklad.Visibility = BarItemVisibility.Always
        BarSubItemFunkcieBase.Visibility = BarItemVisibility.Always
        BarButtonItemNastavenia.Visibility = BarItemVisibility.Always

        ' Bookkeeping items are hidden if the module is off or the user is denied FENREVEL_Uctovanie.
        If (Not oAplikaciaData.DajViditelnost("FenrevelModulyUctovanie")) Or (oAplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_Uctovanie") = ePristup.Zakaz) Then
            ' Here these items are only ever hidden, never set to Always. When the module is on
            ' and access is not Zakaz, they keep whatever state they had before. Or evaluates both
            ' operands, so Pristup is queried even when the module is off.
            BarButtonGenerAutoPredkonta.Visibility = BarItemVisibility.Never
            BarButtonPredkontDokladu.Visibility = BarItemVisibility.Never
            BarHeaderItemUct.Visibility = BarItemVisibility.Never
        End If

        If (Not oAplikaciaData.DajViditelnost("ProModulySchvalovanie")) Then
            ' As with the bookkeeping items, approval items are only hidden here. With the module
            ' visible their earlier state is kept.
            BarButtonItemSchvalenie.Visibility = BarItemVisibility.Never
            BarButtonItemZobrazitSchvalovanie.Visibility = BarItemVisibility.Never
        End If


        ' Not binds tighter than And, so this reads as "module visible and not a mini licence".
        ' Both branches set every collective-document item explicitly, so none of them keeps a
        ' stale state.
        If oAplikaciaData.DajViditelnost("FenrevelModulyZberFA") And Not Licencie.Mini Then
            BarButtonItemGenZber.Visibility = BarItemVisibility.Always
            BarHeaderItemZberneDoklady.Visibility = BarItemVisibility.Always
            BarButtonUkazZberFADL.Visibility = BarItemVisibility.Always
            ' The date-change variant needs full FENREVEL_ZBERFAZMENDATUMOV access on top of the module
            ' and non-mini licence.
            If Me.Uow.AplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_ZBERFAZMENDATUMOV") = ePristup.Plny Then
                BarButtonItemGenZberZmenaDatumov.Visibility = BarItemVisibility.Always
            Else
                ' Any access level other than Plny, including partial levels, hides the
                ' date-change variant.
                BarButtonItemGenZberZmenaDatumov.Visibility = BarItemVisibility.Never
            End If
        Else
            BarButtonItemGenZber.Visibility = BarItemVisibility.Never
            BarHeaderItemZberneDoklady.Visibility = BarItemVisibility.Never
            BarButtonUkazZberFADL.Visibility = BarItemVisibility.Never
            BarButtonItemGenZberZmenaDatumov.Visibility = BarItemVisibility.Never
        End If
        If CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.PovolitCtrlF8 = False Then
            BarButtonItemOpravSumar.Visibility = BarItemVisibility.Never
        End If

        ' The Ctrl+Alt+T shortcut tests this visibility, so turning the terminal off disables both
        ' the button and the key.
        BarButtonItemTerminalEan.Visibility = If(TerminalEan.VratJeZapnuty(CType(oAplikaciaData, AplikaciaDataEcosun)), BarItemVisibility.Always, BarItemVisibility.Never)

        ' Each flag is true only for ePristup.Plny, so any lower level leaves the matching button
        ' disabled. The shortcuts for payment (F6), balance (Shift+F6), collection (Alt+Z),
        ' categorising (Ctrl+G), renumbering (Ctrl+F12), storno (Alt+S) and zeroing (Alt+N) check
        ' Enabled, so these flags gate the keys as well.
        Dim pomFDOUhrad = (oAplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_UhradyFD") = Fw.Data.ePristup.Plny)
        Dim pomFDOZberFaktur = (oAplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_ZberFakt") = Fw.Data.ePristup.Plny)
        Dim pomFDOKatDokladov = (oAplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_KategorFakt") = Fw.Data.ePristup.Plny)
        Dim pomFDOPrecislovanieOVP = (oAplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_PrecislovanieOVPFD") = Fw.Data.ePristup.Plny)
        Dim pomFDODobropisFakt = (oAplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_DobropisFakt") = Fw.Data.ePristup.Plny)
        Dim pomFDONulovatDokl = (oAplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_NulovatDokl") = Fw.Data.ePristup.Plny)
        'Aplikovanie práv
        BarButtonItemUhrada.Enabled = pomFDOUhrad
        BarButtonItemSaldo.Enabled = pomFDOUhrad
        BarButtonItemGenZber.Enabled = pomFDOZberFaktur 'ak je zapnute hromadne zberanie FA
        BarButtonItemKatDokl.Enabled = pomFDOKatDokladov 'ak je zapnute hromadne kategorizovat DOklady
        BarButtonItemDokladPrecislovanie.Enabled = pomFDOPrecislovanieOVP ' ak je zapnute Hromadne precislovanie dokladu
        BarButtonItemStrono.Enabled = pomFDODobropisFakt
        BarButtonNulujDoklad.Enabled = pomFDONulovatDokl

        ' This can hide GenZber and UkazZberFADL again when SomVinomOkne is true, even if the
        ' module block above made them visible.
        ZmenVolbyMenuFunkcie()

        ' Ctrl+Z tests this visibility, so the FV generation shortcut works only for
        ' ObrarelCentrala.
        BarButtonItemGenerovanieFVASAS.Visibility = If(ADE.SpolocneAppDataEcoSun.ObrarelCentrala, BarItemVisibility.Always, BarItemVisibility.Never)
        BarButtonItemOpravaVaziebPolNaObj.Visibility = BarItemVisibility.Never
        ' This item needs both the Rallevik flag and developer mode.
        If ADE.SpolocneAppDataEcoSun.Rallevik AndAlso ObneDor.Fw.Base.Systemove.VyvojarskyMod Then
            ' Visibility was reset to Never just above, so the item appears only when both
            ' conditions hold.
            BarButtonItemOpravaVaziebPolNaObj.Visibility = BarItemVisibility.Always
        End If

        ' Nastavenie ribbonu
        Dim eFaktury = If(ADE.Nastavenia.GlobalOasis.Efaktura AndAlso ADE.Nastavenia.GlobalOasis.eFakturyPrijimat, BarItemVisibility.Always, BarItemVisibility.Never)
        btnStiahnutEFakturyDoPrijatych.Visibility = eFaktury
        btnNaimportovatEfakturaXmlDoPrijatych.Visibility = eFaktury
        btnStiahnutPrijateANaimportovatEfaktury.Visibility = eFaktury
        btnImportovatStiahnuteEFakturyDoFaktur.Visibility = eFaktury
        BarHeaderItemEfaktura.Visibility = eFaktury

        ' Nastavi mod mini
        NastavMini()
    End Sub

    ''' <summary>
    ''' Runs at the end of PoInit. Under a mini licence it hides three items. Otherwise it leaves
    ''' their visibility untouched.
    ''' </summary>
    Private Sub NastavMini()
        If Licencie.Mini Then
            BarButtonItemBlockyScan.Visibility = BarItemVisibility.Never
            BarButtonItemZverejnenie.Visibility = BarItemVisibility.Never
            BarButtonItemBartenderUDI.Visibility = BarItemVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Applies to every edit mode except Prechod, and only to the FaDosla panel when PrijatFakturu
    ''' is Zakaz. The warning is always shown. The result goes back through ByRef nespusti, which is
    ''' set to True only outside service mode, so in service mode the warning appears but nespusti
    ''' is left as it came in.
    ''' </summary>
    Private Sub PredEditForm_PredEditFormCreate(EditMod As Fw.Win.EditMod, ByRef nespusti As Boolean) Handles Me.PredEditForm
        If EditMod <> Fw.Win.EditMod.Prechod Then
            If Uow.AplikaciaData.AktualnyUzivatel.Pristup("PrijatFakturu") = ePristup.Zakaz AndAlso FaSkl = eFaSkl.FaDosla Then
                Info.Vystraha("Nemáte oprávnenie zapisovať faktúry došlé!")
                If Not Systemove.ServisnyMod Then nespusti = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' When SomVinomOkne is true, the two collective items are hidden whatever row is focused.
    ''' Otherwise the items and captions change only when the focused object is a tDokladFS; with no
    ''' such focus they stay as they were.
    ''' </summary>
    Private Sub ZmenVolbyMenuFunkcie()
        ' Zmeni vsetky volby menu funkcie podla polohy riadka v grid-e
        If SomVinomOkne Then
            BarButtonItemGenZber.Visibility = BarItemVisibility.Never
            BarButtonUkazZberFADL.Visibility = BarItemVisibility.Never
        Else
            If EditDokladFS IsNot Nothing Then
                ' The cast requires the focused tDokladFS to also be a tDokladPE, because CType
                ' throws for any other type.
                Dim doklad = CType(EditDoklad, tDokladPE)
                ' Or evaluates both sides. The view item is shown for a collective DL, or for any
                ' document already attached to a ZbernaFa.
                If doklad.TypZbernehoDokladu = eTypZbernyDoklad.ZbernyDL Or doklad.ZbernaFa IsNot Nothing Then
                    BarButtonUkazZberFADL.Visibility = BarItemVisibility.Always
                Else
                    BarButtonUkazZberFADL.Visibility = BarItemVisibility.Never
                End If
                ' Captions are refreshed only on this path, so a focus change that leaves no
                ' tDokladFS keeps the previous captions.
                ZmenaPopisuNulujObnov()

                'Zmena popisu vyradenia zo skadu
                ZmenaPopisuVyradZaradSklad()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The same button both zeroes and restores. Its caption follows DokladNulovany of the focused
    ''' document, and EditDoklad must not be Nothing here.
    ''' </summary>
    Private Sub ZmenaPopisuNulujObnov()
        If EditDoklad.DokladNulovany Then
            BarButtonNulujDoklad.Caption = "Obnoviť nulovaný doklad"
        Else
            BarButtonNulujDoklad.Caption = "Vynulovať doklad"
        End If
    End Sub

    ''' <summary>
    ''' Like the zeroing caption, this toggles one button between removing from and returning to
    ''' stock, based on VyradenyZoSkladu.
    ''' </summary>
    Private Sub ZmenaPopisuVyradZaradSklad()
        If EditDokladFS.VyradenyZoSkladu Then
            BarButtonItemVyraditZoSkladu.Caption = "Zaradiť do skladu"
        Else
            BarButtonItemVyraditZoSkladu.Caption = "Vyradiť zo skladu"
        End If
    End Sub

    ''' <summary>
    ''' The first If, for Shift only, is separate from the If/ElseIf chain below, so a Shift press
    ''' is tested twice. F3 has no case in the later Shift-only branch, so nothing runs twice. The
    ''' final Else catches presses with no modifier and also Alt+Shift and Ctrl+Alt+Shift, because
    ''' no earlier test matches those; for example, Alt+Shift+P opens the partner view.
    ''' </summary>
    Private Sub GridControl_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles GridControl.KeyDown

        If Not e.Control And Not e.Alt And e.Shift Then
            Select Case e.KeyCode
                Case Windows.Forms.Keys.F3
                    If BarButtonGenerAutoPredkonta.Enabled Then SubGenerAutoPredkontacii()
                Case Else
                    ' Net
            End Select
        End If

        If Not e.Control And e.Alt And Not e.Shift Then
            Select Case e.KeyCode
                Case Windows.Forms.Keys.B
                    If BarButtonItemBlockyScan.Enabled Then BarButtonItemBlockyScan.PerformClick()
                Case Windows.Forms.Keys.D 'Alt + D
                    ' checkCurrentDoklad reads only the first selected row, so it is called only
                    ' when exactly one row is selected. With several rows, printing goes ahead
                    ' without the DL check. With none, VytlacDoklad shows its own warning.
                    If GridView.SelectedRowsCount = 1 AndAlso Not checkCurrentDoklad() Then
                        Info.Vystraha("Vybraný doklad nie je dodací list")
                    Else
                        ' Pridavny makes VytlacDoklad take its print mode from
                        ' CoTlacDokladPoAltKlavese instead of the main-key setting.
                        VytlacDoklad(eTlacCezKlaves.Pridavny, 341)
                    End If
                Case Windows.Forms.Keys.J ' Alt + J
                    If BarButtonItemEtikety.Enabled Then RobEtikety()
                Case Windows.Forms.Keys.S 'Alt + S spraví storno aktuálneho dokladu
                    If BarButtonItemStrono.Enabled Then urobStornoAktualnehoDokladu()
                Case Windows.Forms.Keys.Z  'Alt + Z zber
                    If BarButtonItemGenZber.Enabled Then UrobGenZber()
                Case Windows.Forms.Keys.N  'Alt + N nulovanie dokladu
                    If BarButtonNulujDoklad.Enabled Then NulovanieAktualnehoDokladu()
                Case Windows.Forms.Keys.Insert ' Alt + Insert
                    If BarButtonItemVyraditZoSkladu.Enabled Then BarButtonItemVyraditZoSkladu.PerformClick()
            End Select

        ElseIf e.Control And Not e.Alt And Not e.Shift Then
            Select Case e.KeyCode
                Case Windows.Forms.Keys.F8 ' Ctrl + F8 ' Oprava sumarizácie
                    OpravSumar()
                Case Windows.Forms.Keys.G 'Ctrl + G
                    If BarButtonItemKatDokl.Enabled = True Then kategorizujDoklad()
                Case Windows.Forms.Keys.Q 'Ctrl + Q
                    ' DirectCast lets Nothing through but throws if the focused object is not a
                    ' tDokladFS.
                    If BarButtonItemServisnaOprava.Visibility = BarItemVisibility.Always Then SpolfunOasis.ServisnaOpravaDokladu(DirectCast(FocusedObject, tDokladFS), oAplikaciaWin, Me)
                Case Windows.Forms.Keys.W ' Ctlr + W  --> Poslanie doldadu na schvalenie
                    PoslatNaSchvalenie()
                Case Windows.Forms.Keys.F12 ' CTRL + F12 ' Precislovanie dokladu
                    If BarButtonItemDokladPrecislovanie.Enabled = True Then DokladPrecislovanie()
                Case Windows.Forms.Keys.Z 'Ctrl + Z
                    If BarButtonItemGenerovanieFVASAS.Visibility = BarItemVisibility.Always Then ObrarelGenerovanieFV()
                Case Windows.Forms.Keys.E 'Ctrl + E
                    If Not btnImportovatStiahnuteEFakturyDoFaktur.Visibility = BarItemVisibility.Never Then
                        btnImportovatStiahnuteEFakturyDoFaktur.PerformClick()
                    End If
            End Select

        ElseIf e.Control And e.Alt And Not e.Shift Then
            Select Case e.KeyCode
                Case Windows.Forms.Keys.Z  'CTRL + ALT + Z Zber fA
                    If BarButtonUkazZberFADL.Enabled Then UkazZber()
                Case Windows.Forms.Keys.M  'CTRL + ALT + M Mail šablóny
                    If BarButtonItemMailSablona.Visibility = BarItemVisibility.Always AndAlso BarButtonItemMailSablona.Enabled Then BarButtonItemMailSablona.PerformClick()
                Case Windows.Forms.Keys.T 'CTRL + ALT + T pre Terminal úloh
                    If Not BarButtonItemTerminalEan.Visibility = BarItemVisibility.Never Then
                        BarButtonItemTerminalEan.PerformClick()
                    End If
                Case Windows.Forms.Keys.E 'CTRL + ALT + E Stiahnutia Efaktury do prijatych
                    If Not btnStiahnutEFakturyDoPrijatych.Visibility = BarItemVisibility.Never Then
                        btnStiahnutEFakturyDoPrijatych.PerformClick()
                    End If
            End Select

        ElseIf e.Shift And Not e.Control And Not e.Alt Then
            Select Case e.KeyCode
                Case Windows.Forms.Keys.F6 ' Shift + F6  'Konto KP a KM (Saldo)
                    If BarButtonItemSaldo.Enabled Then urobUhraduSaldo(eAkeSaldo.Saldo)
                Case Windows.Forms.Keys.F4 'Shift + F4 (Predkontacia dokladu)
                    If BarButtonPredkontDokladu.Enabled Then ZobrazPredkontaciuDokladu()
                Case Windows.Forms.Keys.L  'Shift + L
                    VytlacDoklad(eTlacCezKlaves.Hlavny, 142)
            End Select

        ElseIf e.Control And Not e.Alt And e.Shift Then
            Select Case e.KeyCode
                Case Windows.Forms.Keys.Z ' ctrl_shift_Z - Zamknutie dokladu
                    ' Locking and unlocking are left to SpolfunOasis and are not gated by any
                    ' ribbon item here, unlike most other shortcuts.
                    SpolfunOasis.UzamkniDoklad(Me, Me.Uow)
                Case Windows.Forms.Keys.O ' ctrl_shift_O - Odomknutie dokladu
                    SpolfunOasis.Odomknidoklad(Me, Me.Uow)
                Case Windows.Forms.Keys.E
                    If Not btnStiahnutPrijateANaimportovatEfaktury.Visibility = BarItemVisibility.Never Then
                        btnStiahnutPrijateANaimportovatEfaktury.PerformClick()
                    End If
                Case Else
                    ' Net
            End Select
        Else
            Select Case e.KeyCode
                Case Windows.Forms.Keys.D 'D
                    If GridView.SelectedRowsCount = 1 AndAlso Not checkCurrentDoklad() Then
                        Info.Vystraha("Vybraný doklad nie je dodací list")
                    Else
                        ' This is the unmodified D: the same DL check as Alt+D, but it prints with
                        ' the Hlavny print mode.
                        VytlacDoklad(eTlacCezKlaves.Hlavny, 341)
                    End If
                Case Windows.Forms.Keys.P 'P
                    Dim doklad = Me.EditDoklad
                    ' With no focused document, doklad?.Organizacia passes Nothing to
                    ' ZobrazPartnera instead of throwing.
                    SpolFunES.ZobrazPartnera(Me, doklad?.Organizacia)
                Case Windows.Forms.Keys.S 'S
                    SaldoOrganizacie()
                Case Windows.Forms.Keys.I 'I
                    Dim doklad = Me.EditDoklad
                    SpolFunES.UkazFinstat(doklad?.Organizacia)
                Case Windows.Forms.Keys.Q
                    ' Comparison binds tighter than Not, so this tests Not (Enabled = False),
                    ' which amounts to Enabled. The 2 is passed on to UkazBarButtonItemPrehOdbyObd
                    ' unchanged.
                    If Not BarButtonItemPrehOdbyObd.Enabled = False Then UkazBarButtonItemPrehOdbyObd(2)
                Case Windows.Forms.Keys.F6 'F6
                    If BarButtonItemUhrada.Enabled Then urobUhraduSaldo(eAkeSaldo.Úhrada)
                Case Windows.Forms.Keys.T ' T
                    VytlacPrepravnyDoklad()
                Case Else
                    ' Net
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Adds a secondary sort key to some columns so that equal values keep a stable order. For
    ''' example, on a SkladOdber panel, sorting by Datum orders same-day rows by Cislo; on any other
    ''' panel, Saldo.U is broken by DatumSplatnosti and the listed date and name columns by CisloFa.
    ''' Columns not listed get no extra key.
    ''' </summary>
    Protected Overrides Sub OnColumnSorting(column As DevExpress.XtraGrid.Columns.GridColumn)
        ' Umozni usporiadanie poli doplnkovymi poliami
        If FaSkl = eFaSkl.SkladOdber Then
            If column.FieldName = String.Format("{0}.{1}", "Organizacia", "Nazov") Then
                SetColumnSorting(column, {"Cislo"})
            ElseIf column.FieldName = String.Format("{0}.{1}", "Typ", "Kod") Then
                SetColumnSorting(column, {"Cislo"})
            ElseIf column.FieldName = "Datum" Then
                SetColumnSorting(column, {"Cislo"})
            End If
        Else
            If column.FieldName = String.Format("{0}.{1}", "Organizacia", "Nazov") Then
                SetColumnSorting(column, {"CisloFa"})
            ElseIf column.FieldName = String.Format("{0}.{1}", "Typ", "Kod") Then
                SetColumnSorting(column, {"CisloFa"})
            ElseIf column.FieldName = "Saldo.U" Then
                SetColumnSorting(column, {"DatumSplatnosti"})
            ElseIf column.FieldName = "DatumSplatnosti" Then
                SetColumnSorting(column, {"CisloFa"})
            ElseIf column.FieldName = "DatumV" Then
                SetColumnSorting(column, {"CisloFa"})
            ElseIf column.FieldName = "Datum" Then
                SetColumnSorting(column, {"CisloFa"})
            ElseIf column.FieldName = "DatumDanPln" Then
                SetColumnSorting(column, {"CisloFa"})
            End If
        End If
    End Sub

    ''' <summary>
    ''' Passes cimTlacim to the base Tlac with no changes.
    ''' </summary>
    Public Overrides Sub Tlac(cimTlacim As Integer)
        MyBase.Tlac(cimTlacim)
    End Sub

    ''' <summary>
    ''' coRobit starts as PoloziekGridu and is then replaced by the setting that matches the key
    ''' type. Printing happens only when at least one row is selected, and then always for the
    ''' selected records. For cislo 142, coRobit is forced back to PoloziekGridu and
    ''' NahradnyTypPreTlacak is temporarily set to "uPanelGridVe". The earlier value is saved in
    ''' pomTypNahradny and restored after VolajTlacak returns.
    ''' </summary>
    Private Sub VytlacDoklad(zKlavesy As eTlacCezKlaves, cislo As Integer, Optional lkonkretnyDoklad As XPObjectObneDor = Nothing)
        Dim parTlac As New paramPreTlacak With {
            .coRobit = eTypCoTlacak.PoloziekGridu
        }
        Dim par = CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.NastFenrevelTlacParam.ParamTlacDokladPEDL
        parTlac.ObjectKonkretnejTlace = lkonkretnyDoklad

        If zKlavesy = eTlacCezKlaves.Hlavny Then
            parTlac.coRobit = par.CoTlacDokladPoKlavese
        ElseIf zKlavesy = eTlacCezKlaves.Pridavny Then
            parTlac.coRobit = par.CoTlacDokladPoAltKlavese
        End If
        parTlac.PocetKopii = par.PocetKopiiTlacenychDokladov
        If GridView.SelectedRowsCount > 0 Then
            parTlac.CoeAkeZaznamyGridu = eAkeZaznamyGridu.Selected
            Dim pomTypNahradny = NahradnyTypPreTlacak
            If cislo = 142 Then ' obalka
                parTlac.coRobit = eTypCoTlacak.PoloziekGridu
                NahradnyTypPreTlacak = "uPanelGridVe"
            End If
            oAplikaciaWin.VolajTlacak(Me, cislo, parTlac, Fw.Base.eAplikaciaTyp.EcoSun_Oasis)
            NahradnyTypPreTlacak = pomTypNahradny
        Else
            Info.Vystraha("Žiadne vybrané záznamy dodacích listov!")
        End If
    End Sub

    ''' <summary>
    ''' Returns the DL flag of the first selected row. DirectCast requires that row to be a
    ''' tDokladPE, and callers ensure exactly one row is selected.
    ''' </summary>
    Private Function checkCurrentDoklad() As Boolean
        Dim doklad = DirectCast(GridView.GetRow(GridView.GetSelectedRows(0)), tDokladPE)
        Return doklad.DL
    End Function

    Private Sub kategorizujDoklad()
        SpolfunOasis.KategorizujDoklad(EditDoklad, oAplikaciaWin, Me.GridView)
    End Sub

    ''' <summary>
    ''' Works only when the focused document is an invoice (JeFA); otherwise it shows a message
    ''' matching the requested action. For Úhrada, VysporiadatUhradyPF is called first with True. If
    ''' it returns True and the user answers yes, it is called again with False instead of
    ''' UhraduSaldo; if the user answers no, UhraduSaldo runs as usual. Saldo always goes straight
    ''' to UhraduSaldo.
    ''' </summary>
    Private Sub urobUhraduSaldo(CoRobit As eAkeSaldo)
        Dim vysporiadatPF As Boolean = False
        If EditDoklad.JeFA Then
            If CoRobit = eAkeSaldo.Úhrada Then
                If uPanelGridObjednavkyFS.VysporiadatUhradyPF(CType(EditDoklad, tDokladPEVE), oAplikaciaWin, Me.ParentForm, True) Then
                    If Info.Yn("Doklad nemá vysporiadané úhrady z predfaktúry.", "Vysporiadať teraz?") Then
                        vysporiadatPF = True
                    End If
                End If
            End If
            If vysporiadatPF Then
                uPanelGridObjednavkyFS.VysporiadatUhradyPF(CType(EditDoklad, tDokladPEVE), oAplikaciaWin, Me.ParentForm, False)
            Else
                uPanelGridSaldo.UhraduSaldo(CoRobit, oAplikaciaWin, EditDoklad, Me.ObjectType, Nothing)
            End If
            ' Reloads the balance and refreshes first the focused row, then the whole grid, so the
            ' new payment state is shown. Saldo may be Nothing, hence ?.
            EditDoklad.Saldo?.DeepReload()
            GridView.RefreshRow(GridView.FocusedRowHandle)
            RefreshGrid()
        Else
            If CoRobit = eAkeSaldo.Úhrada Then
                Info.Vystraha("Úhradu je možné pridať len k faktúre.")
            Else
                Info.Vystraha("Saldo je možné zobraziť len k faktúre.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The labels dialog is modal, and it is disposed as soon as ShowDialog returns.
    ''' </summary>
    Private Sub RobEtikety()
        ' Vloha tlace etiket
        Dim FormularEtikety As GridEtikety = New GridEtikety(oAplikaciaWin, Me)
        FormularEtikety.ShowDialog()
        FormularEtikety.Dispose()
    End Sub

    ''' <summary>
    ''' Index is ignored, and 132 is always passed to the base.
    ''' </summary>
    Public Overrides Sub OtvorNastavenia(Index As Integer)
        MyBase.OtvorNastavenia(132)
    End Sub

    ''' <summary>
    ''' Hands this panel's FaSkl to the edit form. The cast requires the form to be an
    ''' EditDokladExterny.
    ''' </summary>
    Private Sub uPanelGridVe_PredEditFormShow(EditFormular As Fw.Win._frmEditDetail) Handles Me.PredEditFormShow
        CType(EditFormular, EditDokladExterny).FaSkl = Me.FaSkl
    End Sub

    ''' <summary>
    ''' For Oprava on a tDokladPE, only the first matching rule applies, in this order: a collective
    ''' DL with a ZbernaFa, a document in a Rozvoz, a collective FA built from DLs, and a document
    ''' with a credit note. A collective DL is switched to Prechod only when PovolitOpravuZbernychDL
    ''' is off and service mode is off. The Rozvoz and credit-note rules always switch to Prechod,
    ''' while the collective FA rule only warns.
    ''' </summary>
    Private Sub uPanelGridVe_PredEditFormCreate(EDP As EditDetailParametre) Handles Me.PredEditFormCreate
        Dim doklad = CType(EDP.EditObject, tDokladPE)
        If EDP.EditMod = Fw.Win.EditMod.Oprava AndAlso EDP.EditObject IsNot Nothing AndAlso TypeOf EDP.EditObject Is tDokladPE Then
            If doklad.TypZbernehoDokladu = eTypZbernyDoklad.ZbernyDL And doklad.ZbernaFa IsNot Nothing Then
                If ADE.Nastavenia.UzivatelOasis.PovolitOpravuZbernychDL Then
                    Info.Vystraha($"Dodací list by sa nemal opravovať, lebo je použitý na zbernej faktúre {doklad.ZbernaFa.CisloFa.ToString}.")
                Else
                    Dim sprava = $"Dodací list nie je možné opravovať, lebo je použitý na zbernej faktúre {doklad.ZbernaFa.CisloFa.ToString}."
                    If Not Systemove.ServisnyMod Then
                        Info.Zakaz($"{sprava}")
                        EDP.EditMod = Fw.Win.EditMod.Prechod
                    Else
                        Info.Zakaz($"{sprava} {vbNewLine}(Servisný mód zapnutý - editovanie povolené)")
                    End If
                End If
            ElseIf doklad.Rozvoz IsNot Nothing Then
                Info.Zakaz($"Dodací list nie je možné opravovať, lebo je pridelený do rozvozu z dňa {doklad.Rozvoz.DatumRozvoz.ToShortDateString}.")
                EDP.EditMod = Fw.Win.EditMod.Prechod
            ElseIf doklad.ZberneDl?.Count <> 0 AndAlso
                doklad.TypZbernehoDokladu = eTypZbernyDoklad.ZbernaFA Then
                Info.Vystraha($"Zberná faktúra je vytvorená z {doklad.ZberneDl.Count} DL. Opravou môžete spôsobiť nesúlad medzi položkami DL a FA.")
            ElseIf doklad.CisloDobropisu <> 0L Then
                Info.Vystraha($"K dokladu bol vystavený dobropis číslo {doklad.CisloDobropisu}. Oprava bude možná až po zrušení dobropisu.")
                EDP.EditMod = Fw.Win.EditMod.Prechod
            End If
        End If
        ' The storno flags are one-shot: each is cleared before its helper is built, so the next
        ' new form starts clean. If both flags are set, robimStornoDokladu wins and
        ' robimStornoDokladuMinRok stays set for a later form.
        If EDP.EditMod = Fw.Win.EditMod.Novy Then
            If robimStornoDokladu Then
                robimStornoDokladu = False
                EDP.PomocnyObjekt = New DokladyHelper(EditDoklad,
                                                      DokladyHelper.eCoRobim.StornoFS)
            ElseIf robimStornoDokladuMinRok Then
                robimStornoDokladuMinRok = False
                EDP.PomocnyObjekt = New DokladyHelper(EditDokladMinRok,
                                                      DokladyHelper.eCoRobim.StornoFS,
                                                      True)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Returns Nothing when no row is focused. CType throws if the focused object is not a tDoklad.
    ''' </summary>
    Public ReadOnly Property EditDoklad As tDoklad
        Get
            If FocusedObject Is Nothing Then Return Nothing
            Return CType(FocusedObject, tDoklad)
        End Get
    End Property

    ''' <summary>
    ''' Unlike EditDoklad, this returns Nothing instead of throwing when the focused object is of
    ''' another type. That is why ZmenVolbyMenuFunkcie uses it as its guard.
    ''' </summary>
    Public ReadOnly Property EditDokladFS As tDokladFS
        Get
            Dim Doklad As tDokladFS = Nothing
            If FocusedObject IsNot Nothing AndAlso TypeOf FocusedObject Is tDokladFS Then
                Doklad = CType(FocusedObject, tDokladFS)
            End If
            Return Doklad
        End Get
    End Property

    ''' <summary>
    ''' Every RefreshChildData event leads to a full uGridkontrol_Refresh.
    ''' </summary>
    Private Sub uGridkontrol_RefreshChildData() Handles Me.RefreshChildData
        uGridkontrol_Refresh()
    End Sub

End Class
End Namespace
