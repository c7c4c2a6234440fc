' Runs a shop's daily closing as a fixed sequence of phases: fiscal printer checks, data checks,
' the fiscal closing, and saving a tDennaUzavierka with its generated tDokladVE summary document.
' It also re-checks and regenerates that document for closings that are already saved. Three
' instance fields carry the state: ZoznamBlocky holds the receipts accepted by KontrolaData,
' ZoznamZasuvka the cash-drawer records, and FiscalInfoPredUzavierkou the printer totals read
' before the fiscal closing. UzatvorenieData consumes all three, so the phases must run in order
' on one instance after InicializaciaData. Each phase clears the shared Info list, writes its
' problems there, and derives its result from the critical and warning row counts. Progress goes
' out through the Priebeh event, while AktualnaFaza and NasledujucaFaza let a caller repeat a
' phase or continue after a warning.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Each public entry point (UzavierkaStart, KontrolaStart, OpravaStart) calls InicializaciaData
''' first, so everything loaded or created afterwards lives in that run's Uow and is committed
''' through it or through SaveAndCommit on a closing created in it.
''' </summary>
Public Class ShopUzavierkaDenna

    ''' <summary>
    ''' Dialog shown in Normalny mode; it is given this instance and the parent form.
    ''' </summary>
    Private Okno As ShopUzavierkaDennaForm
    ''' <summary>
    ''' Unit of work shared by every phase; InicializaciaData replaces it, so objects loaded before
    ''' a restart belong to the previous one.
    ''' </summary>
    Private Uow As UnitOfWorkEcoSun

    ''' <summary>
    ''' Per-phase state sent through Priebeh: Aktualny when a phase starts, then OK, Varovanie or
    ''' Chyba from its result. Prazdny is never raised in this class.
    ''' </summary>
    Public Enum ePriebehStav
        Prazdny
        Aktualny
        OK
        Chyba
        Varovanie
    End Enum
    ''' <summary>
    ''' Phases in execution order. UzavierkaSpustitCore starts at the given phase and runs the later
    ''' ones while each returns OK. Nedefinovana makes it return Nedefinovany without running
    ''' anything.
    ''' </summary>
    Public Enum eSpustenieFaza
        Nedefinovana
        KontrolaFiscal
        KontrolaData
        UzatvorenieFiscal
        UzatvorenieData
    End Enum
    ''' <summary>
    ''' Phase result. VratVysledokListOkno maps critical rows to Chyba, otherwise warning rows to
    ''' Varovanie, otherwise OK.
    ''' </summary>
    Public Enum eVysledokFaza
        Nedefinovany
        OK
        Chyba
        Varovanie
    End Enum

    ''' <summary>
    ''' AktualnaFaza is the phase last started by UzavierkaSpustitCore and is rerun by
    ''' UzavierkaZopakovat; NasledujucaFaza is the one after it, run by UzavierkaPokracovat.
    ''' Example: KontrolaData ends with Varovanie, leaving KontrolaData and UzatvorenieFiscal, so
    ''' continuing skips the repeated check and goes on to the fiscal closing.
    ''' </summary>
    Private AktualnaFaza As ShopUzavierkaDenna.eSpustenieFaza = eSpustenieFaza.Nedefinovana
    Private NasledujucaFaza As ShopUzavierkaDenna.eSpustenieFaza = eSpustenieFaza.Nedefinovana

    ''' <summary>
    ''' Raised twice per phase run: Aktualny before the phase method and the mapped result after it.
    ''' A result outside OK, Varovanie and Chyba returns Chyba without a second event.
    ''' </summary>
    Public Event Priebeh(ByVal Faza As ShopUzavierkaDenna.eSpustenieFaza, ByVal Stav As ShopUzavierkaDenna.ePriebehStav)

    ''' <summary>
    ''' Printer and drawer totals captured before the fiscal closing, or copied from the original
    ''' closing in OpravaBlokov mode. UzatvorenieData copies CisloDU, ObchodnyDen, Obrat, Pocet,
    ''' Vklady and Vybery into the saved closing.
    ''' </summary>
    Private Structure sFiscalTotal
        Dim Obrat As Decimal
        Dim Vklady As Decimal
        Dim Vybery As Decimal
        Dim Pocet As Integer
        Dim CisloDU As Integer
        Dim ObchodnyDen As Date
        Dim ZasuvkaStav As FiscalEcoSun.ZasuvkaStav
    End Structure

    ''' <summary>
    ''' Receipts that make up the closing. KontrolaData appends to it, KontrolaSpustitCore rebuilds
    ''' it for each checked closing, and OpravaSpustitCore fills it from the repaired closing.
    ''' UzatvorenieData and the document generator read it, so its content decides every saved sum.
    ''' </summary>
    Private ZoznamBlocky As List(Of tParagon)
    ''' <summary>
    ''' Drawer records to attach to the new closing: closed, unassigned records found by
    ''' KontrolaData plus the records created during the fiscal closing.
    ''' </summary>
    Private ZoznamZasuvka As List(Of tZasuvka)
    Private FiscalInfoPredUzavierkou As sFiscalTotal
    ''' <summary>
    ''' Message captured by UzatvorenieDataChybaCommit when saving the closing fails;
    ''' UzavierkaZobrazitDetailUlozenieData displays it.
    ''' </summary>
    Private UzatvorenieDataChyba As String

    ''' <summary>
    ''' Closing instance whose FiscalInfoPredUzavierkou is reused in OpravaBlokov mode, where no
    ''' fiscal closing runs. UzavierkaStart throws when it is missing in that mode.
    ''' </summary>
    Public OriginalUzavierka As ShopUzavierkaDenna

    ''' <summary>
    ''' Fixed at construction. It selects which receipts KontrolaData accepts, the document type,
    ''' whether cent balancing runs, and how UzavierkaStart proceeds.
    ''' </summary>
    Private ReadOnly Rezim As tDennaUzavierka.eRezim
    Private ReadOnly ParentForm As Form
    ''' <summary>
    ''' Indent placed before detail rows in the list window.
    ''' </summary>
    Private ReadOnly PoznamkaOdskok As String = "      • "
    ''' <summary>
    ''' Picks the receipts that go into the summary document: header type other than ParagonPokladna
    ''' and Povod equal to oasis. Generation, both checks and the repair all use this filter, so
    ''' generated and checked sums cover the same subset.
    ''' </summary>
    Private ReadOnly FuncZoznamBlockovDoOASIS As Func(Of tParagon, Boolean) = Function(x) x.TypHlavicky <> tParagon.eTypHlavicky.ParagonPokladna And x.Povod = tParagon.ePovod.oasis

    ''' <summary>
    ''' Set through its backing field _AWE in the constructor.
    ''' </summary>
    Private ReadOnly Property AWE As AplikaciaWinEcoSun

    ''' <summary>
    ''' Application data cast to the EcoSun type; CType throws if AWE.AplikaciaData is of an
    ''' incompatible type.
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return CType(AWE.AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    ''' <summary>
    ''' Fiscal device wrapper; its DKP scopes every query on receipts, drawer records and closings
    ''' in this class.
    ''' </summary>
    Private ReadOnly Property Fiscal As FiscalEcoSun
        Get
            Return ADE.SpolocneAppDataEcoSun.Fiscal
        End Get
    End Property

    Private _UzavierkaOid As System.Guid

    ''' <summary>
    ''' Oid of the closing saved by the last UzatvorenieData. It is Guid.Empty after a failed save
    ''' and is checked before AktualizaciaCentrala is called.
    ''' </summary>
    Public ReadOnly Property UzavierkaOid As System.Guid
        Get
            Return _UzavierkaOid
        End Get
    End Property

    ''' <summary>
    ''' Only stores dependencies; nothing is loaded until an entry point calls InicializaciaData.
    ''' </summary>
    Public Sub New(ByVal pAplikaciaWin As AplikaciaWinEcoSun, ByVal pParentForm As Form, ByVal pRezim As tDennaUzavierka.eRezim)
        _AWE = pAplikaciaWin
        ParentForm = pParentForm
        Rezim = pRezim
    End Sub

    ''' <summary>
    ''' Resets all per-run state: a new unit of work, empty receipt and drawer lists, and a fresh
    ''' fiscal snapshot whose drawer state is a Celkovy ZasuvkaStav, so NaplnFiscalInfo has an
    ''' object whose members it can set.
    ''' </summary>
    Private Sub InicializaciaData()

        Uow = New UnitOfWorkEcoSun(ADE)
        ZoznamBlocky = New List(Of tParagon)
        ZoznamZasuvka = New List(Of tZasuvka)
        FiscalInfoPredUzavierkou = New sFiscalTotal
        FiscalInfoPredUzavierkou.ZasuvkaStav = New FiscalEcoSun.ZasuvkaStav(FiscalEcoSun.ZasuvkaStav.eTyp.Celkovy)

    End Sub

    ''' <summary>
    ''' The first Select only jumps. KontrolaFiscal leaves it and falls into the code below, and the
    ''' other phases GoTo their label, so execution always proceeds in the fixed order. After each
    ''' phase, OK goes on to the next label, while Varovanie or Chyba returns at once with the phase
    ''' fields set for a later repeat or continue. OK is returned only after UzatvorenieData
    ''' succeeds.
    ''' </summary>
    Private Function UzavierkaSpustitCore(ByVal Faza As eSpustenieFaza) As eVysledokFaza

        Dim Vysledok As eVysledokFaza = eVysledokFaza.Nedefinovany

        Select Case Faza
            Case eSpustenieFaza.KontrolaFiscal
            Case eSpustenieFaza.KontrolaData
                GoTo L0
            Case eSpustenieFaza.UzatvorenieFiscal
                GoTo L1
            Case eSpustenieFaza.UzatvorenieData
                GoTo L2
            Case Else
                Return eVysledokFaza.Nedefinovany
        End Select

        ' These are set before the phase runs, so if the phase throws, a repeat still targets this
        ' phase.
        AktualnaFaza = eSpustenieFaza.KontrolaFiscal
        NasledujucaFaza = eSpustenieFaza.KontrolaData
        RaiseEvent Priebeh(eSpustenieFaza.KontrolaFiscal, ePriebehStav.Aktualny)
        Vysledok = KontrolaFiskal()
        Select Case Vysledok
            Case eVysledokFaza.OK
                RaiseEvent Priebeh(eSpustenieFaza.KontrolaFiscal, ePriebehStav.OK)
            Case eVysledokFaza.Varovanie
                RaiseEvent Priebeh(eSpustenieFaza.KontrolaFiscal, ePriebehStav.Varovanie)
                Return eVysledokFaza.Varovanie
            Case eVysledokFaza.Chyba
                RaiseEvent Priebeh(eSpustenieFaza.KontrolaFiscal, ePriebehStav.Chyba)
                Return eVysledokFaza.Chyba
            ' Nedefinovany or any unexpected value counts as an error and raises no result event.
            Case Else
                Return eVysledokFaza.Chyba
        End Select

L0:
        AktualnaFaza = eSpustenieFaza.KontrolaData
        NasledujucaFaza = eSpustenieFaza.UzatvorenieFiscal
        RaiseEvent Priebeh(eSpustenieFaza.KontrolaData, ePriebehStav.Aktualny)
        Vysledok = KontrolaData()
        Select Case Vysledok
            Case eVysledokFaza.OK
                RaiseEvent Priebeh(eSpustenieFaza.KontrolaData, ePriebehStav.OK)
            Case eVysledokFaza.Varovanie
                RaiseEvent Priebeh(eSpustenieFaza.KontrolaData, ePriebehStav.Varovanie)
                Return eVysledokFaza.Varovanie
            Case eVysledokFaza.Chyba
                RaiseEvent Priebeh(eSpustenieFaza.KontrolaData, ePriebehStav.Chyba)
                Return eVysledokFaza.Chyba
            Case Else
                Return eVysledokFaza.Chyba
        End Select

L1:
        AktualnaFaza = eSpustenieFaza.UzatvorenieFiscal
        NasledujucaFaza = eSpustenieFaza.UzatvorenieData
        RaiseEvent Priebeh(eSpustenieFaza.UzatvorenieFiscal, ePriebehStav.Aktualny)
        Vysledok = UzatvorenieFiskal()
        Select Case Vysledok
            Case eVysledokFaza.OK
                RaiseEvent Priebeh(eSpustenieFaza.UzatvorenieFiscal, ePriebehStav.OK)
            Case eVysledokFaza.Varovanie
                RaiseEvent Priebeh(eSpustenieFaza.UzatvorenieFiscal, ePriebehStav.Varovanie)
                Return eVysledokFaza.Varovanie
            Case eVysledokFaza.Chyba
                RaiseEvent Priebeh(eSpustenieFaza.UzatvorenieFiscal, ePriebehStav.Chyba)
                Return eVysledokFaza.Chyba
            Case Else
                Return eVysledokFaza.Chyba
        End Select

