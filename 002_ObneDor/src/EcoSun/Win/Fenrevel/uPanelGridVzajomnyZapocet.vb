' Grid panel for tVzajomnyZapocet documents. Before a new one is created, it scans open tSaldo
' records and offers only organization and currency pairs that have open amounts on both the Typ 1
' and Typ -1 sides. The chosen pair then goes to the edit form through clsParametreOkna. Toolbar
' buttons create ZAP Úhrada items (tSaldoPol) on each linked saldo from the offset's
' FakturyVystavene and FakturyDosle amounts, and remove them again while no matching item has
' ZauctUhr set. The Generovane flag on the offset is the state that gates generation,
' cancellation, editing and deletion. With the AppJU licence on and the global setting not set,
' generation also writes tPenaznyDennik entries, and with AppJU on, cancellation deletes the
' linked ones.
Imports System.Collections.Generic
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win.Fenrevel
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.tZapocet
Imports DevExpress.XtraBars

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridVzajomnyZapocet
    Inherits uPanelGrid

#Region "Class"
    ''' <summary>
    ''' Carries the organization and currency picked in the selection dialog to the edit form;
    ''' PredEditFormCreate builds an instance and passes it as EDP.PomocnyObjekt.
    ''' </summary>
    Public Class clsParametreOkna
        Public Organizacia As tOrganizacia
        Public Mena As tMena
    End Class
#End Region