L2:

        AktualnaFaza = eSpustenieFaza.UzatvorenieData
        ' This is the last phase, so the following phase is itself; continuing after a warning
        ' here reruns the data closing.
        NasledujucaFaza = eSpustenieFaza.UzatvorenieData
        RaiseEvent Priebeh(eSpustenieFaza.UzatvorenieData, ePriebehStav.Aktualny)
        Vysledok = UzatvorenieData()
        Select Case Vysledok
            Case eVysledokFaza.OK
                RaiseEvent Priebeh(eSpustenieFaza.UzatvorenieData, ePriebehStav.OK)
            Case eVysledokFaza.Varovanie
                RaiseEvent Priebeh(eSpustenieFaza.UzatvorenieData, ePriebehStav.Varovanie)
                Return eVysledokFaza.Varovanie
            Case eVysledokFaza.Chyba
                RaiseEvent Priebeh(eSpustenieFaza.UzatvorenieData, ePriebehStav.Chyba)
                Return eVysledokFaza.Chyba
            Case Else
                Return eVysledokFaza.Chyba
        End Select

        Return eVysledokFaza.OK

    End Function

    ''' <summary>
    ''' Checks saved closings of this DKP numbered UzavierkaOd through UzavierkaDo, in ascending
    ''' order. For each one, ZoznamBlocky is rebuilt from its receipts and the filtered sum is
    ''' compared with its document's Celkom. A match adds an Information row, a mismatch a Critical
    ''' row plus per-rate lines, and a missing document a Warning row. Example: filtered receipts
    ''' 250.40 against document 250.38 gives Chyba! with Celkom, Základná, Znížená and Nulová lines
    ''' for both sides. Results are only displayed.
    ''' </summary>
    Private Sub KontrolaSpustitCore(ByVal UzavierkaOd As Integer, ByVal UzavierkaDo As Integer)

        Dim Sprava As String
        Dim ShopPocetBlockov As Integer
        Dim ShopSuma As Decimal
        Dim ShopZakladna As Decimal
        Dim ShopZnizena As Decimal
        Dim ShopNulova As Decimal

        Dim Kriteria As CriteriaOperator
        Dim ZoznamUzavierok As XPCollectionSun(Of tDennaUzavierka)

        ' Both bounds are inclusive; when Od is greater than Do nothing matches, and the
        ' empty-result warning is shown.
        Kriteria = CriteriaOperator.Parse(String.Format("({0} = ?) And ({1} >= ?) And ({2} <= ?)", NameOf(tDennaUzavierka.DKP), NameOf(tDennaUzavierka.CisloUzavierky), NameOf(tDennaUzavierka.CisloUzavierky)), Fiscal.DKP, UzavierkaOd, UzavierkaDo)
        ZoznamUzavierok = New XPCollectionSun(Of tDennaUzavierka)(Uow, Kriteria)
        ZoznamUzavierok.Sorting = New SortingCollection(New SortProperty(NameOf(tDennaUzavierka.CisloUzavierky), DevExpress.Xpo.DB.SortingDirection.Ascending))

        If ZoznamUzavierok.Count = 0 Then
            Info.Vystraha("Žiadne uzávierky pre kontrolu!")
            Exit Sub
        End If

        Info.ListInicializacia("Kontrola OASIS dokladov", $"Počet uzávierok: {ZoznamUzavierok.Count}")

        For Each tdu As tDennaUzavierka In ZoznamUzavierok

            ' A new list for each closing keeps receipts of earlier closings out of this closing's
            ' sums.
            ZoznamBlocky = Nothing
            ZoznamBlocky = New List(Of tParagon)
            For Each blok As tParagon In tdu.Paragony
                ZoznamBlockovAktualizuj(blok)
            Next

            ' Count and sum use only filtered receipts, while the message also shows the closing's
            ' own total and full receipt count for comparison.
            ShopPocetBlockov = ZoznamBlocky.Where(FuncZoznamBlockovDoOASIS).Count
            ShopSuma = ZoznamBlocky.Where(FuncZoznamBlockovDoOASIS).Sum(Function(x) x.Celkom)
            Sprava = $"Uzávierka: {tdu.CisloUzavierky}; dátum: {tdu.Datum.ToShortDateString}; SHOP suma = {tdu.Celkom.ToCurrency}; bločkov: {tdu.Paragony.Count}; K prevodu do OASISu = {ShopSuma.ToCurrency}; bločkov: {ShopPocetBlockov}"

            If tdu.DokladUzavierky IsNot Nothing Then

                ' Exact decimal equality, so a single cent of difference is reported as an error.
                If ShopSuma = tdu.DokladUzavierky.Celkom Then
                    Info.ListRiadokPridat(ErrorType.Information, Sprava)
                    Info.ListRiadokPridatVysledok("OK")
                Else
                    ShopZakladna = ZoznamBlocky.Where(FuncZoznamBlockovDoOASIS).Sum(Function(x) x.CelkomZakladna)
                    ShopZnizena = ZoznamBlocky.Where(FuncZoznamBlockovDoOASIS).Sum(Function(x) x.CelkomZnizena)
                    ShopNulova = ZoznamBlocky.Where(FuncZoznamBlockovDoOASIS).Sum(Function(x) x.ZakladNulova)
                    Info.ListRiadokPridat(ErrorType.Critical, Sprava)
                    Info.ListRiadokPridatVysledok("Chyba!")
                    Info.ListRiadokPridat(ErrorType.None, $"{PoznamkaOdskok}Celkom: SHOP = {ShopSuma.ToCurrency}; OASIS = {tdu.DokladUzavierky.Celkom.ToCurrency}")
                    Info.ListRiadokPridat(ErrorType.None, $"{PoznamkaOdskok}Základná: SHOP = {ShopZakladna.ToCurrency}; OASIS = {tdu.DokladUzavierky.CelkomZakladna.ToCurrency}")
                    Info.ListRiadokPridat(ErrorType.None, $"{PoznamkaOdskok}Znížená: SHOP = {ShopZnizena.ToCurrency}; OASIS = {tdu.DokladUzavierky.CelkomZnizena.ToCurrency}")
                    Info.ListRiadokPridat(ErrorType.None, $"{PoznamkaOdskok}Nulová: SHOP = {ShopNulova.ToCurrency}; OASIS = {tdu.DokladUzavierky.ZakladNulova.ToCurrency}")
                End If
            Else
                Info.ListRiadokPridat(ErrorType.Warning, Sprava)
                Info.ListRiadokPridatVysledok("Chyba!")
                Info.ListRiadokPridat(ErrorType.None, $"{PoznamkaOdskok}OASIS doklad nebol nájdený!")
            End If
        Next

        ' Shown once, after every closing in the range has been listed.
        Info.ListShowDialog(New Size(800, 320))

    End Sub

    ''' <summary>
    ''' Rebuilds the summary document of a saved closing. The old document, its saldo, the saldo
    ''' records from VratNorritecPlatidiel and the linked cash document are deleted and committed as
    ''' one validated step. If Nemazat is set or validation fails, the deletions are rolled back and
    ''' the violated rules are shown. Otherwise, including when the closing had no document, a new
    ''' document is generated from the closing's receipts, saved and checked, and the result list is
    ''' shown.
    ''' </summary>
    Private Sub OpravaSpustitCore(ByVal UzavierkaOid As System.Guid)

        Dim StornovanieDetected As Boolean
        Dim Uz As tDennaUzavierka = Nothing
        Dim DokladOasis As tDokladVE = Nothing
        Dim DokladSaldo As tSaldo = Nothing
        Dim ZoznamSaldo As List(Of tSaldo)
        Dim DoklPokladHotovostna As tPokladnicnyDokladPol = Nothing

        ' Restricted to this device's DKP, so the oid of another register's closing counts as not
        ' found.
        Uz = Uow.FindObject(Of tDennaUzavierka)(CriteriaOperator.Parse($"({NameOf(tDennaUzavierka.DKP)} = ?) And ({NameOf(tDennaUzavierka.Oid)} = ?)", Fiscal.DKP, UzavierkaOid))

        If Uz Is Nothing Then
            Info.Vystraha("Žiadna uzávierka na opravu OASIS dokladu!")
            Exit Sub
        End If

        ' Stays set for the whole repair; OpravaStart restores the previous value in Finally, even
        ' when this method throws.
        ADE.IgnorujNastavniaZapornehoStavu = True

        Info.ListInicializacia("Oprava OASIS dokladu", "Výsledok opravy")

        DokladOasis = Uz.DokladUzavierky
        If DokladOasis IsNot Nothing Then
            ' Lets the document be deleted despite its delete validator.
            DokladOasis.VypniDeleteValidator = True

            'Vymazanie pokladničného dokladu (hotovosť)
            DokladSaldo = DokladOasis.Saldo
            ' Only the first saldo item with a non-empty cash-document link is used; its
            ' tPokladnicnyDokladPol leads to the cash document deleted below.
            If DokladSaldo IsNot Nothing Then
                For Each sald As tSaldoPol In DokladSaldo.Polozky
                    If sald.OidPokladnicnyDokladPol.Equals(Guid.Empty) = False Then
                        DoklPokladHotovostna = Uow.FindObject(Of tPokladnicnyDokladPol)(CriteriaOperator.Parse($"{NameOf(tPokladnicnyDokladPol.Oid)} = ?", sald.OidPokladnicnyDokladPol))
                        Exit For
                    End If
                Next
            End If

            DataSpolfunEcoSun.OverVymazanieSaldPlatidiel(Uz)
            ' These saldo records are deleted one by one below, after the cash document and before
            ' the summary document.
            ZoznamSaldo = DataSpolfunEcoSun.VratNorritecPlatidiel(Uz)

            If DoklPokladHotovostna IsNot Nothing Then
                If DoklPokladHotovostna.PokladnaDoklad IsNot Nothing Then
                    DoklPokladHotovostna.PokladnaDoklad.CommitZInejAgendy = True
                    DoklPokladHotovostna.PokladnaDoklad.Delete()
                End If
            End If

            For Each sald As tSaldo In ZoznamSaldo
                sald.Delete()
            Next

            ' The document's Saldo reference is cleared before the document is deleted, and the
            ' saldo object itself is deleted afterwards.
            If DokladOasis IsNot Nothing Then
                DokladOasis.Saldo = Nothing
                DokladOasis.Delete()
            End If

            If DokladSaldo IsNot Nothing Then DokladSaldo.Delete()

            ' Deletions are committed only when Nemazat is off and validation passes. Otherwise
            ' StornovanieDetected leads to the rollback branch, and no new document is generated.
            If Uow.Nemazat = False AndAlso Uow.Validacia(eUowValidacia.Validovat, Nothing, False) Then
                Uow.CommitChanges()
                Info.ListRiadokPridat(ErrorType.Information, "Pôvodné doklady boli vymazané.")
            Else
                StornovanieDetected = True
            End If
        End If

        If StornovanieDetected Then
            SpolFun.ZobrazitPorusenePravidla(Uow)
            ' Rolling back discards the pending deletions. The flag is reset here too, and
            ' OpravaStart afterwards restores the value it saved.
            Uow.RollbackTransaction()
            ADE.IgnorujNastavniaZapornehoStavu = False
        Else
            ' ZoznamBlocky is empty after InicializaciaData, so it ends up holding exactly this
            ' closing's receipts, which the generator then filters.
            For Each paragon As tParagon In Uz.Paragony
                ZoznamBlockovAktualizuj(paragon)
            Next
            ' Nothing comes back when no receipt passes the filter, which leaves the closing
            ' without a document.
            Uz.DokladUzavierky = UzatvorenieDataGenerovanieOasis(Uz)

            If Uz.SaveAndCommit Then
                Info.ListRiadokPridat(ErrorType.Information, "Nové doklady boli vygenerované.")
            Else
                Info.ListRiadokPridat(ErrorType.Critical, "Uloženie OASIS dokladu zlyhalo!")
            End If

            ' Throws when filtered receipts exist but no document was created; a sum mismatch only
            ' logs and warns.
            UzatvorenieDataKontrola(Uz)

            ADE.IgnorujNastavniaZapornehoStavu = False

            Info.ListShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Clears the shared list window. Each phase calls it first, so VratVysledokListOkno counts
    ''' only that phase's rows.
    ''' </summary>
    Private Sub ChybyReset()
        Info.ListInicializacia("Denná uzávierka", $"Zoznam nájdených problémov:")
    End Sub
    Private Sub ChybyPridaj(ByVal Typ As DevExpress.XtraEditors.DXErrorProvider.ErrorType, ByVal Text As String, Optional ByVal Poznamka As String = "")
        Info.ListRiadokPridat(Typ, Text, Poznamka)
    End Sub
    ''' <summary>
    ''' Row text starts with the receipt number, or just the label when CisloDokladu is 0, followed
    ''' by the quoted date and time.
    ''' </summary>
    Private Sub ChybyPridajBlocek(ByVal Typ As DevExpress.XtraEditors.DXErrorProvider.ErrorType, ByVal Paragon As tParagon, ByVal Text As String, Optional ByVal Poznamka As String = "")
        Dim Odsadenie As String
        Odsadenie = If(Paragon.CisloDokladu = 0, "Bloček:", $"Bloček číslo {Paragon.CisloDokladu}:")
        Info.ListRiadokPridat(Typ, $"{Odsadenie} ""{Paragon.Datum.ToShortDateString} {Paragon.Datum.ToShortTimeString}"" - {Text}", Poznamka)
    End Sub

    Private Sub ZoznamBlockovAktualizuj(ByVal Blocek As tParagon)
        ZoznamBlocky.Add(Blocek)
    End Sub

    ''' <summary>
    ''' Merges one receipt line into the summary, keyed by the first line added for each group.
    ''' Lines without a stock card or VAT rate are skipped and appear in no generated item. A linear
    ''' search looks for an existing key equal by RovnajuSaPolozky, with KumulovatStorno passed
    ''' through. A match adds Vydaj and Vydaj_mj and records the line; otherwise the line becomes a
    ''' new key. Example: lines of one card with 2 and 3 units give one entry with Vydaj 5, priced
    ''' from the first line.
    ''' </summary>
    Private Sub ZoznamPoloziekAktualizuj(ByRef ZoznamPolozky As Dictionary(Of tParagonPol, clsPolozkaVydaj), ByVal Polozka As tParagonPol, ByVal KumulovatStorno As Boolean)
        Dim Indexer As tParagonPol = Nothing
        If Polozka.SkladKarta Is Nothing Then Exit Sub
        If Polozka.DphSadzba Is Nothing Then Exit Sub
        For Each kvp As KeyValuePair(Of tParagonPol, clsPolozkaVydaj) In ZoznamPolozky
            If tParagonPol.RovnajuSaPolozky(Polozka, kvp.Key, KumulovatStorno) Then
                Indexer = kvp.Key
                Exit For
            End If
        Next

        If Indexer IsNot Nothing Then
            ZoznamPolozky.Item(Indexer).Vydaj += Polozka.Vydaj
            ZoznamPolozky.Item(Indexer).Vydaj_mj += Polozka.Vydaj_mj
            ZoznamPolozky.Item(Indexer).Polozky.Add(Polozka)
        Else
            ZoznamPolozky.Add(Polozka, New clsPolozkaVydaj() With {.Vydaj = Polozka.Vydaj, .Vydaj_mj = Polozka.Vydaj_mj, .TypPolozky = Polozka.TypPolozky})
            ZoznamPolozky.Item(Polozka).Polozky.Add(Polozka)
        End If
    End Sub

    ''' <summary>
    ''' Accumulated quantities for one summary key, plus the source lines that produced them;
    ''' TypPolozky comes from the first line only.
    ''' </summary>
    Private Class clsPolozkaVydaj
        Public Polozky As List(Of tParagonPol)
        Public Vydaj As Decimal
        Public Vydaj_mj As Decimal
        Public TypPolozky As tParagonPol.eTypPolozky
        Public Sub New()
            Polozky = New List(Of tParagonPol)
        End Sub
    End Class

    ''' <summary>
    ''' Builds a tDokladVE in Uow from the filtered ZoznamBlocky, or returns Nothing when no receipt
    ''' passes the filter. Header data come from the closing date, the device's organization,
    ''' settings and Rezim. Receipts are attached, their lines merged by ZoznamPoloziekAktualizuj,
    ''' and each merged key becomes one tPolFS, ordered by item type. Saldo and VAT rounding
    ''' corrections are added last. Nothing is committed here; the caller saves the document with
    ''' the closing.
    ''' </summary>
    Private Function UzatvorenieDataGenerovanieOasis(ByVal DennaUzavierka As tDennaUzavierka) As tDokladVE

        Dim DokladOasisHlavicka As tDokladVE
        Dim DokladOasisPolozkaFS As tPolFS
        Dim KumulovatStornoBloky As Boolean
        Dim KorekciaPoDphSadzbach As Boolean
        'Premenne pre summarizaciu---------------------------
        Dim Vydaj As Dictionary(Of tParagonPol, clsPolozkaVydaj)
        '----------------------------------------------------

        SpolFun.DebugPrint("Generovanie OASIS")

        ' Read before the empty check; a Nothing register leaves Ucet as Nothing unless the
        ' document type supplies a special account.
        Dim Pokladna As tPokladna = Fiscal.VratPokladnu(Uow, False)

        'Kontrola: sú tam nejaké bločky?
        If ZoznamBlocky.Where(FuncZoznamBlockovDoOASIS).Count = 0 Then
            Return Nothing
        End If

        DokladOasisHlavicka = New tDokladVE(Uow)
        DokladOasisHlavicka.Oid = Guid.NewGuid
        DokladOasisHlavicka.Organizacia = DataSpolfunEcoSun.VratOrganizaciuPodlaDKP(Uow, Fiscal.DKP)
        DokladOasisHlavicka.FakturacnaAdresa = DokladOasisHlavicka.Organizacia.FakturacnaAdresa
        DokladOasisHlavicka.HS = Fiscal.VratHS(Uow)
        ' Normalny uses the regular closing document type and OpravaBlokov the type for unclosed
        ' receipts; any other mode leaves Typ unset.
        Select Case Rezim
            Case tDennaUzavierka.eRezim.Normalny
                DokladOasisHlavicka.Typ = Fiscal.VratTypDokladu(Uow)
            Case tDennaUzavierka.eRezim.OpravaBlokov
                DokladOasisHlavicka.Typ = Fiscal.VratTypDokladuNeuzatvorene(Uow)
        End Select
        DokladOasisHlavicka.FA = True
        DokladOasisHlavicka.DL = True
        DokladOasisHlavicka.Datum = DennaUzavierka.Datum
        DokladOasisHlavicka.DatumDanPln = DennaUzavierka.Datum
        DokladOasisHlavicka.DatumV = DennaUzavierka.Datum

        ' The document number equals the closing number only under this numbering setting;
        ' otherwise Cislo is not set here.
        If ADE.Nastavenia.PocitacShop.CislovanieDennaUzavierkaDL = tNastaveniaShopPocitac.eCislovanieDennaUzavierkaDL.ManualneCisloDURovnakeAkoDennaUzavierka Then
            DokladOasisHlavicka.ManualneCislo = True
            DokladOasisHlavicka.Cislo = DennaUzavierka.CisloUzavierky
        End If
        DokladOasisHlavicka.ManualneCisloFa = True
        ' The invoice number is always flagged manual, but it is set to the closing number only
        ' when Lanrevex is off.
        If ADE.SpolocneAppData.Lanrevex = False Then
            DokladOasisHlavicka.CisloFa = DennaUzavierka.CisloUzavierky
        End If
        ' The account defaults to the register's account and is replaced by the document type's
        ' special account when one exists; the accounting kind is replaced the same way.
        DokladOasisHlavicka.Ucet = Pokladna?.Ucet
        If Not DokladOasisHlavicka.Typ?.SpecialnyUcet Is Nothing Then DokladOasisHlavicka.Ucet = DokladOasisHlavicka.Typ.SpecialnyUcet
        If Not DokladOasisHlavicka.Typ?.DruhUctDokladuSpecial Is Nothing Then DokladOasisHlavicka.DruhUctDokladu = DokladOasisHlavicka.Typ.DruhUctDokladuSpecial

        'Vytvoril som prazdny doklad, v ktorom budem sumarizovat bločky
        Vydaj = New Dictionary(Of tParagonPol, clsPolozkaVydaj)

        'Prechadzam bločkami.
        SpolFun.DebugPrint("Generovanie OASIS: hlavička")
        ' Read once per generation and passed into every merge comparison.
        KumulovatStornoBloky = ADE.Nastavenia.GlobalShop.UzavierkaDennaKumulovatStorno

        For Each blok As tParagon In ZoznamBlocky.Where(FuncZoznamBlockovDoOASIS)

            ' Receipts are linked to the document as well as summed, so the document keeps a
            ' reference to its sources.
            DokladOasisHlavicka.Paragony.Add(blok)

            'Vypocitam sumy.
            For Each poloz As tParagonPol In blok.Polozky
                ZoznamPoloziekAktualizuj(Vydaj, poloz, KumulovatStornoBloky)
            Next

        Next

        SpolFun.DebugPrint("Generovanie OASIS: kumulovanie položiek")

        ' Ordering by item type groups return items apart from the rest. OrderBy is stable, so
        ' items of one type keep the dictionary's enumeration order.
        For Each itm As KeyValuePair(Of tParagonPol, clsPolozkaVydaj) In Vydaj.OrderBy(Function(x) x.Key.TypPolozky)

            'Vytvorenie položky v doklade
            DokladOasisPolozkaFS = New tPolFS(Uow)
            ' The new item is attached to the header before its fields are filled.
            DokladOasisPolozkaFS.SetDokladFenrevelShop(DokladOasisHlavicka)

            If itm.Value.TypPolozky = tParagonPol.eTypPolozky.Vratenie Then
                DokladOasisPolozkaFS.CharakterPolozky = eCharakterPolozky.VratenieTovaruShop
            End If

            ' Descriptive and price fields come from the key line and quantities from the
            ' accumulated totals, so all lines merged under one key share the key line's prices.
            DokladOasisPolozkaFS.SkladKarta = itm.Key.SkladKarta
            DokladOasisPolozkaFS.Cislo = itm.Key.CisloPolozky
            DokladOasisPolozkaFS.Nazov = itm.Key.NazovPolozky
            DokladOasisPolozkaFS.DphSadzba = itm.Key.DphSadzba
            DokladOasisPolozkaFS.MJ = itm.Key.MJ
            DokladOasisPolozkaFS.MJPV = itm.Key.MJPV
            DokladOasisPolozkaFS.Vydaj = itm.Value.Vydaj
            DokladOasisPolozkaFS.Vydaj_mj = itm.Value.Vydaj_mj
            DokladOasisPolozkaFS.Balenie = itm.Key.Balenie
            DokladOasisPolozkaFS.CenaDph = itm.Key.CenaDph
            DokladOasisPolozkaFS.CenaDphPredZlD = itm.Key.CenaDphPredZlD
            DokladOasisPolozkaFS.CenaDphPredZlP = itm.Key.CenaDphPredZlP
            DokladOasisPolozkaFS.CenaDphCennik = itm.Key.CenaDphCennik
            DokladOasisPolozkaFS.CenaBezDph = itm.Key.CenaBezDph
            DokladOasisPolozkaFS.CenaBezDphPredZlD = itm.Key.CenaBezDphPredZlD
            DokladOasisPolozkaFS.CenaBezDphPredZlP = itm.Key.CenaBezDphPredZlP
            DokladOasisPolozkaFS.CenaBezDphCennik = itm.Key.CenaBezDphCennik
            DokladOasisPolozkaFS.CmCenaDph = itm.Key.CmCenaDph
            DokladOasisPolozkaFS.CmCenaDphPredZlD = itm.Key.CmCenaDphPredZlD
            DokladOasisPolozkaFS.CmCenaDphPredZlP = itm.Key.CmCenaDphPredZlP
            DokladOasisPolozkaFS.CmCenaBezDph = itm.Key.CmCenaBezDph
            DokladOasisPolozkaFS.CmCenaBezDphPredZlD = itm.Key.CmCenaBezDphPredZlD
            DokladOasisPolozkaFS.CmCenaBezDphPredZlP = itm.Key.CmCenaBezDphPredZlP
            DokladOasisPolozkaFS.Cena_mj = itm.Key.Cena_mj
            DokladOasisPolozkaFS.CenovaHladina = itm.Key.CenovaHladina
            DokladOasisPolozkaFS.GenerovanyObal = itm.Key.GenerovanyObal
            DokladOasisPolozkaFS.Hmotnost = itm.Key.Hmotnost
            DokladOasisPolozkaFS.Koeficient = itm.Key.Koeficient
            DokladOasisPolozkaFS.Poznamka = itm.Key.Poznamka
            DokladOasisPolozkaFS.PoznamkaText = itm.Key.PoznamkaText

            ' Every source line of the merged key is passed to PrevezmiShop together with the
            ' generated item.
            For Each tpp As tParagonPol In itm.Value.Polozky
                NakupySluzba.PrevezmiShop(DokladOasisPolozkaFS, tpp)
            Next

        Next

        SpolFun.DebugPrint("Generovanie OASIS: položky dokladu")

        ' Always True here, so the per-rate VAT correction runs, and the saldo is created before
        ' it.
        KorekciaPoDphSadzbach = True

        Dim AkciaKorekcie = Sub()
                                UzatvorenieDataGenerovanieKorekcie(DokladOasisHlavicka, KorekciaPoDphSadzbach)
                                SpolFun.DebugPrint("Generovanie OASIS: korekcie")
                            End Sub

        Dim AkciaSaldo = Sub()
                             'Saldo pôvodný doklad
                             UzatvorenieDataGenerovanieSaldo(DennaUzavierka, DokladOasisHlavicka)
                             SpolFun.DebugPrint("Generovanie OASIS: saldo")
                         End Sub

        ' With per-rate correction the saldo is added before the corrections; otherwise the
        ' corrections come first.
        If KorekciaPoDphSadzbach Then
            AkciaSaldo.Invoke()
            AkciaKorekcie.Invoke()
        Else
            AkciaKorekcie.Invoke()
            AkciaSaldo.Invoke()
        End If

        Return DokladOasisHlavicka

    End Function

    ''' <summary>
    ''' Adds rounding corrections so the document's VAT totals match the receipts. With
    ''' korekciaPoDphSadzbach, the document is recalculated, and for each rate in the receipts' VAT
    ''' summary, base, VAT and total are compared with the document's printed VAT lines of that
    ''' rate. Each difference becomes an extra VecnaKorekcia tDph line. Without the flag, per-type
    ''' sums of receipts and items are compared, and each difference becomes a correction item via
    ''' UzatvorenieDataGenerovanieKorekciePolozkaFS.
    ''' </summary>
    Private Sub UzatvorenieDataGenerovanieKorekcie(ByVal Hlavicka As tDokladVE, ByVal korekciaPoDphSadzbach As Boolean)

        'Korekcia zaokruhlenia
        Dim zoznamBlokov As List(Of tParagon)
        Dim zoznamDphsPreTlac As List(Of tDphPreTlac)

        If korekciaPoDphSadzbach Then

            'nova verzia s korekciou podla sadzieb DPH

            Hlavicka.Prepocet()

            ' With no VAT lines after recalculation there is nothing to compare, so only a warning
            ' is shown and no correction is added.
            If Hlavicka.DphPolozky.Count = 0 Then
                Info.Vystraha("Neexistujú DPH položky - nie je možné skontrolvoať či treba korekciu")
            Else

                ' Same filtered receipts as the generator, so both summaries describe the same
                ' set.
                zoznamBlokov = ZoznamBlocky.Where(FuncZoznamBlockovDoOASIS).ToList
                zoznamDphsPreTlac = tParagon.DajSumarSadziebDph(zoznamBlokov, Nothing)

                ' Document-side VAT summary per rate. DphPlnenie is taken from the first line of
                ' each group and may be Nothing.
                Dim SumarOasis = From x In Hlavicka.DphPolozkyPreTlac
                                 Group By DphSadzba = x.DphSadzba Into g = Group
                                 Select DphSadzba,
                                     DphPlnenie = g.FirstOrDefault.DphPlnenie,
                                     ZakladTlac = g.Sum(Function(f) f.ZakladTlac),
                                     DphTlac = g.Sum(Function(f) f.DphTlac),
                                     CelkomTlac = g.Sum(Function(f) f.CelkomTlac)

                Dim DphBalanceVystupZa As Decimal
                Dim DphBalanceVystupDPH As Decimal
                Dim DphBalanceVystupCel As Decimal

                Dim DphBalanceDiferenciaISZ As Decimal
                Dim DphBalanceDiferenciaDPH As Decimal
                Dim DphBalanceDiferenciaISD As Decimal

                Dim poloz1 As tParagonPol
                Dim ChybaText As String
                Dim DphBalanceIsDPH As tDph
                Dim vzor As tDph

                For Each dphPolozkaPreTlac As tDphPreTlac In zoznamDphsPreTlac 'su to DPH paragony

                    'Načítanie hodnôt DPH v OASIS
                    Dim SumarSadzba = SumarOasis.Where(Function(x) x.DphSadzba.Oid = dphPolozkaPreTlac.DphSadzba.Oid).FirstOrDefault

                    ' A rate present on the receipts but missing from the document is skipped when
                    ' all its amounts are zero. Otherwise generation stops with an exception that
                    ' names the first receipt line with that rate percentage.
                    If SumarSadzba Is Nothing Then
                        If dphPolozkaPreTlac.ZakladTlac = 0 AndAlso dphPolozkaPreTlac.DphTlac = 0 AndAlso dphPolozkaPreTlac.CelkomTlac = 0 Then
                            Continue For
                        End If
                        poloz1 = zoznamBlokov.SelectMany(Function(f) f.Polozky.Cast(Of tParagonPol).Where(Function(p) p.DphSadzba.Percento = dphPolozkaPreTlac.DphSadzba.Percento)).FirstOrDefault
                        ChybaText = "Korekcia pri generovaní dokladu 204 - na doklade 204 nebola nájdená žiadna DPH položka v hľadanej sadzbe. " & $"DPH podľa paragónov - percento: {dphPolozkaPreTlac.DphSadzba.Percento}, oid: {dphPolozkaPreTlac.DphSadzba.Oid}." & $"Problémová položka {poloz1.Oid} z paragónu {poloz1.Paragon.CisloDokladu}. Kontaktuje podporu Obnedor Ecosun."
                        Throw New Exception(ChybaText)
                    End If

                    DphBalanceVystupZa = SumarSadzba.ZakladTlac
                    DphBalanceVystupDPH = SumarSadzba.DphTlac
                    DphBalanceVystupCel = SumarSadzba.CelkomTlac

                    ' Differences are receipts minus document. Example: receipts
                    ' 100.00/20.00/120.00 and document 100.01/20.00/120.01 give -0.01, 0 and
                    ' -0.01, so the correction line carries Zaklad -0.01, Dph 0 and Celkom -0.01.
                    DphBalanceDiferenciaISZ = dphPolozkaPreTlac.ZakladTlac - DphBalanceVystupZa
                    DphBalanceDiferenciaDPH = dphPolozkaPreTlac.DphTlac - DphBalanceVystupDPH
                    DphBalanceDiferenciaISD = dphPolozkaPreTlac.CelkomTlac - DphBalanceVystupCel

                    ' When all three differences are zero, this rate already matches and no line
                    ' is added.
                    If DphBalanceDiferenciaISZ = 0 AndAlso DphBalanceDiferenciaDPH = 0 AndAlso DphBalanceDiferenciaISD = 0 Then
                        Continue For
                    Else

                        DphBalanceIsDPH = New tDph(Hlavicka.Uow)
                        ' The template is the document's VAT line of the same rate, else its first
                        ' VAT line; the count check above guarantees that Object(0) exists.
                        vzor = Hlavicka.DphPolozky.Cast(Of tDph).Where(Function(x) x.DphSadzba.Oid = SumarSadzba.DphSadzba.Oid).FirstOrDefault
                        If vzor Is Nothing Then vzor = CType(Hlavicka.DphPolozky.Object(0), tDph)

                        ' After the template is copied, every amount is zeroed so only the
                        ' differences set below remain; CisloKV and DruhDokladu keep the
                        ' template's values.
                        DphBalanceIsDPH.ImportPropertyFrom(vzor, False)

                        DphBalanceIsDPH.ZakladPredOdpoctom = 0
                        DphBalanceIsDPH.DphPredOdpoctom = 0
                        DphBalanceIsDPH.CelkomPredOdpoctom = 0

                        DphBalanceIsDPH.CisloKV = vzor.CisloKV
                        DphBalanceIsDPH.DruhDokladu = vzor.DruhDokladu

                        DphBalanceIsDPH.ZakladVykaz = 0
                        DphBalanceIsDPH.DphVykaz = 0
                        DphBalanceIsDPH.CelkomVykaz = 0
                        DphBalanceIsDPH.Zaklad = 0
                        DphBalanceIsDPH.Dph = 0
                        DphBalanceIsDPH.Celkom = 0
                        DphBalanceIsDPH.DphVykazNezaokruhlena = 0

                        DphBalanceIsDPH.DphSadzba = SumarSadzba.DphSadzba
                        DphBalanceIsDPH.DphPlnenie = SumarSadzba.DphPlnenie

                        'Ak nie je známe DPH plnenie, berie sa z pôvodnej DPH položky
                        If DphBalanceIsDPH.DphPlnenie Is Nothing Then
                            ' Falls back to the template's DphPlnenie when the grouped summary had
                            ' none.
                            DphBalanceIsDPH.DphPlnenie = vzor.DphPlnenie
                        End If
                        DphBalanceIsDPH.CharakterPolozky = eCharakterPolozkyDph.VecnaKorekcia
                        DphBalanceIsDPH.DokladFS = Hlavicka

                        ' Components without a difference stay zero from the reset above; the
                        ' Vykaz and PredOdpoctom fields then mirror the final values.
                        Hlavicka.DphPolozky.Add(DphBalanceIsDPH)
                        If Not DphBalanceDiferenciaISZ = 0 Then
                            DphBalanceIsDPH.Zaklad = DphBalanceDiferenciaISZ
                        End If
                        If Not DphBalanceDiferenciaDPH = 0 Then
                            DphBalanceIsDPH.Dph = DphBalanceDiferenciaDPH
                        End If
                        If Not DphBalanceDiferenciaISD = 0 Then
                            DphBalanceIsDPH.Celkom = DphBalanceDiferenciaISD
                        End If
                        DphBalanceIsDPH.ZakladVykaz = DphBalanceIsDPH.Zaklad
                        DphBalanceIsDPH.DphVykaz = DphBalanceIsDPH.Dph
                        DphBalanceIsDPH.CelkomVykaz = DphBalanceIsDPH.Celkom

                        DphBalanceIsDPH.ZakladPredOdpoctom = DphBalanceIsDPH.Zaklad
                        DphBalanceIsDPH.DphPredOdpoctom = DphBalanceIsDPH.Dph
                        DphBalanceIsDPH.CelkomPredOdpoctom = DphBalanceIsDPH.Celkom

                    End If

                Next

            End If

        Else

            'stará korekcia 204-ky

            Dim OasisCelkomZakladna As Decimal
            Dim OasisCelkomZnizena As Decimal
            Dim OasisNulova As Decimal
            Dim OasisZakladZakladna As Decimal
            Dim OasisZakladZnizena As Decimal

            Dim ShopCelkomZakladna As Decimal
            Dim ShopCelkomZnizena As Decimal
            Dim ShopNulova As Decimal
            Dim ShopZakladZakladna As Decimal
            Dim ShopZakladZnizena As Decimal

            Dim DphSadzbaZa As tDphSadzba = Nothing
            Dim DphSadzbaZn As tDphSadzba = Nothing
            Dim DphSadzbaNu As tDphSadzba = Nothing

            ' Per-type variant: recalculates, sums receipt totals by VAT type and document items
            ' by their rate's TypDph, then issues at most one correction item per type.
            Hlavicka.Prepocet()

            'Sumár bločkov uzávierky
            For Each blok As tParagon In Hlavicka.Paragony
                ' Uses the receipts attached to the header, which are the filtered ones.
                ShopCelkomZakladna += blok.CelkomZakladna
                ShopCelkomZnizena += blok.CelkomZnizena
                ShopNulova += blok.ZakladNulova
                ShopZakladZakladna += blok.ZakladZakladna
                ShopZakladZnizena += blok.ZakladZnizena
            Next

            'Sumár položiek dokladu
            For Each polozka As tPolFS In Hlavicka.Polozky
                ' The last item seen of each type supplies that type's rate. A type with no item
                ' keeps Nothing, and its correction is skipped.
                Select Case polozka.DphSadzba.TypDph

                    Case eDphTyp.Základná
                        OasisCelkomZakladna += polozka.SpoluDPH
                        OasisZakladZakladna += polozka.SpoluBezDPH
                        DphSadzbaZa = polozka.DphSadzba

                    Case eDphTyp.Znížená
                        OasisCelkomZnizena += polozka.SpoluDPH
                        OasisZakladZnizena += polozka.SpoluBezDPH
                        DphSadzbaZn = polozka.DphSadzba

                    Case eDphTyp.Nulová
                        OasisNulova += polozka.SpoluDPH
                        DphSadzbaNu = polozka.DphSadzba

                End Select
            Next

            UzatvorenieDataGenerovanieKorekciePolozkaFS(Hlavicka, OasisCelkomZakladna, OasisZakladZakladna, ShopCelkomZakladna, ShopZakladZakladna, DphSadzbaZa, "základná")
            UzatvorenieDataGenerovanieKorekciePolozkaFS(Hlavicka, OasisCelkomZnizena, OasisZakladZnizena, ShopCelkomZnizena, ShopZakladZnizena, DphSadzbaZn, "znížená")
            ' The zero rate passes the same totals as both total and base, since no VAT is added
            ' on top.
            UzatvorenieDataGenerovanieKorekciePolozkaFS(Hlavicka, OasisNulova, OasisNulova, ShopNulova, ShopNulova, DphSadzbaNu, "nulová")

        End If

    End Sub

    ''' <summary>
    ''' Final check of a saved or regenerated closing. It exits when there is neither a document nor
    ''' a filtered receipt, throws when receipts exist without a document, and otherwise compares
    ''' the filtered receipt total with the document's Celkom. A mismatch is written to the error
    ''' log and shown as a warning, but since it is not added to the list, it does not change the
    ''' phase result.
    ''' </summary>
    Private Sub UzatvorenieDataKontrola(ByVal uzavierka As tDennaUzavierka)

        Dim DokladKorekcia As tDokladVE = uzavierka.DokladUzavierky

        If DokladKorekcia Is Nothing AndAlso ZoznamBlocky.Where(FuncZoznamBlockovDoOASIS).Count = 0 Then
            'Nie je 204-ka a zároveň nie sú bločky na prevod, v takom prípade koniec funkcie
            Exit Sub
        End If

        If DokladKorekcia Is Nothing Then
            Throw New Exception("Pozor - uzávierka v Oasise sa nevytvorila - žiadna 204ka k uzávierke neexistuje")
        End If

        Dim CelSuma As Decimal? = ZoznamBlocky.Where(FuncZoznamBlockovDoOASIS)?.Sum(Function(f) f.Celkom)
        Dim DokladSuma As Decimal = DokladKorekcia.Celkom

        If CelSuma.HasValue AndAlso CelSuma.Value <> DokladSuma Then

            Dim Error_msg As String =
                $"Tvorba uzávierky: doklad 204 má inú celkovú sumu ({DokladSuma}) ako súčet bločkov ({CelSuma.Value})"
            GlobalDataError.WriteErrorLog(New Exception(Error_msg), ADE)
            Info.Vystraha(Error_msg)

        End If
    End Sub

    ''' <summary>
    ''' Adds one correction item for one VAT type. Differences are shop minus document, for the
    ''' total and for the base. The item has quantity 1 on the card from VratKartuBodkovu for the
    ''' default warehouse, with the differences as its prices. Example: shop 120.00 and 100.00
    ''' against document 119.98 and 99.99 gives CenaDph 0.02 and CenaBezDph 0.01.
    ''' </summary>
    Private Sub UzatvorenieDataGenerovanieKorekciePolozkaFS(ByVal Hlavicka As tDokladVE, ByVal SumaOasisCelkom As Decimal, ByVal SumaOasis As Decimal, ByVal SumaShopCelkom As Decimal, ByVal SumaShop As Decimal, ByVal DPH As tDphSadzba, ByVal Text As String)

        Dim PolozkaFS As tPolFS
        Dim KartaKorekcie58 As tKarta

        Dim RozdielCelkom As Decimal = SumaShopCelkom - SumaOasisCelkom
        Dim Rozdiel58 As Decimal = SumaShop - SumaOasis

        ' And binds tighter than Or, so this exits when both differences are zero or when there is
        ' no rate.
        If RozdielCelkom = 0 And Rozdiel58 = 0 Or DPH Is Nothing Then Exit Sub

        KartaKorekcie58 = tKarta.VratKartuBodkovu(Uow, ADE.Nastavenia.PocitacShop.SkladPredvoleny)

        PolozkaFS = New tPolFS(Uow)
        PolozkaFS.SetDokladFenrevelShop(Hlavicka)

        PolozkaFS.CharakterPolozky = eCharakterPolozky.KorekciaShop

        PolozkaFS.SkladKarta = KartaKorekcie58
        PolozkaFS.DphSadzba = DPH

        PolozkaFS.Vydaj = 1
        PolozkaFS.CenaDph = RozdielCelkom
        PolozkaFS.CenaBezDph = Rozdiel58

        PolozkaFS.Cislo = "."
        PolozkaFS.Nazov = $"Korekcia DU, {Text} DPH"

    End Sub

    Private Sub UzatvorenieDataGenerovanieSaldo(ByVal DennaUzavierka As tDennaUzavierka, ByVal Hlavicka As tDokladVE)
        Fiscal.FakturaSaldoPridat(Hlavicka, DennaUzavierka)
    End Sub

    ''' <summary>
    ''' Copies another run's fiscal snapshot, member by member, into this instance's snapshot,
    ''' including the drawer state created by InicializaciaData. Used in OpravaBlokov mode, so the
    ''' new closing carries the original's number, business day and totals.
    ''' </summary>
    Private Sub NaplnFiscalInfo(pOriginal As sFiscalTotal)

        FiscalInfoPredUzavierkou.CisloDU = pOriginal.CisloDU
        FiscalInfoPredUzavierkou.ObchodnyDen = pOriginal.ObchodnyDen
        FiscalInfoPredUzavierkou.Obrat = pOriginal.Obrat
        FiscalInfoPredUzavierkou.Pocet = pOriginal.Pocet
        FiscalInfoPredUzavierkou.Vklady = pOriginal.Vklady
        FiscalInfoPredUzavierkou.Vybery = pOriginal.Vybery

        FiscalInfoPredUzavierkou.ZasuvkaStav.TrzbaP = pOriginal.ZasuvkaStav.TrzbaP
        FiscalInfoPredUzavierkou.ZasuvkaStav.TrzbaV = pOriginal.ZasuvkaStav.TrzbaV
        FiscalInfoPredUzavierkou.ZasuvkaStav.TrzbaC = pOriginal.ZasuvkaStav.TrzbaC
        FiscalInfoPredUzavierkou.ZasuvkaStav.HotovostP = pOriginal.ZasuvkaStav.HotovostP
        FiscalInfoPredUzavierkou.ZasuvkaStav.HotovostV = pOriginal.ZasuvkaStav.HotovostV
        FiscalInfoPredUzavierkou.ZasuvkaStav.HotovostC = pOriginal.ZasuvkaStav.HotovostC
        FiscalInfoPredUzavierkou.ZasuvkaStav.PlatobnaKartaP = pOriginal.ZasuvkaStav.PlatobnaKartaP
        FiscalInfoPredUzavierkou.ZasuvkaStav.PlatobnaKartaV = pOriginal.ZasuvkaStav.PlatobnaKartaV
        FiscalInfoPredUzavierkou.ZasuvkaStav.PlatobnaKartaC = pOriginal.ZasuvkaStav.PlatobnaKartaC
        FiscalInfoPredUzavierkou.ZasuvkaStav.QrKodyP = pOriginal.ZasuvkaStav.QrKodyP
        FiscalInfoPredUzavierkou.ZasuvkaStav.QrKodyV = pOriginal.ZasuvkaStav.QrKodyV
        FiscalInfoPredUzavierkou.ZasuvkaStav.QrKodyC = pOriginal.ZasuvkaStav.QrKodyC
        FiscalInfoPredUzavierkou.ZasuvkaStav.GastroListokP = pOriginal.ZasuvkaStav.GastroListokP
        FiscalInfoPredUzavierkou.ZasuvkaStav.GastroListokV = pOriginal.ZasuvkaStav.GastroListokV
        FiscalInfoPredUzavierkou.ZasuvkaStav.GastroListokC = pOriginal.ZasuvkaStav.GastroListokC
        FiscalInfoPredUzavierkou.ZasuvkaStav.PoukazkaP = pOriginal.ZasuvkaStav.PoukazkaP
        FiscalInfoPredUzavierkou.ZasuvkaStav.PoukazkaV = pOriginal.ZasuvkaStav.PoukazkaV
        FiscalInfoPredUzavierkou.ZasuvkaStav.PoukazkaC = pOriginal.ZasuvkaStav.PoukazkaC
        FiscalInfoPredUzavierkou.ZasuvkaStav.KuponP = pOriginal.ZasuvkaStav.KuponP
        FiscalInfoPredUzavierkou.ZasuvkaStav.KuponV = pOriginal.ZasuvkaStav.KuponV
        FiscalInfoPredUzavierkou.ZasuvkaStav.KuponC = pOriginal.ZasuvkaStav.KuponC
        FiscalInfoPredUzavierkou.ZasuvkaStav.VkladVyberP = pOriginal.ZasuvkaStav.VkladVyberP
        FiscalInfoPredUzavierkou.ZasuvkaStav.VkladVyberV = pOriginal.ZasuvkaStav.VkladVyberV
        FiscalInfoPredUzavierkou.ZasuvkaStav.VkladVyberC = pOriginal.ZasuvkaStav.VkladVyberC
        FiscalInfoPredUzavierkou.ZasuvkaStav.Obrat = pOriginal.ZasuvkaStav.Obrat
        FiscalInfoPredUzavierkou.ZasuvkaStav.Celkom = pOriginal.ZasuvkaStav.Celkom
        FiscalInfoPredUzavierkou.ZasuvkaStav.Zasuvka = pOriginal.ZasuvkaStav.Zasuvka

        FiscalInfoPredUzavierkou.ZasuvkaStav.ZasuvkaHotovost = pOriginal.ZasuvkaStav.ZasuvkaHotovost
        FiscalInfoPredUzavierkou.ZasuvkaStav.ZasuvkaBezhotovost = pOriginal.ZasuvkaStav.ZasuvkaBezhotovost
        FiscalInfoPredUzavierkou.ZasuvkaStav.ZasuvkaSpolu = pOriginal.ZasuvkaStav.ZasuvkaSpolu
        FiscalInfoPredUzavierkou.ZasuvkaStav.CentoveVyrovnanie = pOriginal.ZasuvkaStav.CentoveVyrovnanie

        FiscalInfoPredUzavierkou.ZasuvkaStav.Platidla = pOriginal.ZasuvkaStav.Platidla

    End Sub

    ''' <summary>
    ''' Reads the row counts of the shared list, so the result covers every row added since the last
    ''' ChybyReset, including rows from helpers called in between.
    ''' </summary>
    Private Function VratVysledokListOkno() As eVysledokFaza

        Dim Vysledok As eVysledokFaza = eVysledokFaza.Nedefinovany

        If Info.OknoList.PocetRiadkovCritical > 0 Then
            Vysledok = eVysledokFaza.Chyba
        Else
            If Info.OknoList.PocetRiadkovWarning > 0 Then
                Vysledok = eVysledokFaza.Varovanie
            Else
                Vysledok = eVysledokFaza.OK
            End If
        End If

        Return Vysledok

    End Function

    ''' <summary>
    ''' A printer that is not OK stops the check at once with Chyba; a missing business day and
    ''' unsent documents only add warnings.
    ''' </summary>
    Private Function KontrolaFiskal() As eVysledokFaza

        ChybyReset()

        If Fiscal.OK = False Then
            ChybyPridaj(ErrorType.Critical, "Fiškálna tlačiareň nie je v poriadku!")
            Return eVysledokFaza.Chyba
        End If

        If Fiscal.DatumCasObchodnyDenVrat.IsEmpty Then
            ChybyPridaj(ErrorType.Warning, "Nie je otvorený obchodný deň!")
        End If

        Dim PocetNeodoslanych As Integer = Fiscal.VratNeodoslaneDokladyPocet
        If PocetNeodoslanych > 0 Then ChybyPridaj(ErrorType.Warning, $"Na finančnú správu nebolo odoslaných {PocetNeodoslanych} dokladov!")

        Return VratVysledokListOkno()

    End Function

    ''' <summary>
    ''' Validates settings and collects the receipts and drawer records for the closing. Receipts of
    ''' this DKP not yet in a closing are read in closing-time order. Normalny accepts only closed
    ''' receipts whose payments equal their total; OpravaBlokov accepts only unclosed ones. Optional
    ''' checks compare accepted totals and counts with the printer's daily totals. Accepted receipts
    ''' are appended to ZoznamBlocky and drawer records to ZoznamZasuvka.
    ''' </summary>
    Private Function KontrolaData() As eVysledokFaza

        Dim filtr As CriteriaOperator = Nothing
        Dim filtrVymazane As CriteriaOperator = Nothing

        ChybyReset()

        ' Calendar years compare the year number; other fiscal years check that today's date lies
        ' within them.
        If ADE.ROT.AppRok.JeKalendarny = True Then
            If ADE.ROT.AppRok.Rok.ToInteger <> Now.Year Then ChybyPridaj(ErrorType.Warning, "Rok aktuálneho obdobia je iný ako systémový!")
        Else
            If ADE.ROT.AppRok.ObsahujeDatum(Now.Date) = False Then ChybyPridaj(ErrorType.Warning, "Rok aktuálneho obdobia je iný ako systémový!")
        End If

        If ADE.Nastavenia.Global.VlastnaOrganizacia?.FakturacnaAdresa Is Nothing Then ChybyPridaj(ErrorType.Critical, "V parametroch nie je definované sídlo vlastnej organizácie!")

        Dim Zoznam As XPCollectionSun(Of tParagon)
        Dim ZoznamZasuvky As XPCollectionSun(Of tZasuvka)
        Dim DokladTyp As tDokladTyp = Fiscal.VratTypDokladu(Uow)

        If DokladTyp Is Nothing Then ChybyPridaj(ErrorType.Critical, "V parametroch nie je správne definovaný typ dokladu pre dennú uzávierku!")
        If DokladTyp?.CiselnyRad Is Nothing Then ChybyPridaj(ErrorType.Critical, "Doklad pre dennú uzávierku nemá správne definovaný číselný rad (DL)!")

        ' Register settings are checked only when the Pu module is enabled.
        If ADE.SpolocneAppData.Moduly.Pu = True Then

            Dim Pokladna As tPokladna = Fiscal.VratPokladnu(Uow, False)

            If Pokladna Is Nothing Then ChybyPridaj(ErrorType.Critical, "V parametroch nie je správne definovaná pokladňa pre dennú uzávierku!")
            If Pokladna?.VydajCiselnyRad Is Nothing Then ChybyPridaj(ErrorType.Critical, "V parametroch definovaná pokladňa nemá číselný rad pre výdaj!")
            If Pokladna?.PrijemCiselnyRad Is Nothing Then ChybyPridaj(ErrorType.Critical, "V parametroch definovaná pokladňa nemá číselný rad pre príjem!")
            If Pokladna?.VydajDruhDokladu Is Nothing Then ChybyPridaj(ErrorType.Critical, "V parametroch definovaná pokladňa nemá druh dokladu pre výdaj!")
            If Pokladna?.PrijemDruhDokladu Is Nothing Then ChybyPridaj(ErrorType.Critical, "V parametroch definovaná pokladňa nemá druh dokladu pre príjem!")

        End If

        filtr = CriteriaOperator.Parse($"{NameOf(tParagon.DKP)} = ?", Fiscal.DKP)
        ' Only receipts not yet assigned to a closing are considered.
        filtrVymazane = CriteriaOperator.Parse($"{NameOf(tParagon.DokladDennejUzavierkyExistuje)} = ?", False)

        'Kontrola, či v DB nie sú chybné príspevky z centového vyrovnania
        CentoveVyrovnanieKontrola(CriteriaOperator.And(filtr, filtrVymazane))

        ' Loaded after the cent correction has been committed in its own unit of work.
        Zoznam = New XPCollectionSun(Of tParagon)(Uow, CriteriaOperator.And(filtr, filtrVymazane))

        For Each Blok In Zoznam.OrderBy(Function(x) x.DatumUzatvorenia)

            Select Case Rezim

                Case tDennaUzavierka.eRezim.Normalny

                    ' In Normalny mode an unclosed receipt never enters the closing; the setting
                    ' only decides whether it is also reported as critical.
                    If Blok.Stav <> tParagon.eStav.uzatvorene Then

                        If ADE.Nastavenia.PocitacShop.UzavierkaDennaPonechatNeuzatvorene = False Then ChybyPridajBlocek(ErrorType.Critical, Blok, "Nie je uzatvorený!")

                        Continue For

                    Else

                        ' Example: a total of 15.00 with payments whose CiastkaMath sums to 14.99
                        ' is reported and skipped, so the receipt stays outside the closing.
                        Dim SumaPlatieb As Decimal = Blok.Platby.OfType(Of tPlatba).Sum(Function(x) x.CiastkaMath)
                        If Blok.Celkom <> SumaPlatieb Then
                            ChybyPridajBlocek(ErrorType.Critical, Blok, "Suma platieb je chybná!", $"Celkom = {Blok.Celkom.ToCurrency}; Platby = {SumaPlatieb.ToCurrency}")
                            Continue For
                        End If

                    End If

                Case tDennaUzavierka.eRezim.OpravaBlokov

                    If Blok.Stav = tParagon.eStav.uzatvorene Then
                        ChybyPridajBlocek(ErrorType.Critical, Blok, "Je uzatvorený!")
                        Continue For
                    End If

            End Select

            ZoznamBlockovAktualizuj(Blok)

        Next

        ' Closed drawer records of this device that are not yet in a closing.
        ZoznamZasuvky = New XPCollectionSun(Of tZasuvka)(Uow, CriteriaOperator.Parse($"({NameOf(tZasuvka.DKP)} = ?) And ({NameOf(tZasuvka.DokladDennejUzavierkyExistuje)} = ?) And ({NameOf(tZasuvka.Stav)} = ?)", Fiscal.DKP, False, tZasuvka.eStav.uzatvorene))

        For Each zas In ZoznamZasuvky
            ZoznamZasuvka.Add(zas)
        Next

        Dim SumaShop As Decimal
        Dim SumaTotal As Decimal
        Dim SumaData As Decimal
        Dim PocetShop As Integer
        Dim PocetTotal As Integer

        ' The printer comparison runs only when enabled; for JetCPP it throws, with a message
        ' saying that device cannot supply these values.
        If ADE.Nastavenia.PocitacShop.UzavierkaDennaKontrolovatSumy = True Then

            Dim Sprava As String
            Dim Aplikacia As String
            Dim Fsk As String
            Dim Popis As String

            If Fiscal.TypFiscal = FiscalEcoSun.eTypFiscal.JetCPP Then
                Aplikacia = "Kontrolovať sumy a počty dokladov medzi aplikáciou a fiškálnou tlačiarňou"
                Sprava = $"Systém -> Nastavenia -> SHOP -> Denná uzávierka -> {Aplikacia}"
                Fsk = EnumHelper.GetDescription(Fiscal.TypFiscal)
                Popis = $"Pre typ pokladne {Fsk} nie je možné čítať údaje pre túto funkciu"
                Throw New Exception($"Konflikt nastavenia ""{Aplikacia}"" a zariadenia ""{Fsk}"". {vbCrLf}{Popis}{vbCrLf}{Sprava}")
            End If

            ' Rounded to 2 places away from zero, the same way as the printer total, before
            ' comparing.
            SumaShop = Math.Round(ZoznamBlocky.Sum(Function(x) x.Celkom), 2, MidpointRounding.AwayFromZero)

            Dim PlatidlaShop = Fiscal.VratZoznamPlatidiel(ZoznamBlocky, False)
            ' For devices other than Elcom and JetCPP, Prevod payments are excluded from the data
            ' total. Example: receipts of 120.00 that include 20.00 paid by Prevod give SumaData
            ' 100.00.
            SumaTotal = (From pdu In PlatidlaShop Where pdu.Key.Druh = eDruhPlatidla.Prevod Select pdu.Value).Sum

            Select Case Fiscal.TypFiscal
                Case FiscalEcoSun.eTypFiscal.Elcom, FiscalEcoSun.eTypFiscal.JetCPP
                    SumaData = SumaShop
                Case Else
                    SumaData = SumaShop - SumaTotal
            End Select

            Dim FiskalSumaCele As Decimal = Math.Round(Convert.ToDecimal(Fiscal.TotalZaDenPredaj) + Convert.ToDecimal(Fiscal.TotalZaDenUhradaFaktury), 2, MidpointRounding.AwayFromZero)

            ' The comparison is skipped when either side is zero; the product tests both at once.
            If SumaData * FiskalSumaCele <> 0 Then

                If SumaData <> FiskalSumaCele Then ChybyPridaj(ErrorType.Warning, "Sumy denného predaja v dátach a fiškálnej tlačiarni sú rozdielne!", $"Dáta = {SumaData.ToCurrency}; fiškálna tlačiareň = {FiskalSumaCele.ToCurrency}")

            End If

            PocetShop = ZoznamBlocky.Count
            PocetTotal = Fiscal.TotalZaDenPocetPredaj + Fiscal.TotalZaDenPocetUhradaFaktury

            ' Counts are compared the same way, using all accepted receipts.
            If PocetShop * PocetTotal <> 0 Then
                If PocetShop <> PocetTotal Then ChybyPridaj(ErrorType.Warning, "Počty dokladov v dátach a fiškálnej tlačiarni sú rozdielne!", $"Dáta = {PocetShop}; fiškálna tlačiareň = {PocetTotal}")
            End If

        End If

        ' The criteria text is attached to the row to show which filter returned nothing.
        If ZoznamBlocky.Count = 0 Then ChybyPridaj(ErrorType.Warning, "Dáta denného predaja neobsahujú žiadne položky!", Zoznam.Criteria.LegacyToString)

        ' A terminal number is required only when some filtered receipt was paid by QR code.
        Dim PlatidlaPredaj As Dictionary(Of FiscalEcoSun.PlatidloDruhUcet, Decimal) = Fiscal.VratZoznamPlatidiel(ZoznamBlocky.Where(FuncZoznamBlockovDoOASIS).ToList, False)
        If (From pl In PlatidlaPredaj Where pl.Key.Druh = eDruhPlatidla.QrKod).Count > 0 Then    'Kontrola QR
            If Fiscal.FiskalPokladna.TerminalCislo.IsEmpty Then ChybyPridaj(ErrorType.Critical, "V číselníkoch, vo fiškálnej pokladni nie je zadané číslo platobného terminálu! (Modul SHOP -> V ľavom menu ""Číselníky"" -> Fiškálne pokladne -> Vyplniť kolónku číslo terminálu (zvyčajne ""1"") a reštartujte Ecosun)", "")
        End If

        Return VratVysledokListOkno()

    End Function

    ''' <summary>
    ''' Takes a snapshot of the printer's daily totals and drawer state in FiscalInfoPredUzavierkou,
    ''' prints the daily closing, and on success exports the journal and creates drawer records;
    ''' then it optionally closes the payment terminal. The snapshot must be taken before the
    ''' printer closes the day, because UzatvorenieData later saves it into the closing.
    ''' </summary>
    Private Function UzatvorenieFiskal() As eVysledokFaza

        Dim Tlac As Boolean
        Dim PoznamkaZZasuvky As String = String.Empty
        Dim ZasuvkaAutomatickyVyber As Boolean
        Dim Terminal As iPlatobnyTerminal
        Dim TerminalMsgChyba As String = String.Empty
        Dim TerminalMsgVypis As String = String.Empty

        ChybyReset()

        FiscalInfoPredUzavierkou.ObchodnyDen = Fiscal.DatumCasObchodnyDenVrat
        FiscalInfoPredUzavierkou.CisloDU = Fiscal.Paragon_CisloDU

        ' JetCPP totals are not read; zeros are stored instead.
        If Fiscal.TypFiscal = FiscalEcoSun.eTypFiscal.JetCPP Then
            FiscalInfoPredUzavierkou.Obrat = 0
            FiscalInfoPredUzavierkou.Pocet = 0
            FiscalInfoPredUzavierkou.Vklady = 0
            FiscalInfoPredUzavierkou.Vybery = 0
        Else
            FiscalInfoPredUzavierkou.Obrat = Convert.ToDecimal(Fiscal.TotalZaDenPredaj) + Convert.ToDecimal(Fiscal.TotalZaDenUhradaFaktury)
            FiscalInfoPredUzavierkou.Pocet = Fiscal.TotalZaDenPocetPredaj + Fiscal.TotalZaDenPocetUhradaFaktury
            FiscalInfoPredUzavierkou.Vklady = Convert.ToDecimal(Fiscal.TotalZaDenVklad)
            FiscalInfoPredUzavierkou.Vybery = Convert.ToDecimal(Fiscal.TotalZaDenVyber)
        End If

        FiscalInfoPredUzavierkou.ZasuvkaStav = Fiscal.ZasuvkaVratStav(Uow, False)

        ' CassaS4 closings put the receipts' VAT breakdown into the note, followed by the drawer
        ' text when enabled; surrounding line breaks are then trimmed.
        If Fiscal.TypFiscal = FiscalEcoSun.eTypFiscal.CassaS4 Then
            PoznamkaZZasuvky &= $"{Fiscal.BlockyRozpisDphDoPoznamkyTaxIS(ZoznamBlocky)}{vbNewLine}"
        End If

        If ADE.Nastavenia.PocitacShop.UzavierkaDennaTlacitZasuvku = True Then PoznamkaZZasuvky &= $"{Fiscal.ZasuvkaVratStavAkoText(FiscalInfoPredUzavierkou.ZasuvkaStav)}{vbNewLine}"
        PoznamkaZZasuvky = PoznamkaZZasuvky.Trim(vbNewLine.ToCharArray)

        ' True when a business day is open; below, it decides whether a failed print is critical
        ' or only a warning about the missing day.
        ZasuvkaAutomatickyVyber = Not Fiscal.DatumCasObchodnyDenVrat.IsEmpty

        ' In service mode on Elcom or JetCPP the operator may skip the printer closing, which is
        ' then treated as printed.
        If Systemove.ServisnyMod AndAlso {FiscalEcoSun.eTypFiscal.Elcom, FiscalEcoSun.eTypFiscal.JetCPP}.Contains(Fiscal.TypFiscal) Then
            If Info.Yn("Servis: Uzatvoriť fiškál?") Then
                Tlac = Fiscal.UzavierkaDenna(PoznamkaZZasuvky)
            Else
                Tlac = True
            End If
        Else
            Tlac = Fiscal.UzavierkaDenna(PoznamkaZZasuvky)
        End If

        ' Drawer records are created only after a successful print, from the snapshot taken before
        ' it.
        If Tlac Then

            If Fiscal.JournalExportClear = False Then ChybyPridaj(ErrorType.Warning, "Záloha žurnálu na SD kartu zlyhala!")
            UzatvorenieFiskal_PenaznaZasuvka(FiscalInfoPredUzavierkou)

        Else
            If ZasuvkaAutomatickyVyber Then
                ChybyPridaj(ErrorType.Critical, "Tlač dennej uzávierky zlyhala!", If(Fiscal.Trening, "Zapnutý tréningový režim", ""))
            Else
                ChybyPridaj(ErrorType.Warning, "Nie je otvorený obchodný deň!")
            End If
        End If


        ' The terminal closing runs when auto-closing is enabled for the configured terminal type.
        ' Its failures are warnings only, and any printout it returns is printed directly.
        Dim termAxaDenna As Boolean = (ADE.Nastavenia.PocitacShop.TerminalAxaAutoUzavierka AndAlso ADE.Nastavenia.PocitacShop.TerminalTyp = FiscalEcoSun.eTypTerminal.AXA)
        Dim termSonetDenna As Boolean = (ADE.Nastavenia.PocitacShop.TerminalSonetEcr2AutoUzavierka AndAlso ADE.Nastavenia.PocitacShop.TerminalTyp = FiscalEcoSun.eTypTerminal.SonetECR2)

        If termAxaDenna OrElse termSonetDenna Then

            Select Case ADE.Nastavenia.PocitacShop.TerminalTyp

                Case FiscalEcoSun.eTypTerminal.AXA
                    Terminal = New PlatobnyTerminalAXA(ADE, ADE.Nastavenia.PocitacShop.TerminalAxaLanServer, ADE.Nastavenia.PocitacShop.TerminalAxaLanPort, ADE.Nastavenia.PocitacShop.TerminalAxaAplikaciaID, ADE.Nastavenia.PocitacShop.TerminalAxaPosID, ADE.Nastavenia.PocitacShop.TerminalAxaDebug)
                Case FiscalEcoSun.eTypTerminal.SonetECR2
                    Terminal = New PlatobnyTerminalSonet(ADE)
                Case Else
                    Terminal = Nothing

            End Select

            If Terminal IsNot Nothing Then

                If Terminal.Inicializacia(TerminalMsgChyba) = True Then

                    If Terminal.Uzavierka(TerminalMsgVypis) Then

                        If TerminalMsgVypis.IsNotEmpty Then Fiscal.PriamaTlac(TerminalMsgVypis)

                    Else
                        ChybyPridaj(ErrorType.Warning, "Uzávierka platobného terminálu zlyhala!")
                    End If

                Else
                    ChybyPridaj(ErrorType.Warning, "Inicializácia platobného terminálu zlyhala!", TerminalMsgChyba)
                End If

                ' Runs whatever the initialization result was.
                Terminal.Destroy()
            End If

        End If

        Return VratVysledokListOkno()

    End Function

    ''' <summary>
    ''' Always records the day's takings, then withdraws to zero only when the setting is
    ''' VyberatCeluTrzbu.
    ''' </summary>
    Private Sub UzatvorenieFiskal_PenaznaZasuvka(pFiscalInfo As sFiscalTotal)

        UzatvorenieFiskal_PenaznaZasuvka_VkladDennejTrzby(pFiscalInfo)

        'Odvádzanie zostatku do nulovej hodnoty
        Select Case ADE.Nastavenia.GlobalShop.ZasuvkaAutomatickyVyber
            Case tNastaveniaShopGlobal.eZasuvkaAutoVyber.VyberatCeluTrzbu
                UzatvorenieFiskal_PenaznaZasuvka_VyberDennejTrzbyDoNuly(pFiscalInfo)
            Case tNastaveniaShopGlobal.eZasuvkaAutoVyber.Nevyberat
        End Select

    End Sub

    ''' <summary>
    ''' Records the takings as a closed DUTrzba drawer movement: the whole drawer value when
    ''' cashless payments are tracked in the drawer, otherwise cash only. The record goes into
    ''' ZoznamZasuvka and is saved with the closing.
    ''' </summary>
    Private Sub UzatvorenieFiskal_PenaznaZasuvka_VkladDennejTrzby(pFiscalInfo As sFiscalTotal)

        Dim Zasuvka As tZasuvka
        Dim Suma As Decimal

        Suma = If(ADE.Nastavenia.GlobalShop.ZasuvkaEvidovatBezhotovost = True, pFiscalInfo.ZasuvkaStav.ZasuvkaSpolu, pFiscalInfo.ZasuvkaStav.ZasuvkaHotovost)
        Zasuvka = Fiscal.VratZasuvkuNovu(Uow, tZasuvka.eZasuvkaPohyb.DUTrzba, Suma)
        Zasuvka.Poznamka = $"Obrat v DU č. {pFiscalInfo.CisloDU}"
        Zasuvka.Stav = tZasuvka.eStav.uzatvorene
        Zasuvka.DatumUzatvorenia = Now

        ZoznamZasuvka.Add(Zasuvka)

    End Sub

    ''' <summary>
    ''' Empties the drawer, on CassaS4 and the debug virtual printer only, in up to three steps:
    ''' cash takings, the remaining cash balance and, when tracked, cashless takings. In each step a
    ''' positive amount is withdrawn, a negative one is deposited, and zero needs no printer call. A
    ''' drawer record with the signed amount is created only when its step succeeded.
    ''' </summary>
    Private Sub UzatvorenieFiskal_PenaznaZasuvka_VyberDennejTrzbyDoNuly(pFiscalInfo As sFiscalTotal)

        If Not (Fiscal.TypFiscal = FiscalEcoSun.eTypFiscal.CassaS4 Or Fiscal.TypFiscal = FiscalEcoSun.eTypFiscal.VirtualnaTlaciren_Debug) Then
            Exit Sub
        End If

        If pFiscalInfo.ZasuvkaStav.PocetVkladVyberKorekciaDataC = pFiscalInfo.ZasuvkaStav.PocetVkladVyberC Then
            'Nedošlo k zmene v priebežných
            Exit Sub
        End If

        Dim Zasuvka As tZasuvka
        Dim Vyber As Boolean

        Dim Hotovost As Decimal = pFiscalInfo.ZasuvkaStav.HotovostC
        Dim PrirastokHotIsB As Decimal = pFiscalInfo.ZasuvkaStav.VkladVyberC
        Dim HotovostCel As Decimal = pFiscalInfo.ZasuvkaStav.ZasuvkaHotovost

        'Absolutna hodnota vyberu alebo vkladu
        Dim HotovostAbs As Decimal = Math.Abs(HotovostCel)

        'Vloženie alebo vybranie hotovosti zo zásuvky
        Select Case HotovostCel
            ' Zero counts as success, so a record with amount zero is still written.
            Case 0
                Vyber = True
            Case Is > 0
                Vyber = Fiscal.ZasuvkaVyber(Convert.ToDouble(HotovostAbs), "Denný výber, hotovosť - tržby")
            Case Is < 0
                Vyber = Fiscal.ZasuvkaVklad(Convert.ToDouble(HotovostAbs), "Denný výber, hotovosť - tržby")
        End Select

        If Vyber Then
            Zasuvka = Fiscal.VratZasuvkuNovu(Uow, tZasuvka.eZasuvkaPohyb.DUVyberTrzba, HotovostCel)
            Zasuvka.Poznamka = $"Výber tržieb po DU č. {pFiscalInfo.CisloDU}"
            Zasuvka.Stav = tZasuvka.eStav.uzatvorene
            Zasuvka.DatumUzatvorenia = Now
            ZoznamZasuvka.Add(Zasuvka)
        End If

        'Zostatok hotovosti v zásuvke
        Dim HotovostR As Decimal = pFiscalInfo.ZasuvkaStav.Zasuvka - pFiscalInfo.ZasuvkaStav.ZasuvkaHotovost
        ' The remaining cash is the drawer total minus cash takings, lowered further by negative
        ' cash takings. Example: drawer 150.00, cash takings 100.00 and HotovostC -5.00 give
        ' 45.00, which is withdrawn.
        If pFiscalInfo.ZasuvkaStav.HotovostC < 0 Then HotovostR += pFiscalInfo.ZasuvkaStav.HotovostC

        Dim HotovostRabs As Decimal = Math.Abs(HotovostR)

        Select Case HotovostR
            Case 0
                Vyber = True
            Case Is > 0
                Vyber = Fiscal.ZasuvkaVyber(Convert.ToDouble(HotovostRabs), "Denný výber, hotovosť - zostatok PZ")
            Case Is < 0
                Vyber = Fiscal.ZasuvkaVklad(Convert.ToDouble(HotovostRabs), "Denný výber, hotovosť - zostatok PZ")
        End Select

        If Vyber Then
            Zasuvka = Fiscal.VratZasuvkuNovu(Uow, tZasuvka.eZasuvkaPohyb.DUVyberVklady, HotovostR)
            Zasuvka.Poznamka = $"Výber zostatku po DU č. {pFiscalInfo.CisloDU}"
            Zasuvka.Stav = tZasuvka.eStav.uzatvorene
            Zasuvka.DatumUzatvorenia = Now
            ZoznamZasuvka.Add(Zasuvka)
        End If


        Dim BezhotovostCel As Decimal
        Dim BezhotovostAbs As Decimal

        If ADE.Nastavenia.GlobalShop.ZasuvkaEvidovatBezhotovost = True Then

            BezhotovostCel = pFiscalInfo.ZasuvkaStav.ZasuvkaBezhotovost
            BezhotovostAbs = Math.Abs(BezhotovostCel)

            'Vloženie alebo vybranie bezhotovosti zo zásuvky
            Select Case BezhotovostCel
                Case 0
                    Vyber = True
                Case Is > 0
                    Vyber = Fiscal.ZasuvkaVyber(Convert.ToDouble(BezhotovostAbs), "Denný výber, bezhotovostné platby")
                Case Is < 0
                    Vyber = Fiscal.ZasuvkaVklad(Convert.ToDouble(BezhotovostAbs), "Denný výber, bezhotovostné platby")
            End Select

            If Vyber Then
                Zasuvka = Fiscal.VratZasuvkuNovu(Uow, tZasuvka.eZasuvkaPohyb.DUVyberTrzbaBezhotovost, BezhotovostCel)
                Zasuvka.Poznamka = $"Výber bezhotovosti po DU č. {pFiscalInfo.CisloDU}"
                Zasuvka.Stav = tZasuvka.eStav.uzatvorene
                Zasuvka.DatumUzatvorenia = Now
                ZoznamZasuvka.Add(Zasuvka)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Creates and saves the tDennaUzavierka from the collected state. Header values come from the
    ''' fiscal snapshot and data sums from ZoznamBlocky; all receipts and drawer records are
    ''' attached, along with the generated document. Commit errors are captured by a temporary
    ''' handler, the saved document is checked, and the oid is stored. With an OK result and the
    ''' auto-send setting on, the closing is sent through the parent grid's panel.
    ''' </summary>
    Private Function UzatvorenieData() As eVysledokFaza

        Dim Uzavierka As tDennaUzavierka
        Dim NovaUzavierka As Boolean
        Dim Vysledok As eVysledokFaza

        SpolFun.DebugPrint("Začiatok DU")

        ChybyReset()

        ' Repair mode with no receipts finishes without creating a closing.
        If Rezim = tDennaUzavierka.eRezim.OpravaBlokov AndAlso ZoznamBlocky.Count = 0 Then
            Return eVysledokFaza.OK
        End If

        ' Kept True while the closing is built and saved, and reset after the save.
        ADE.IgnorujNastavniaZapornehoStavu = True

        Uzavierka = New tDennaUzavierka(Uow)
        Uzavierka.Oid = Guid.NewGuid
        Uzavierka.Rezim = Rezim

        ' The closing time is the current time, while the business day comes from the snapshot.
        Uzavierka.Datum = Now
        Uzavierka.DatumObchodnyDen = FiscalInfoPredUzavierkou.ObchodnyDen

        Uzavierka.DKP = Fiscal.DKP
        Uzavierka.Vklady = FiscalInfoPredUzavierkou.Vklady
        Uzavierka.Vybery = FiscalInfoPredUzavierkou.Vybery

        Uzavierka.PocetBlockov = FiscalInfoPredUzavierkou.Pocet
        Uzavierka.Celkom = FiscalInfoPredUzavierkou.Obrat
        Uzavierka.CisloUzavierky = FiscalInfoPredUzavierkou.CisloDU

        ' The Data* fields sum all collected receipts, unlike the document, which uses only the
        ' filtered ones.
        Uzavierka.DataZakladZakladna = ZoznamBlocky.Sum(Function(x) x.ZakladZakladna)
        Uzavierka.DataZakladZnizena = ZoznamBlocky.Sum(Function(x) x.ZakladZnizena)
        Uzavierka.DataZakladNulova = ZoznamBlocky.Sum(Function(x) x.ZakladNulova)

        Uzavierka.DataZaklad = ZoznamBlocky.Sum(Function(x) x.Zaklad)
        Uzavierka.DataDphZakladna = ZoznamBlocky.Sum(Function(x) x.DphZakladna)
        Uzavierka.DataDphZnizena = ZoznamBlocky.Sum(Function(x) x.DphZnizena)
        Uzavierka.DataDph = ZoznamBlocky.Sum(Function(x) x.Dph)
        Uzavierka.DataCelkomZakladna = ZoznamBlocky.Sum(Function(x) x.CelkomZakladna)
        Uzavierka.DataCelkomZnizena = ZoznamBlocky.Sum(Function(x) x.CelkomZnizena)
        Uzavierka.DataCelkom = ZoznamBlocky.Sum(Function(x) x.Celkom)
        Uzavierka.DataPocetBlockov = ZoznamBlocky.Count

        SpolFun.DebugPrint("Sumáre")

        'Priradenie bločkov
        For Each Blocek As tParagon In ZoznamBlocky
            Uzavierka.Paragony.Add(Blocek)
        Next

        SpolFun.DebugPrint("Priradenie bločkov")

        'Priradenie zásuviek
        For Each Zas As tZasuvka In ZoznamZasuvka
            Uzavierka.ZasuvkaZapisy.Add(Zas)
        Next

        SpolFun.DebugPrint("Priradenie zásuvky")

        'Generovanie Oasis 204-ky
        Uzavierka.DokladUzavierky = UzatvorenieDataGenerovanieOasis(Uzavierka)

        UzatvorenieDataChyba = String.Empty
        ' The handler is attached only around SaveAndCommit, so the captured message belongs to
        ' this save.
        AddHandler CType(Uzavierka, XPObjectObneDor).ChybaCommitu, AddressOf UzatvorenieDataChybaCommit
        NovaUzavierka = CType(Uzavierka, XPObjectObneDor).SaveAndCommit()
        RemoveHandler CType(Uzavierka, XPObjectObneDor).ChybaCommitu, AddressOf UzatvorenieDataChybaCommit

        'kontrola dokladu
        UzatvorenieDataKontrola(Uzavierka)

        If NovaUzavierka Then
            _UzavierkaOid = Uzavierka.Oid
        Else
            ChybyPridaj(ErrorType.Critical, "Uloženie dát zlyhalo!")
            _UzavierkaOid = Guid.Empty
        End If

        SpolFun.DebugPrint("Save & Commit")

        ADE.IgnorujNastavniaZapornehoStavu = False

        Vysledok = VratVysledokListOkno()

        If Vysledok = eVysledokFaza.OK AndAlso ADE.Nastavenia.PocitacShop.PoVytvoreniUzavierkyJuAutomatickyOdoslatNaCentralu Then
            If UzavierkaOid = System.Guid.Empty Then
                ChybyPridaj(ErrorType.Warning, "Neodoslané na centrálu - chýba oid!")
                Vysledok = eVysledokFaza.Varovanie
            Else
                ' The casts require ParentForm to be a GridShopDennaUzavierka whose GridPanel is a
                ' uPanelGridShopDennaUzavierka.
                CType(CType(ParentForm, GridShopDennaUzavierka).GridPanel, uPanelGridShopDennaUzavierka).AktualizaciaCentrala(UzavierkaOid)
            End If
        End If

        Return Vysledok

    End Function

    Private Sub UzatvorenieDataChybaCommit(sender As XPObjectObneDor, exceptions As Exception, Sprava As String)
        UzatvorenieDataChyba = $"Chyba: {exceptions.Message}{vbNewLine}{vbNewLine}Správa: {Sprava}"
    End Sub


    ''' <summary>
    ''' Runs only in Normalny mode, in a separate unit of work. Closed receipts matching pCriteria
    ''' whose payments differ from their total by less than 1 in absolute value, and that have no
    ''' Prevod payment, get a cent-balancing payment. Changes are committed once at the end,
    ''' independently of the closing's own unit of work. Larger differences are left for
    ''' KontrolaData to report.
    ''' </summary>
    Private Sub CentoveVyrovnanieKontrola(ByVal pCriteria As CriteriaOperator)

        'Kontrola, či v DB nie sú prebytočné položky centového vyrovnania (platby na pokladnici s CV)

        If Rezim <> tDennaUzavierka.eRezim.Normalny Then Exit Sub

        Dim ZoznamParagon As XPCollectionSun(Of tParagon)
        Dim UowKontrola As New UnitOfWorkEcoSun(ADE)
        Dim Rozdiel As Decimal
        Dim SumaPlatidla As Decimal
        Dim filterUzavrete As CriteriaOperator = CriteriaOperator.Parse($"{NameOf(tParagon.Stav)} = ?", tParagon.eStav.uzatvorene)

        ZoznamParagon = New XPCollectionSun(Of tParagon)(UowKontrola, pCriteria And filterUzavrete)

        Dim uloz As Boolean = False

        For Each Blocek In ZoznamParagon.OrderBy(Function(x) x.DatumUzatvorenia)

            SumaPlatidla = Blocek.Platby.OfType(Of tPlatba).Sum(Function(x) x.CiastkaMath)

            Rozdiel = Blocek.Celkom - SumaPlatidla

            If Math.Abs(Rozdiel) > 0 Then

                If Not Blocek.Platby.OfType(Of tPlatba).Where(Function(pl) pl.Platidlo.DruhPlatidla = eDruhPlatidla.Prevod).Any AndAlso Math.Abs(Rozdiel) < 1 Then
                    CentoveVyrovnanieOprava(Blocek, Rozdiel)
                    uloz = True
                End If

            End If

        Next

        If uloz Then UowKontrola.CommitChanges()

    End Sub

    ''' <summary>
    ''' Adds a payment in the receipt's own unit of work, using the device's cent-balancing payment
    ''' method, with an amount equal to the negated difference, and records that amount in
    ''' ServisnaSprava. Example: a difference of 0.03 gives Ciastka -0.03.
    ''' </summary>
    Private Sub CentoveVyrovnanieOprava(ByVal pParagon As tParagon, ByVal pCiastka As Decimal)
        Dim Platba As New tPlatba(pParagon.Uow)
        Platba.Poradie = 9999
        Platba.Datum = Now
        Platba.Ciastka = -1 * pCiastka
        Platba.Ciastka5c = Platba.Ciastka
        Platba.Platidlo = Fiscal.VratPlatidloCentoveVyrovnanie(pParagon.Uow)
        Platba.DruhPlatby = tPlatba.eDruhPlatby.Normalna

        pParagon.Platby.Add(Platba)
        pParagon.ServisnaSprava = $"CV = {Platba.Ciastka:n2}"
    End Sub

    ''' <summary>
    ''' Normalny mode opens the closing dialog with both phase fields at KontrolaFiscal, so a first
    ''' repeat or continue starts from the beginning. OpravaBlokov mode needs the original closing
    ''' and skips both fiscal phases: it runs KontrolaData, copies the original's fiscal snapshot
    ''' and, on OK or Varovanie, runs UzatvorenieData directly, without Priebeh events.
    ''' </summary>
    Public Sub UzavierkaStart(Optional pOriginalUzavierka As ShopUzavierkaDenna = Nothing)

        Dim Vysledok As eVysledokFaza = eVysledokFaza.Nedefinovany

        InicializaciaData()

        Select Case Rezim

            Case tDennaUzavierka.eRezim.Normalny

                AktualnaFaza = eSpustenieFaza.KontrolaFiscal
                NasledujucaFaza = eSpustenieFaza.KontrolaFiscal
                Okno = New ShopUzavierkaDennaForm(AWE, Me, ParentForm)
                Okno.ShowDialog()

            Case tDennaUzavierka.eRezim.OpravaBlokov

                OriginalUzavierka = pOriginalUzavierka
                If OriginalUzavierka Is Nothing Then Throw New Exception("Denná uzávierka: v režime neuzatvorených bločkov je vyžadovaná originál uzávierka!")

                Vysledok = KontrolaData()

                NaplnFiscalInfo(OriginalUzavierka.FiscalInfoPredUzavierkou)

                If Vysledok = eVysledokFaza.OK Or Vysledok = eVysledokFaza.Varovanie Then
                    Vysledok = UzatvorenieData()
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Reruns the phase that last stopped, and the phases after it if it now succeeds.
    ''' </summary>
    Public Function UzavierkaZopakovat() As eVysledokFaza
        UzavierkaZopakovat = UzavierkaSpustitCore(AktualnaFaza)
    End Function

    ''' <summary>
    ''' Skips the phase that stopped with a warning or error and runs from the next one.
    ''' </summary>
    Public Function UzavierkaPokracovat() As eVysledokFaza
        UzavierkaPokracovat = UzavierkaSpustitCore(NasledujucaFaza)
    End Function

    Public Sub UzavierkaZobrazitDetail()
        Info.ListShowDialog()
    End Sub

    Public Sub UzavierkaZobrazitDetailUlozenieData()
        Info.ZobrazitText("Uloženie dát zlyhalo!", UzatvorenieDataChyba, True)

    End Sub

    ''' <summary>
    ''' Shows the range dialog; the check runs only when the dialog closes with OK.
    ''' </summary>
    Public Sub KontrolaStart(ByVal DefaultCislo As Integer)

        InicializaciaData()

        Dim Okno As New ShopUzavierkaDennaKontrola(AWE, ParentForm, DefaultCislo,
                                                   "Kontrola OASIS dokladov")
        If Okno.ShowDialog() <> DialogResult.OK Then Exit Sub
        KontrolaSpustitCore(Okno.Od, Okno.Do)

    End Sub

    ''' <summary>
    ''' InicializaciaData runs before the confirmation, so even a declined prompt leaves fresh
    ''' state. The negative-stock flag is saved and restored in Finally, so a repair cannot leave it
    ''' changed even when OpravaSpustitCore throws.
    ''' </summary>
    Public Sub OpravaStart(ByVal UzavierkaOid As System.Guid)

        Dim ZbuchnutiNegativny As Boolean

        InicializaciaData()

        If Info.Yn("Spustiť opravu dokladu pre OASIS?") = False Then Exit Sub

        ZbuchnutiNegativny = ADE.IgnorujNastavniaZapornehoStavu

        Try
            OpravaSpustitCore(UzavierkaOid)
        Finally
            ADE.IgnorujNastavniaZapornehoStavu = ZbuchnutiNegativny
        End Try

    End Sub

End Class
End Namespace