#Region "vyber organizacie, aktualny rok"
    ''' <summary>
    ''' Candidate pairs with their Typ 1 sum (SumaLava) and Typ -1 sum (SumaPrava), rebuilt by
    ''' InicializaciaData on each new or import edit and handed to the selection dialog.
    ''' </summary>
    Private PonukaOrganizacii As XPCollectionSun(Of tVyberOrganizacie)
    ''' <summary>
    ''' Last pair picked in the selection dialog; a Nothing ZvolenaMena means a home-currency pair,
    ''' because the first pass of InicializaciaData only yields pairs whose Mena is Nothing.
    ''' </summary>
    Private ZvolenaOrganizacia As tOrganizacia
    Private ZvolenaMena As tMena

    Private VyberAktualnyRok As VyberAktualnyRokHelper
    Public Class VyberAktualnyRokHelper
        Inherits ToolbarComboHelper
        Public Sub New(lPanel As uPanelGrid, lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
        End Sub

        Protected Friend Class AktualnyRokItem
            Inherits ToolbarComboItem

            Public Nazov As String

            Public Sub New()
                Nazov = String.Empty
            End Sub

            Public Overrides Function ToString() As String
                Return Nazov
            End Function
        End Class

        ''' <summary>
        ''' Turns the selected item key into the filter. Key 1 gives IsThisYear(Datum). Any other
        ''' key gives Nothing, which means no year filter; this includes a non-numeric key, which
        ''' leaves lKluc at 0.
        ''' </summary>
        Public Overrides Sub NastavCriteria(lToolbarComboItem As ToolbarComboItem)
            MyBase.NastavCriteria(lToolbarComboItem)

            Dim lKluc As Integer
            If IsNumeric(lToolbarComboItem.Kluc) Then
                lKluc = Convert.ToInt32(lToolbarComboItem.Kluc)
            End If

            Select Case lKluc
                Case 1
                    CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("IsThisYear({0})", "Datum"))
                Case Else
                    CriteriaVyber = Nothing
            End Select
        End Sub

        ''' <summary>
        ''' Adds two entries, keyed 0 and 1, matching the cases in NastavCriteria; a new key added
        ''' here would fall to Case Else there and filter nothing.
        ''' </summary>
        Public Overrides Sub NaplnZoznam()
            MyBase.NaplnZoznam()

            Dim item As New AktualnyRokItem
            item.Nazov = "Všetky roky"
            item.Kluc = 0
            Zoznam.Add(item.Kluc, item)

            item = New AktualnyRokItem
            item.Nazov = "Aktuálny rok"
            item.Kluc = 1
            Zoznam.Add(item.Kluc, item)
        End Sub
    End Class
#End Region

#Region "constructor, zakladne funkcie"
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Focused grid object cast to tVzajomnyZapocet, or Nothing when nothing is focused; the mail
    ''' template button reads it.
    ''' </summary>
    Public ReadOnly Property EditDoklad As tVzajomnyZapocet
        Get
            If Me.FocusedObject Is Nothing Then
                Return Nothing
            Else
                Return CType(Me.FocusedObject, tVzajomnyZapocet)
            End If
        End Get
    End Property

    ''' <summary>
    ''' AppJU licence flag from the unit of work's application data; it decides whether cancellation
    ''' also deletes linked tPenaznyDennik items and which messages are shown.
    ''' </summary>
    Public ReadOnly Property IsJU As Boolean
        Get
            Return CType(Me.Uow.AplikaciaData, AplikaciaDataEcosun).Licencie.AppJU
        End Get
    End Property

    ''' <summary>
    ''' Instance form of the setting that the shared GenerovatUhrady reads through the offset
    ''' itself; when True, no tPenaznyDennik entries are written for generated items.
    ''' </summary>
    Public ReadOnly Property NezapisovatGenUhradyDoDennika As Boolean
        Get
            Return CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.NezapisovatGenUhradyZoZapoctovDoPenDennika
        End Get
    End Property

    ''' <summary>
    ''' Gets the focused offset through the data helper when the panel uses a Linq data source,
    ''' otherwise from the focused view's focused row handle; that second path casts FocusedView to
    ''' GridView.
    ''' </summary>
    Private Function VratVzajomnyZapocet() As tVzajomnyZapocet
        Dim lZapocet As tVzajomnyZapocet = Nothing

        If IsLinqDatasource Then
            lZapocet = CType(Data.GetFocusedDataObject(Me.GridView), tVzajomnyZapocet)
        Else
            lZapocet = CType(Me.GridControl.FocusedView.GetRow(CType(Me.GridControl.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle), tVzajomnyZapocet)
        End If
        Return lZapocet
    End Function
#End Region

#Region "PoInit"
    Public Overrides Sub PoInit()
        ' Created before MyBase.PoInit, so the helper already exists when the base initialization
        ' runs.
        VyberAktualnyRok = New VyberAktualnyRokHelper(Me, Me.BarEditItemAktualnyRok)

        MyBase.PoInit()
    End Sub
#End Region

#Region "InitializaciaData"
    ''' <summary>
    ''' Rebuilds PonukaOrganizacii from the saldo table in two passes: home currency first, then
    ''' foreign currency, each with its own amount fields. The wait indicator covers the whole scan.
    ''' </summary>
    Private Sub InicializaciaData()
        WaitForStartApp(True, "Prebieha načítanie organizácií...")

        PonukaOrganizacii = New XPCollectionSun(Of tVyberOrganizacie)(Uow, False)

        'pohladavky
        Dim zapocetOrgMena_Pohladavky = From saldo As tSaldo In New XPQuery(Of tSaldo)(Uow)
                      Where saldo.Predpis - saldo.Uhrada - saldo.PoslaneZapocet <> 0 And
                           (saldo.Typ = 1 Or saldo.Typ = -1) And
                            saldo.Mena Is Nothing
                      Select New ZapocetOrgMena With {.Organizacia = saldo.Organizacia, .Mena = saldo.Mena}
                      Distinct
        ' Home-currency norritec (Mena Nothing) use Predpis/Uhrada/PoslaneZapocet. Foreign-currency
        ' norritec use the Cm* fields and are grouped per currency.
        Dim zapocetOrgMena_PohladavkyCM = From saldo As tSaldo In New XPQuery(Of tSaldo)(Uow)
                      Where saldo.CmPredpis - saldo.CmUhrada - saldo.CmPoslaneZapocet <> 0 And
                           (saldo.Typ = 1 Or saldo.Typ = -1) And
                            saldo.Mena IsNot Nothing
                      Select New ZapocetOrgMena With {.Organizacia = saldo.Organizacia, .Mena = saldo.Mena}
                      Distinct

        ' For each distinct organization with open home-currency saldo, Typ 1 records form one
        ' side and Typ -1 records the other. A record counts as open when Predpis - Uhrada -
        ' PoslaneZapocet is not zero; for example, 1000 - 400 - 100 leaves 500 open. Pairs without
        ' an organization are skipped.
        For Each zapojOrgMena In zapocetOrgMena_Pohladavky
            If zapojOrgMena.Organizacia Is Nothing Then Continue For
            Dim FaktranseVystavene = From saldo As tSaldo In New XPQuery(Of tSaldo)(Uow)
                                     Where saldo.Organizacia.Oid = zapojOrgMena.Organizacia.Oid And
                                         saldo.Predpis - saldo.Uhrada - saldo.PoslaneZapocet <> 0 And
                                            saldo.Typ = 1 And
                                            saldo.Mena Is Nothing
                                     Select saldo
            Dim DoslaFaktura = From saldo As tSaldo In New XPQuery(Of tSaldo)(Uow)
                               Where saldo.Organizacia.Oid = zapojOrgMena.Organizacia.Oid And
                                   saldo.Predpis - saldo.Uhrada - saldo.PoslaneZapocet <> 0 And
                                      saldo.Typ = -1 And
                                      saldo.Mena Is Nothing
                               Select saldo

            ' Both queries pass through OdflitrujNorritecSNevyhovujucimTypomDokladuPreZapocet
            ' before summing, so the sums and counts below reflect only the records it returns.
            FaktranseVystavene = FormZapocetSpolocne.OdflitrujNorritecSNevyhovujucimTypomDokladuPreZapocet(Uow, FaktranseVystavene)
            DoslaFaktura = FormZapocetSpolocne.OdflitrujNorritecSNevyhovujucimTypomDokladuPreZapocet(Uow, DoslaFaktura)

            Dim lSumaPolozkaLava = FaktranseVystavene.Sum(Function(m) (m.Predpis - m.Uhrada - m.PoslaneZapocet))
            Dim lSumaPolozkaPrava = DoslaFaktura.Sum(Function(m) (m.Predpis - m.Uhrada - m.PoslaneZapocet))

            ' And binds tighter than Or, so a pair is offered when both sums are nonzero, or when
            ' both sides have at least one record. For example, Typ -1 items of +200 and -200 sum
            ' to 0, yet together with any Typ 1 record the pair still passes through the count
            ' test.
            If lSumaPolozkaLava <> 0 And lSumaPolozkaPrava <> 0 Or FaktranseVystavene.Count > 0 And DoslaFaktura.Count > 0 Then
                ' Each offered row is a new tVyberOrganizacie in the panel's unit of work,
                ' carrying the pair and both side sums for the dialog.
                Dim Organizacia As New tVyberOrganizacie(Uow)
                Organizacia.Organizacia = zapojOrgMena.Organizacia
                Organizacia.Mena = zapojOrgMena.Mena
                Organizacia.SumaLava = lSumaPolozkaLava
                Organizacia.SumaPrava = lSumaPolozkaPrava
                PonukaOrganizacii.Add(Organizacia)
            End If
        Next

        ' Same test as the home-currency loop, but matched per organization and Mena.Oid and
        ' computed on the Cm fields, so each foreign currency of an organization becomes its own
        ' row.
        For Each zapojOrgMena In zapocetOrgMena_PohladavkyCM
            If zapojOrgMena.Organizacia Is Nothing Then Continue For
            If zapojOrgMena.Mena Is Nothing Then Continue For
            Dim FaktranseVystavene = From saldo As tSaldo In New XPQuery(Of tSaldo)(Uow)
                           Where saldo.Organizacia.Oid = zapojOrgMena.Organizacia.Oid And
                               saldo.CmPredpis - saldo.CmUhrada - saldo.CmPoslaneZapocet <> 0 And
                                  saldo.Typ = 1 And
                               saldo.Mena.Oid = zapojOrgMena.Mena.Oid
                           Select saldo
            Dim DoslaFaktura = From saldo As tSaldo In New XPQuery(Of tSaldo)(Uow)
                          Where saldo.Organizacia.Oid = zapojOrgMena.Organizacia.Oid And
                              saldo.CmPredpis - saldo.CmUhrada - saldo.CmPoslaneZapocet <> 0 And
                                 saldo.Typ = -1 And
                              saldo.Mena.Oid = zapojOrgMena.Mena.Oid
                           Select saldo

            FaktranseVystavene = FormZapocetSpolocne.OdflitrujNorritecSNevyhovujucimTypomDokladuPreZapocet(Uow, FaktranseVystavene)
            DoslaFaktura = FormZapocetSpolocne.OdflitrujNorritecSNevyhovujucimTypomDokladuPreZapocet(Uow, DoslaFaktura)

            Dim lSumaPolozkaLavaCM = FaktranseVystavene.Sum(Function(m) (m.CmPredpis - m.CmUhrada - m.CmPoslaneZapocet))
            Dim lSumaPolozkaPravaCM = DoslaFaktura.Sum(Function(m) (m.CmPredpis - m.CmUhrada - m.CmPoslaneZapocet))

            If lSumaPolozkaLavaCM <> 0 And lSumaPolozkaPravaCM <> 0 Or FaktranseVystavene.Count > 0 And DoslaFaktura.Count > 0 Then
                Dim Organizacia As New tVyberOrganizacie(Uow)
                Organizacia.Organizacia = zapojOrgMena.Organizacia
                Organizacia.Mena = zapojOrgMena.Mena
                Organizacia.SumaLava = lSumaPolozkaLavaCM
                Organizacia.SumaPrava = lSumaPolozkaPravaCM
                PonukaOrganizacii.Add(Organizacia)
            End If
        Next

        WaitForStartApp(False)
    End Sub
#End Region

    ''' <summary>
    ''' Instance entry used by the toolbar button; it passes this panel so the shared method can
    ''' refresh the grid afterwards.
    ''' </summary>
    Private Sub GenerovatUhrady(Zapocet As tVzajomnyZapocet)
        GenerovatUhrady(Zapocet, oAplikaciaWin, Uow, Me)
    End Sub

    ''' <summary>
    ''' Shared so that EditVzajomnyZapocet can call it as well as the panel. Only a panel argument
    ''' leads to a grid refresh; the control serves to find the owner form for the dialog.
    ''' </summary>
    Public Shared Sub GenerovatUhrady(Zapocet As tVzajomnyZapocet, appWin As AplikaciaWin, Uow As UnitOfWorkSun, upanelAleboEditForm As Object)
        Dim uPanel As uPanelGridVzajomnyZapocet = Nothing
        Dim control As Control = Nothing
        If TypeOf (upanelAleboEditForm) Is uPanelGridVzajomnyZapocet Then
            uPanel = CType(upanelAleboEditForm, uPanelGridVzajomnyZapocet)
            control = uPanel
        ElseIf TypeOf (upanelAleboEditForm) Is EditVzajomnyZapocet Then
            control = CType(upanelAleboEditForm, EditVzajomnyZapocet)
        End If

        ' An offset that already has generated items is refused, so items are never created twice
        ' for the same offset.
        If Zapocet.Generovane Then
            Info.Vystraha("Vzájomný zápočet už má vygenerované úhrady!")
            Return
        End If

        ' Collects the created Úhrada items so the tPenaznyDennik pass after the commit can
        ' process them.
        Dim PouzitePolozky As New Generic.List(Of tSaldoPol)

        Dim wUhrady As New ZapocetGenerovanieUhrad(appWin, CType(Uow, UnitOfWorkEcoSun), Zapocet, control.FindForm, tZapocet.eZapocetTyp.Vzajomny)
        ' Nothing changes unless the dialog returns OK; date, account, document type, number, rate
        ' and agenda all come from it.
        If wUhrady.ShowDialog = DialogResult.OK Then
            ' Each FakturyVystavene item with a saldo gets an Úhrada item for its Zapocet amount,
            ' and AktualizujPoslaneZapocet is then called with that same amount and
            ' eOperacia.Mínus; cancellation later adds the removed total back with eOperacia.Plus.
            For Each polozka In Zapocet.FakturyVystavene
                If polozka.Saldo Is Nothing Then Continue For
                Dim uhrada = VratGenerovatUhradyPolozka(Zapocet, wUhrady.Datum, wUhrady.Ucet, wUhrady.Druh, wUhrady.Cislo, wUhrady.Kurz, polozka.Zapocet, polozka.Saldo, Uow)
                polozka.Saldo.Polozky.Add(uhrada)
                If Not PouzitePolozky.Contains(uhrada) Then PouzitePolozky.Add(uhrada)

                polozka.Saldo.AktualizujPoslaneZapocet(polozka.Zapocet, eOperacia.Mínus)
            Next
            ' FakturyDosle items are handled exactly like FakturyVystavene; items without a saldo
            ' are skipped on both sides.
            For Each polozka In Zapocet.FakturyDosle
                If polozka.Saldo Is Nothing Then Continue For
                Dim uhrada = VratGenerovatUhradyPolozka(Zapocet, wUhrady.Datum, wUhrady.Ucet, wUhrady.Druh, wUhrady.Cislo, wUhrady.Kurz, polozka.Zapocet, polozka.Saldo, Uow)
                polozka.Saldo.Polozky.Add(uhrada)
                If Not PouzitePolozky.Contains(uhrada) Then PouzitePolozky.Add(uhrada)

                polozka.Saldo.AktualizujPoslaneZapocet(polozka.Zapocet, eOperacia.Mínus)
            Next

            ' Set before SaveAndCommit so the commit includes the flag.
            Zapocet.Generovane = True

            Zapocet.SaveAndCommit()

            ' The shared method reads the licence and setting through the offset's own application
            ' data, since it may have no panel instance to ask.
            Dim lJu = CType(Zapocet, XpoEcoSun).AplikaciaDataEcoSun.Licencie.AppJU
            Dim NezapisovatGenUhradyDoDennika = CType(Zapocet, XpoEcoSun).AplikaciaDataEcoSun.Nastavenia.GlobalOasis.NezapisovatGenUhradyZoZapoctovDoPenDennika

            ' Entries are written only with AppJU on and the setting not set. One
            ' tPenaznyDennikDoklad, created for the first item, is passed to every
            ' GenerujZapisDoDennika call of this run, so all entries share it.
            If lJu AndAlso Not NezapisovatGenUhradyDoDennika Then
                Dim pd As tPenaznyDennikDoklad = Nothing

                For Each uhrada As tSaldoPol In PouzitePolozky
                    If pd Is Nothing Then pd = New tPenaznyDennikDoklad(uhrada.Uow)
                    GenerujZapisDoDennika(uhrada, wUhrady.Agenda, pd)
                Next
                PouzitePolozky = Nothing
            End If

            If uPanel IsNot Nothing Then uPanel.RefreshGrid()

            ' Uses the same condition as the pass above, so the message says whether
            ' tPenaznyDennik records were created.
            If lJu AndAlso Not NezapisovatGenUhradyDoDennika Then
                Info.Oznam("Úhrady a súvisiace záznamy v peňažnom denníku boli vygenerované.")
            Else
                Info.Oznam("Úhrady boli vygenerované.")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Removes the items from both sides, then clears Generovane and commits. Callers check
    ''' MozemZrusitUhrady first, as the button handler does, because ZrusitUhradyCore only skips
    ''' items with ZauctUhr set and does not report them.
    ''' </summary>
    Private Sub ZrusitUhrady(Zapocet As tVzajomnyZapocet)
        ZrusitUhradyCore(Zapocet, Zapocet.FakturyVystavene)
        ZrusitUhradyCore(Zapocet, Zapocet.FakturyDosle)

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
    ''' An item belongs to this offset when it is an Úhrada with FormaUhrady ZAP and OidZdroj equal
    ''' to the offset Oid; items with ZauctUhr set are left in place. Per invoice item, the removed
    ''' amount is summed and returned to the saldo with eOperacia.Plus.
    ''' </summary>
    Private Sub ZrusitUhradyCore(pZapocet As tVzajomnyZapocet, pFaktury As XPCollectionSun(Of tVzajomnyZapocetPolozky))
        Dim vymazUhrady As New List(Of tSaldoPol)
        Dim sumaPoslaneZapocet As Decimal

        For Each polozka In pFaktury
            sumaPoslaneZapocet = 0
            If polozka.Saldo Is Nothing Then Continue For
            For Each uhrada As tSaldoPol In polozka.Saldo.Polozky
                If uhrada.Typ <> eSaldoPolTyp.Úhrada Then Continue For
                If Not uhrada.OidZdroj.Equals(pZapocet.Oid) Then Continue For
                If uhrada.FormaUhrady <> eFormaUhrady.ZAP Then Continue For
                If uhrada.ZauctUhr Then Continue For

                ' Foreign-currency salda received the amount in CmUhrada at generation, so that
                ' field is what is summed for them; for example, items of 150 and 50 return 200.
                sumaPoslaneZapocet += If(polozka.Saldo.Mena Is Nothing, uhrada.Uhrada, uhrada.CmUhrada)

                vymazUhrady.Add(uhrada)
            Next

            ' Deletion runs in a second loop, after the scan of Polozky is finished; MazemZoZap is
            ' set to True only around each Delete call.
            For Each uhrada In vymazUhrady
                uhrada.MazemZoZap = True
                uhrada.Delete()

                ' With AppJU on, the linked tPenaznyDennik item, when one exists, is deleted along
                ' with the Úhrada item.
                If IsJU Then
                    'vymazat aj pripadny zaznam v penaznom denniku
                    If uhrada.PenaznyDennikPol IsNot Nothing Then
                        uhrada.PenaznyDennikPol.Delete()
                    End If
                End If
                uhrada.MazemZoZap = False
            Next
            polozka.Saldo.AktualizujPoslaneZapocet(sumaPoslaneZapocet, eOperacia.Plus)

        Next
    End Sub

    ''' <summary>
    ''' Same match as ZrusitUhradyCore, but returns False at the first item with ZauctUhr set, so
    ''' one such item blocks cancellation of the whole offset; no saldo or no matching item gives
    ''' True.
    ''' </summary>
    Private Function MozemZrusitUhrady(pZapocet As tVzajomnyZapocet, pFaktury As XPCollectionSun(Of tVzajomnyZapocetPolozky)) As Boolean
        For Each polozka In pFaktury
            If polozka.Saldo Is Nothing Then Continue For
            For Each uhrada As tSaldoPol In polozka.Saldo.Polozky
                If uhrada.Typ <> eSaldoPolTyp.Úhrada Then Continue For
                If Not uhrada.OidZdroj.Equals(pZapocet.Oid) Then Continue For
                If uhrada.FormaUhrady <> eFormaUhrady.ZAP Then Continue For
                If uhrada.ZauctUhr Then Return False
            Next
        Next

        Return True
    End Function

    ''' <summary>
    ''' Builds one ZAP Úhrada item for a saldo, tagged with the offset Oid, its type name in Tabulka
    ''' and the application year; OidZdroj, Typ and FormaUhrady are what the cancel path matches on
    ''' later.
    ''' </summary>
    Private Shared Function VratGenerovatUhradyPolozka(pZapocet As tVzajomnyZapocet, pDatum As Date, pUcet As tUcetAnalytika, pDruh As tDruhUctDokladu, pCisloDokladu As Long, pKurz As Decimal, pSuma As Decimal, pSaldo As tSaldo, pUow As UnitOfWorkSun) As tSaldoPol
        Dim fPolozka As New tSaldoPol(pUow)
        fPolozka.Saldo = pSaldo
        fPolozka.OidZdroj = pZapocet.Oid
        fPolozka.Tabulka = pZapocet.GetType.ToString
        fPolozka.RokZdroja = pZapocet.AplikaciaDataEcoSun.ROT.AppRok.Rok
        fPolozka.Typ = eSaldoPolTyp.Úhrada
        fPolozka.FormaUhrady = eFormaUhrady.ZAP
        fPolozka.Datum = pDatum
        ' Account and document type from the dialog are kept only without AppJU; with AppJU,
        ' GenerujZapisDoDennika may later fill DruhDokladu and CisloDokladu from the
        ' tPenaznyDennik item.
        If Not pZapocet.AplikaciaDataEcoSun.Licencie.AppJU Then
            fPolozka.Ucet = pUcet
            fPolozka.DruhDokladu = pDruh
        End If

        fPolozka.CisloDokladu = pCisloDokladu

        ' Home-currency offsets put the amount straight into Uhrada. Foreign-currency ones put it
        ' into CmUhrada, then derive Uhrada with the dialog rate and mathematical rounding, and
        ' finally call AktualizujKR(True).
        If pZapocet.Mena Is Nothing Then
            fPolozka.Uhrada = pSuma
        Else
            fPolozka.Mena = pZapocet.Mena
            fPolozka.Kurz = pKurz

            fPolozka.CmUhrada = pSuma
            fPolozka.Uhrada = PrepoctyOasis.DajCenuZoZahranicnej(fPolozka.CmUhrada, fPolozka.Kurz, eZaokruhlenie.Matematicky)
            fPolozka.AktualizujKR(True)
        End If

        Return fPolozka
    End Function

    ''' <summary>
    ''' Creates one tPenaznyDennik item in the given doklad for an Úhrada item. It links the new
    ''' item to the saldo and to the Úhrada item, and copies its document type and number back onto
    ''' the Úhrada item. It then commits the Úhrada item's unit of work, and since it runs once per
    ''' item, each call commits.
    ''' </summary>
    Public Shared Sub GenerujZapisDoDennika(uhrada As tSaldoPol, pAgenda As tAgendaPenaznyDennik, pd As tPenaznyDennikDoklad)
        If pd Is Nothing Then pd = New tPenaznyDennikDoklad(uhrada.Uow)
        pd.AgendaDennik = pAgenda

        Dim polozka As New tPenaznyDennik(uhrada.Uow)
        polozka.DennikDoklad = pd

        polozka.ZapisUhraduDoDennika(uhrada, uhrada.Saldo)

        polozka.Saldo = uhrada.Saldo
        polozka.Uhrada = uhrada

        ' The Oid is assigned here so it can be stored on the Úhrada item as OidPenaznyDennikPol
        ' before the commit.
        polozka.Oid = Guid.NewGuid()
        uhrada.OidPenaznyDennikPol = polozka.Oid

        uhrada.DruhDokladu = polozka.DruhDokladu
        uhrada.CisloDokladu = polozka.CisloDokladu

        uhrada.Uow.CommitChanges()
    End Sub

#Region "PredEditForm, PredEditFormCreate"
    ''' <summary>
    ''' New and import edits first build the candidate list and open the selection dialog. The edit
    ''' is cancelled through nespusti when there are no candidates or nothing is chosen. Corrections
    ''' are blocked once items have been generated.
    ''' </summary>
    Private Sub uPanelGridVzajomnyZapocet_PredEditForm(ByVal EditMod As Fw.Win.EditMod, ByRef nespusti As Boolean) Handles Me.PredEditForm
        Select Case EditMod
            Case EditMod.ImportFENREVEL, EditMod.Novy
                InicializaciaData()

                If PonukaOrganizacii.Count = 0 Then
                    Info.Vystraha("V salde neexistujú žiadne záznamy, ktoré by bolo možné vzájomne započítať!")
                    nespusti = True
                Else
                    Dim f As New ZapocetVyberOrganizacie(Me.oAplikaciaWin, Me.ParentForm, PonukaOrganizacii, tZapocet.eZapocetTyp.Vzajomny)
                    Dim dr = f.ShowDialog

                    'nevybrano na vstupe defaultnu a vybral organizaciu v zozname ( len preto aby sa pustilo dalej
                    'ked ani organizaciu nevybral tak nic
                    If dr = DialogResult.OK Or f.Organizacia IsNot Nothing Then
                        ZvolenaOrganizacia = f.Organizacia
                        ZvolenaMena = f.Mena
                    Else
                        nespusti = True
                    End If
                End If
            Case EditMod.Oprava
                Dim zapocet = VratVzajomnyZapocet()
                If zapocet IsNot Nothing AndAlso zapocet.Generovane Then
                    Info.Vystraha("Nie je možná oprava, vzájomný zápočet už má vygenerované úhrady!")
                    nespusti = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Passes the last chosen pair to the edit form; with no chosen organization, the edit form
    ''' gets no PomocnyObjekt from here.
    ''' </summary>
    Private Sub uPanelGridVzajomnyZapocet_PredEditFormCreate(EDP As EditDetailParametre) Handles Me.PredEditFormCreate
        If ZvolenaOrganizacia IsNot Nothing Then
            EDP.PomocnyObjekt = New clsParametreOkna With {.Organizacia = ZvolenaOrganizacia, .Mena = ZvolenaMena}
        End If
    End Sub

    ''' <summary>
    ''' Refuses deletion of an offset with generated items by adding a message and setting
    ''' CancelDelete.
    ''' </summary>
    Private Sub uPanelGridVzajomnyZapocet_BeforeDelete(ByVal DeleteObject As Fw.Data.XPObjectObneDor, ByRef CancelDelete As Boolean, ByRef HlaskaMazania As System.Collections.Generic.List(Of System.String)) Handles Me.BeforeDelete
        Dim lZapocet As tVzajomnyZapocet = CType(DeleteObject, tVzajomnyZapocet)
        If lZapocet Is Nothing Then Return

        If lZapocet.Generovane Then
            HlaskaMazania.Add("Nie je možné vymazanie, vzájomný zápočet už má vygenerované úhrady!")
            CancelDelete = True
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Needs a focused offset; the Generovane check happens inside GenerovatUhrady.
    ''' </summary>
    Private Sub BarButtonItemGenerovatUhrady_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemGenerovatUhrady.ItemClick
        Dim lZapocet = VratVzajomnyZapocet()
        If lZapocet Is Nothing Then Return

        GenerovatUhrady(lZapocet)
    End Sub

    ''' <summary>
    ''' The confirmation appears only after both sides pass MozemZrusitUhrady, and its wording
    ''' mentions tPenaznyDennik records when IsJU is on.
    ''' </summary>
    Private Sub BarButtonItemZrusitUhrady_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZrusitUhrady.ItemClick
        Dim lZapocet = VratVzajomnyZapocet()
        If lZapocet Is Nothing Then Return

        If lZapocet.Generovane = False Then
            Info.Vystraha("Vzájomný zápočet ešte nemá vygenerované úhrady!")
        Else
            Dim lMozeme1 As Boolean = MozemZrusitUhrady(lZapocet, lZapocet.FakturyVystavene)
            Dim lMozeme2 As Boolean = MozemZrusitUhrady(lZapocet, lZapocet.FakturyDosle)
            If lMozeme1 AndAlso lMozeme2 Then
                Dim strKeruzitUhrady As String = "Zrušiť vygenerované úhrady?"
                If IsJU Then
                    strKeruzitUhrady = "Zrušiť vygenerované úhrady a súvisiace záznamy v peňažnom denníku?"
                End If
                If Info.Yn(strKeruzitUhrady) Then
                    ZrusitUhrady(lZapocet)
                End If
            Else
                Info.Oznam("Nie je možné vykonať operáciu, úhrady sú zaučtované.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs only when the focused offset has an organization; with no focused row, ?. yields
    ''' Nothing and the same early return applies.
    ''' </summary>
    Private Sub BarButtonItemMailSablona_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemMailSablona.ItemClick
        If EditDoklad?.Organizacia Is Nothing Then
            Return
        End If

        With New GenerovanieMailSablonaWin(oAplikaciaWin)
            .VyberSablonaGenerujPosli(Me, EditDoklad)
        End With
    End Sub

    ''' <summary>
    ''' Ctrl+Alt+M without Shift clicks the mail template button, but only while that button is
    ''' visible and enabled.
    ''' </summary>
    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        If e.Control And e.Alt And Not e.Shift Then
            If e.KeyCode = Keys.M AndAlso BarButtonItemMailSablona.Visibility = BarItemVisibility.Always AndAlso BarButtonItemMailSablona.Enabled Then
                BarButtonItemMailSablona.PerformClick()
            End If
        End If
    End Sub

End Class
End Namespace
