' Builds a printable listing of tDokladOPF documents with their payments and how each payment was
' settled up to a chosen date, grouped by organization. The runtime constructor opens its own unit
' of work and binds the settings object VlastnyEditObject to the form's controls, then loads the
' organization list for the chosen mode (all documents, or only the rows selected in the calling
' grid panel). Tlac copies the checked organizations and the date into VlastnyEditObject, lets the
' base class run, and then calls PripravMainKolekciu, which uses VratKolekciu to walk every main
' accounting year and build the nested report objects before PripravReport is called.
' UpravDataSource later appends the cut-off date to the report heading. Text comparison mode makes
' string equality here case-insensitive, including the organization-name grouping in VratKolekciu.
Option Compare Text

Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Print form for the unsettled-payments listing; VlastnyEditObject, organizacieKopia and panel
''' carry state from construction through InitValues and the control events to Tlac.
''' </summary>
Public Class TlacakNevysporiadanychUhrad
    Inherits TlacakEcoSun

#Region "Konštruktory"

    ''' <summary>
    ''' Designer constructor; unlike the parameterized one it does not assign Uow or panel itself
    ''' before InitValues runs.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Toto volanie je vyžadované pre návrhára.
        InitializeComponent()
        'Pridajte akýkoľvek inicializačný kód po volaní funkcie  InitializeComponent().
        InitValues()
    End Sub
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun,
                           ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem,
                           ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        'Call the inherited constructor 
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        ' Organization lookups and the settlement queries in VratKolekciu run through this unit of
        ' work, while document queries per year use separate units created in VratKolekciu.
        Uow = New UnitOfWorkEcoSun(lAplikaciaWinEcoSun.AplikaciaData)
        Uow.ParamObjekt = New Fw.Data.ParametreObdobiaPreUow(Uow.AplikaciaDataEcoSun.ROT.Obdobie, 12)
        ' Grid whose selected rows drive the "current" mode in DajZoznamOrganizacii and
        ' VratKolekciu.
        Me.panel = lParamParEcoSun.Panel

        ' Volanie tejto metódy sa vyžaduje pre Windows Form Designer.
        InitializeComponent()
        ' InitValues must follow the assignments above, because loading the organization list
        ' queries Uow and may read panel's selection.
        InitValues()
    End Sub

#End Region

    ''' <summary>
    ''' Settings shared between the controls and the report build: Tlac writes Organizacie and
    ''' KDatumu, VratKolekciu reads them, and UpravDataSource reads KDatumu.
    ''' </summary>
    Public VlastnyEditObject As NastavenieTlaceSupisNeusporiadanychUhrad

    Private panel As Fw.Win.uPanelGrid
    ''' <summary>
    ''' Full organization list for the current radio-group mode; Tlac falls back to it when nothing
    ''' is checked.
    ''' </summary>
    Private organizacieKopia As List(Of tOrganizacia)

    Private Sub InitValues()
        VlastnyEditObject = New NastavenieTlaceSupisNeusporiadanychUhrad()
        ' Binds the radio group to eVyberVsetkyVsAktualne values; elsewhere the code treats the
        ' value 1 as "only selected grid rows".
        SpolFun.BindRadioGroupWithEnum(BRadioGroupVsetkyVsAktualne, GetType(eVyberVsetkyVsAktualne), NameOf(NastavenieTlaceSupisNeusporiadanychUhrad.VsetkyVsAktualne), VlastnyEditObject)

        'Nastav zoznam organizacií
        NastavZoznamOrganizacii(DajZoznamOrganizacii)

        ' Default cut-off includes the current time, but every comparison later uses KDatumu.Date,
        ' so the whole day counts.
        BDateEditKuDatumu.EditValue = DateTime.Now
    End Sub

#Region "Metódy pre prácu s tlačou"
    ''' <summary>
    ''' Always returns True, even when the base Tlac fails or no records are found; the outcome
    ''' shows only as a report or the warning.
    ''' </summary>
    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean
        Me.Cursor = Cursors.WaitCursor

        'pozbieraj vybraté organizácie
        If ExtensionsControl.GetCheckedValues(BCheckedComboBoxEditZaOrganizaciu, True, False, False) Is Nothing Then
            VlastnyEditObject.Organizacie = organizacieKopia
        Else
            ' Keeps only organizations from organizacieKopia whose Oid is checked, so the result
            ' stays within the list for the active mode.
            VlastnyEditObject.Organizacie = organizacieKopia.Where(Function(org) ExtensionsControl.GetCheckedValues(BCheckedComboBoxEditZaOrganizaciu, True, False, False).Cast(Of Guid).Contains(org.Oid)).ToList
        End If

        'Nastav datum
        VlastnyEditObject.KDatumu = CDate(BDateEditKuDatumu.EditValue)

        ' The base call must succeed before data is built; the report is chosen by the parent tree
        ' index while PripravMainKolekciu tests the node's own index.
        If MyBase.Tlac(odkial, cotlacim) Then
            If PripravMainKolekciu(odkial) Then
                Select Case oTlacakTree.ParentIndex
                    Case 1614, 1711
                        PripravReport("RPT_FENREVEL_NevysporiadaneUhrady", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End Select
            End If
        End If
        Me.Cursor = Cursors.Default

        Return True
    End Function

    Public Overrides Sub UpravDataSource()
        ' Appends " k " and the cut-off day to the main heading; .Date drops the time, so only the
        ' date part is shown.
        oMemoryParametreRpt.otPrametreRPT.NadpisHlavny = oMemoryParametreRpt.otPrametreRPT.NadpisHlavny & " k " & VlastnyEditObject.KDatumu.Date
    End Sub

    Public Overrides Function PripravMainKolekciu(odkial As Integer) As Boolean
        ' For any other node index MainCollection is left as it was, and the empty check below
        ' runs against that.
        If oTlacakTree.Index = 1614 OrElse oTlacakTree.Index = 1711 Then
            TypCollection = GetType(tTlacakSupisNevysporiadanychUhrad)
            MainCollection = VratKolekciu()
        End If
        ' An empty result stops printing with a warning instead of producing an empty report.
        If MainCollection.Count = 0 Then
            Info.Vystraha("Žiadne záznamy")
            Return False
        End If

        Return True
    End Function

#End Region

    Private Sub BRadioGroupVsetkyVsAktualne_EditValueChanged(sender As Object, e As EventArgs) Handles BRadioGroupVsetkyVsAktualne.EditValueChanged
        ' Changing between all and selected reloads the list and drops any checks made before.
        NastavZoznamOrganizacii(DajZoznamOrganizacii())
    End Sub

    ''' <summary>
    ''' Replaces the combo's items and resets the selection; callers pass the list from
    ''' DajZoznamOrganizacii.
    ''' </summary>
    Private Sub NastavZoznamOrganizacii(organizacie As List(Of tOrganizacia))
        'Clear
        If VlastnyEditObject.Organizacie IsNot Nothing Then VlastnyEditObject.Organizacie.Clear()

        organizacieKopia = organizacie

        ' Unbinding before rebinding makes the combo drop the previous items and checks.
        BCheckedComboBoxEditZaOrganizaciu.Properties.DataSource = Nothing
        VlastnyEditObject.Organizacie = Nothing

        ' With Nothing the combo stays empty and organizacieKopia is Nothing.
        If organizacie IsNot Nothing Then
            SpolFun.BindCheckedComboBox(BCheckedComboBoxEditZaOrganizaciu, organizacie.OrderBy(Function(f) f.Nazov), "Nazov", "Oid", NameOf(NastavenieTlaceSupisNeusporiadanychUhrad.Organizacie), VlastnyEditObject.Organizacie)
        End If
    End Sub

    ''' <summary>
    ''' Vráti zoznam organizácii využitý pri výpočtoch.
    ''' </summary>
    Private Function DajZoznamOrganizacii() As List(Of tOrganizacia)
        ' For any parent index other than the two cases below, an empty list is returned.
        Dim organizacie As New List(Of tOrganizacia)()

        Select Case oTlacakTree.ParentIndex
            Case 1614 '--Prijaté platby
                ' Distinct organizations of tDokladODPFV documents with PF set, read only through
                ' Uow, meaning the current year's unit of work.
                organizacie = (From d In New XPQuery(Of tDokladODPFV)(Uow)
                               Where d.PF = True
                               Select d.Organizacia).Distinct.ToList

                'filtrácia podľa zvoleného parametra
                If CInt(BRadioGroupVsetkyVsAktualne.EditValue) = 1 Then
                    'aktuálne vybraté doklad
                    Dim zoznamORG As New List(Of Guid)
                    ' Each selected grid row is cast to tDokladODPFV, so this mode expects the
                    ' panel to show that type; the Oids then limit the query result.
                    zoznamORG = (From r As Integer In panel.GridView.GetSelectedRows Select CType(panel.GridView.GetRow(r), tDokladODPFV).Organizacia.Oid).ToList
                    organizacie = organizacie.Where(Function(org) zoznamORG.Contains(org.Oid)).ToList()
                End If

            Case 1711 '--vydané platby
                ' Same as the first case but for tDokladOVPFD documents and grid rows.
                organizacie = (From d In New XPQuery(Of tDokladOVPFD)(Uow)
                               Where d.PF = True
                               Select d.Organizacia).Distinct.ToList

                'filtrácia podľa zvoleného parametra
                If CInt(BRadioGroupVsetkyVsAktualne.EditValue) = 1 Then
                    'aktuálne vybraté doklad
                    Dim zoznamORG As New List(Of Guid)
                    zoznamORG = (From r As Integer In panel.GridView.GetSelectedRows Select CType(panel.GridView.GetRow(r), tDokladOVPFD).Organizacia.Oid).ToList
                    organizacie = organizacie.Where(Function(org) zoznamORG.Contains(org.Oid)).ToList()
                End If

        End Select

        Return organizacie
    End Function

    ''' <summary>
    ''' Returns one tTlacakSupisNevysporiadanychUhrad per organization, each holding documents,
    ''' their payments up to KDatumu and the settlement rows for each payment.
    ''' </summary>
    Private Function VratKolekciu() As Fw.Data.XPCollectionSunDisplay
        Dim zoznamSupisu As New List(Of tTlacakSupisNevysporiadanychUhrad)
        Dim dokladyOPF As New List(Of tDokladOPF)
        Dim dokladyPDF As New List(Of tDokladPDF)
        Dim dokladyPEVE As New List(Of tDokladPEVE)

        ' Nastavenie parametrov pre tlač
        Dim lZoznamOrganizacii As List(Of Guid) = VlastnyEditObject.Organizacie.Select(Function(lOrg) lOrg.Oid).ToList()
        Dim lKDatumu As Date = VlastnyEditObject.KDatumu.Date

        ' Deferred query: the per-year units of work are created when the ordering below is
        ' enumerated by the For Each.
        Dim lUnitOfWorks = Uow.AplikaciaDataEcoSun.ROTDict.HlavneRoky.Select(Function(r) r.Key).Select(Function(r) Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.VytvorUOWPodlaRoka(Uow.AplikaciaDataEcoSun, r, Fw.Base.eAplikaciaTyp.EcoSun, "1"))
        Dim lAktualnzRok As String = Uow.AplikaciaDataEcoSun.Rok
        ' Three-step progress bar: search, per-document processing, then finalizing.
        AplikaciaWin.ProgressBarInit("Spracovanie dát pre tlačovú zostavu nevysporiadaných úhrad", 3)

        '--Hlavný select

        AplikaciaWin.ProgressBarUpdate("Hľadanie dokladov pre zostavu", 1)
        ' Newest year first: by year number when every main year is a calendar year, otherwise by
        ' each year's start.
        Dim lZoradeneUnitOfWorks = If(Uow.AplikaciaDataEcoSun.ROTDict.HlavneRoky.Values.All(Function(appRok) appRok.JeKalendarny),
           lUnitOfWorks.OrderByDescending(Function(f) f.AplikaciaData.RokAkoInt()),
           lUnitOfWorks.OrderByDescending(Function(f) f.AplikaciaData.ROT.AppRok.RokuZaciatok))

        Dim polozkaSupisu As tTlacakSupisNevysporiadanychUhrad
        Dim polozkaPredFaktury As tTlacakSupisNevysporiadanychUhrad_Predfaktura
        Dim polozkaVysporiadania As tTlacakSupisNevysporiadanychUhrad_Vysporiadanie
        Dim kolekcia As Fw.Data.XPCollectionSunDisplay
        Dim polozkaUhrady As tTlacakSupisNevysporiadanychUhrad_Uhrada
        For Each lUow In lZoradeneUnitOfWorks

            Dim currentRok As String
            ' Skips years that begin after the cut-off; for example a calendar year whose number
            ' exceeds KDatumu.Year adds no documents.
            If lUow.AplikaciaData.ROT.AppRok.JeKalendarny Then
                Dim rokInt As Integer = lUow.AplikaciaData.RokAkoInt()
                If rokInt > lKDatumu.Year Then Continue For
                currentRok = rokInt.ToString
            Else
                Dim appRok As Fw.Base.AppRok = lUow.AplikaciaData.ROT.AppRok
                If appRok.RokuZaciatok > lKDatumu Then Continue For
                currentRok = appRok.Rok
            End If

            'PredFaktura - DP
            AplikaciaWin.ProgressBarUpdate($"Hľadanie dokladov pre zostavu v roku {currentRok}", 1)
            ' In "all" mode the date and organization filters run in the query; the check for at
            ' least one Uhrada runs in memory after ToList.
            If CInt(BRadioGroupVsetkyVsAktualne.EditValue) <> 1 Then
                dokladyOPF.AddRange(
                    (From d In lUow.Query(Of tDokladOPF)()
                     Where d.Datum.Date <= lKDatumu AndAlso lZoznamOrganizacii.Contains(d.Organizacia.Oid)).ToList().Where(Function(f) f.Uhrady IsNot Nothing AndAlso f.Uhrady.Count > 0))
            ElseIf lUow.AplikaciaData.Rok = lAktualnzRok Then
                ' In "selected" mode the grid rows are added once, only in the unit whose year
                ' matches the application's current year, so other years add no tDokladOPF.
                dokladyOPF.AddRange(From r As Integer In panel.GridView.GetSelectedRows Select CType(panel.GridView.GetRow(r), tDokladOPF))
            End If

            'Predfaktúra - DPF
            dokladyPDF.AddRange(
                (From d In lUow.Query(Of tDokladPDF)()
                 Where d.Datum.Date <= lKDatumu AndAlso lZoznamOrganizacii.Contains(d.Organizacia.Oid)))

            'Predfaktúra - PE + VE
            dokladyPEVE.AddRange(
                (From d In New XPQuery(Of tDokladPE)(lUow)
                 Where d.Datum.Date <= lKDatumu AndAlso lZoznamOrganizacii.Contains(d.Organizacia.Oid)))
            ' tDokladPE and tDokladVE go into one list; later only its Oids are used to accept
            ' settlement sources.
            dokladyPEVE.AddRange(
                (From d In New XPQuery(Of tDokladVE)(lUow)
                 Where d.Datum.Date <= lKDatumu AndAlso lZoznamOrganizacii.Contains(d.Organizacia.Oid)))
        Next

        ' Sorting by organization name is what makes the grouping loop below work: a new entry
        ' starts each time the name changes.
        dokladyOPF = dokladyOPF.OrderBy(Function(f) f.OrganizaciaNazov).ToList

        polozkaSupisu = Nothing

        polozkaPredFaktury = Nothing

        polozkaUhrady = Nothing

        polozkaVysporiadania = Nothing

        ' Each document's item is added one iteration late (and after the loop), once its payments
        ' and settlements are filled in.
        For Each predfaktura As tDokladOPF In dokladyOPF

            AplikaciaWin.ProgressBarUpdate($"Spracovanie predfakúry {predfaktura.CisloPF}", 2)

            If polozkaPredFaktury IsNot Nothing Then
                ' This must run before the organization switch below, so the pending item still
                ' goes into the previous organization's entry; it is kept only when ZostatokSpolu
                ' is nonzero or settled items are to be shown.
                If polozkaPredFaktury.ZostatokSpolu <> 0 OrElse DajParameterTlace_ZobrazitVysporiadane() Then polozkaSupisu.Predfaktury.Add(polozkaPredFaktury)
            End If
            ' Entries are keyed by Nazov, compared case-insensitively under Option Compare Text.
            If polozkaSupisu Is Nothing OrElse polozkaSupisu.OrganizaciaNazov <> predfaktura.Organizacia.Nazov Then
                If polozkaSupisu IsNot Nothing Then
                    zoznamSupisu.Add(polozkaSupisu)
                End If
                polozkaSupisu = New tTlacakSupisNevysporiadanychUhrad(Uow)
                polozkaSupisu.OrganizaciaNazov = predfaktura.Organizacia.Nazov
                polozkaSupisu.OrganizaciaICO = predfaktura.Organizacia.ICO
            End If

            If polozkaSupisu.Predfaktury Is Nothing Then polozkaSupisu.Predfaktury = New List(Of tTlacakSupisNevysporiadanychUhrad_Predfaktura)
            polozkaPredFaktury = New tTlacakSupisNevysporiadanychUhrad_Predfaktura(Uow)
            polozkaPredFaktury.Oid = predfaktura.Oid
            polozkaPredFaktury.Cislo = predfaktura.CisloPF
            polozkaPredFaktury.Datum = predfaktura.Datum
            polozkaPredFaktury.Suma = predfaktura.Celkom

            'Nastav detail pre predfakturu - pouzhivame Uhrady
            If polozkaPredFaktury.Uhrady Is Nothing Then polozkaPredFaktury.Uhrady = New List(Of tTlacakSupisNevysporiadanychUhrad_Uhrada)

            'spracuj saldopol s datumom úhrady <= ako zadany parameter
            For Each saldoPolUhrady In predfaktura.Uhrady.Where(Function(u) u.Datum.Date <= lKDatumu)

                polozkaUhrady = New tTlacakSupisNevysporiadanychUhrad_Uhrada(Uow)
                polozkaUhrady.Datum = saldoPolUhrady.Datum
                polozkaUhrady.Suma = saldoPolUhrady.Uhrada
                ' The remainder starts at the full payment and is reduced by each settlement row
                ' below.
                polozkaUhrady.Zostatok = polozkaUhrady.Suma

                polozkaPredFaktury.Uhrady.Add(polozkaUhrady)

                '---Detail sub-report pre vysporiadanie uhrady

                '------Uz mame v objekte vyplnene :UHRADA DATUM a SUMA----------------------------------------------

                If polozkaUhrady.Vysporiadania Is Nothing Then polozkaUhrady.Vysporiadania = New List(Of tTlacakSupisNevysporiadanychUhrad_Vysporiadanie)

                ' Each matching tDokladPDF adds a row with invoice data but no Cislo; its DPH is
                ' added to the payment's ZostatokDPH, and a later settlement may fill that empty
                ' row.
                For Each preddavkovaFaktura In dokladyPDF.Where(Function(p) p.Oid = saldoPolUhrady.PreddavokOid)
                    polozkaVysporiadania = New tTlacakSupisNevysporiadanychUhrad_Vysporiadanie(Uow)
                    polozkaVysporiadania.PreddavkovaFakturaOid = preddavkovaFaktura.Oid
                    polozkaVysporiadania.PreddavkovaFakturaCislo = preddavkovaFaktura.CisloFa
                    polozkaVysporiadania.PreddavkovaFakturaSuma = preddavkovaFaktura.Celkom
                    polozkaVysporiadania.PreddavkovaFakturaDPH = preddavkovaFaktura.Dph

                    polozkaUhrady.ZostatokDPH += polozkaVysporiadania.PreddavkovaFakturaDPH
                    polozkaUhrady.Vysporiadania.Add(polozkaVysporiadania)
                Next

                ' Sums the negative DphVykaz of DPH lines tied to one of this payment's linked
                ' tDokladPDF Oids and flips the sign; lines of -20 and -5 plus one of +10 give 25.
                Dim dphVysporiadania = Function(doklad As tDokladPEVE) As Decimal
                                           Dim sumaDph As Decimal = 0
                                           For Each dph In doklad.DphPolozky.Cast(Of tDph)()
                                               If dph.SaldoPol IsNot Nothing Then
                                                   If polozkaUhrady.Vysporiadania.Select(Function(v) v.PreddavkovaFakturaOid).Contains(dph.SaldoPol.PreddavokOid) Then
                                                       If dph.DphVykaz < 0 Then sumaDph += dph.DphVykaz
                                                   End If
                                               End If
                                           Next
                                           Return sumaDph * -1
                                       End Function

                Dim norritecVysporiadania As New List(Of tSaldoPol)

                ' Settlement entries paid by PDP from this payment for the same organization, read
                ' through Uow rather than the per-year units.
                Dim norritecPDP = From u In New XPQuery(Of tSaldoPol)(Uow)
                               Where u.FormaUhrady = eFormaUhrady.PDP AndAlso saldoPolUhrady.Oid = u.ZdrojovaUhradaPF.Oid AndAlso u.Saldo.Organizacia.Oid = predfaktura.Organizacia.Oid
                Dim oidyDokladovPEVE = dokladyPEVE.Select(Function(f) f.Oid)
                For Each saldoPol In norritecPDP
                    ' Accepts only entries whose source is a tDokladPEVE with FA set that was
                    ' collected above, so it is dated by KDatumu and belongs to a chosen
                    ' organization.
                    If saldoPol.Zdroj IsNot Nothing AndAlso TypeOf saldoPol.Zdroj Is tDokladPEVE AndAlso CType(saldoPol.Zdroj, tDokladPEVE).FA AndAlso oidyDokladovPEVE.Contains(saldoPol.Zdroj.Oid) Then norritecVysporiadania.Add(saldoPol)
                Next

                For Each saldoPolVysporiadania In norritecVysporiadania
                    Dim dokladVysporiadania As tDokladPEVE = CType(saldoPolVysporiadania.Zdroj, tDokladPEVE)
                    ' The first row without a Cislo, normally one added from a tDokladPDF, is
                    ' filled in rather than adding a new row.
                    Dim vysporiadanie = polozkaUhrady.Vysporiadania.Where(Function(v) v.Cislo Is Nothing Or v.Cislo = "").FirstOrDefault
                    If vysporiadanie IsNot Nothing Then
                        vysporiadanie.Cislo = dokladVysporiadania.CisloFa.ToString
                        vysporiadanie.Suma = saldoPolVysporiadania.Uhrada
                        vysporiadanie.Dph = dphVysporiadania(dokladVysporiadania)
                        vysporiadanie.Datum = dokladVysporiadania.Datum
                        ' The filled row's Suma is already in the sum here: payment 1000 with this
                        ' row at 300 and no others leaves 700.
                        vysporiadanie.Zostatok = polozkaUhrady.Suma - polozkaUhrady.Vysporiadania.Select(Function(v) v.Suma).Sum()
                        polozkaUhrady.Zostatok = vysporiadanie.Zostatok
                        ' Each settlement lowers the remaining DPH by its own DPH: 50 from the
                        ' tDokladPDF minus 20 leaves 30.
                        vysporiadanie.ZostatokDPH = polozkaUhrady.ZostatokDPH - vysporiadanie.Dph
                        polozkaUhrady.ZostatokDPH = vysporiadanie.ZostatokDPH
                    Else
                        vysporiadanie = New tTlacakSupisNevysporiadanychUhrad_Vysporiadanie(Uow)
                        vysporiadanie.Cislo = dokladVysporiadania.CisloFa.ToString
                        vysporiadanie.Suma = saldoPolVysporiadania.Uhrada
                        vysporiadanie.Dph = dphVysporiadania(dokladVysporiadania)
                        vysporiadanie.Datum = dokladVysporiadania.Datum
                        ' The new row is not yet in the list, so its Suma is subtracted
                        ' separately: 1000 minus earlier 300 minus this 200 leaves 500.
                        vysporiadanie.Zostatok = polozkaUhrady.Suma - polozkaUhrady.Vysporiadania.Select(Function(v) v.Suma).Sum() - vysporiadanie.Suma
                        polozkaUhrady.Zostatok = vysporiadanie.Zostatok
                        vysporiadanie.ZostatokDPH = polozkaUhrady.ZostatokDPH - vysporiadanie.Dph
                        polozkaUhrady.ZostatokDPH = vysporiadanie.ZostatokDPH
                        polozkaUhrady.Vysporiadania.Add(vysporiadanie)
                    End If
                Next

                ' The opening settlement state counts only when dated by the cut-off and nonzero;
                ' it fills an empty-Cislo row or appends its own.
                If saldoPolUhrady.PocStavVysporiadaniaZalohDatum.Date <= lKDatumu Then
                    If saldoPolUhrady.PocStavVysporiadaniaZalohHodnota <> 0 Then
                        Dim vysporiadaniePocStav = polozkaUhrady.Vysporiadania.Where(Function(v) v.Cislo Is Nothing Or v.Cislo = "").FirstOrDefault
                        If vysporiadaniePocStav IsNot Nothing Then
                            vysporiadaniePocStav.Cislo = saldoPolUhrady.PocStavVysporiadaniaZalohCislaDokladov
                            vysporiadaniePocStav.Suma = saldoPolUhrady.PocStavVysporiadaniaZalohHodnota
                            vysporiadaniePocStav.Datum = saldoPolUhrady.PocStavVysporiadaniaZalohDatum
                            vysporiadaniePocStav.Zostatok = polozkaUhrady.Suma - polozkaUhrady.Vysporiadania.Select(Function(v) v.Suma).Sum()
                            polozkaUhrady.Zostatok = vysporiadaniePocStav.Zostatok
                        Else
                            vysporiadaniePocStav = New tTlacakSupisNevysporiadanychUhrad_Vysporiadanie(Uow)
                            vysporiadaniePocStav.Cislo = saldoPolUhrady.PocStavVysporiadaniaZalohCislaDokladov
                            vysporiadaniePocStav.Suma = saldoPolUhrady.PocStavVysporiadaniaZalohHodnota
                            vysporiadaniePocStav.Datum = saldoPolUhrady.PocStavVysporiadaniaZalohDatum
                            vysporiadaniePocStav.ZostatokDPH = polozkaUhrady.ZostatokDPH - vysporiadaniePocStav.Dph
                            polozkaUhrady.ZostatokDPH = vysporiadaniePocStav.ZostatokDPH
                            polozkaUhrady.Vysporiadania.Add(vysporiadaniePocStav)
                        End If
                    End If
                End If

                ' With no settlement, or one row of zero Suma, a remainder row is ensured so the
                ' payment still shows its open amount and DPH.
                If polozkaUhrady.Vysporiadania.Count = 0 OrElse (polozkaUhrady.Vysporiadania.Count = 1 AndAlso polozkaUhrady.Vysporiadania(0).Suma = 0) Then
                    Dim vysporiadanieZostatok = polozkaUhrady.Vysporiadania.Where(Function(v) v.Cislo Is Nothing Or v.Cislo = "").FirstOrDefault
                    If vysporiadanieZostatok IsNot Nothing Then
                        vysporiadanieZostatok.Zostatok = polozkaUhrady.Suma - polozkaUhrady.Vysporiadania.Select(Function(v) v.Suma).Sum()
                        polozkaUhrady.Zostatok = vysporiadanieZostatok.Zostatok
                        vysporiadanieZostatok.ZostatokDPH = polozkaUhrady.ZostatokDPH - polozkaUhrady.Vysporiadania.Select(Function(v) v.Dph).Sum()
                        polozkaUhrady.ZostatokDPH = vysporiadanieZostatok.ZostatokDPH
                    Else
                        vysporiadanieZostatok = New tTlacakSupisNevysporiadanychUhrad_Vysporiadanie(Uow)
                        vysporiadanieZostatok.Zostatok = polozkaUhrady.Suma - polozkaUhrady.Vysporiadania.Select(Function(v) v.Suma).Sum() - vysporiadanieZostatok.Suma
                        polozkaUhrady.Zostatok = vysporiadanieZostatok.Zostatok
                        vysporiadanieZostatok.ZostatokDPH = polozkaUhrady.ZostatokDPH - polozkaUhrady.Vysporiadania.Select(Function(v) v.Dph).Sum() - vysporiadanieZostatok.Dph
                        polozkaUhrady.ZostatokDPH = vysporiadanieZostatok.ZostatokDPH
                        polozkaUhrady.Vysporiadania.Add(vysporiadanieZostatok)
                    End If
                End If
            Next saldoPolUhrady
        Next predfaktura

        ' Flushes the last pending document and organization, using the same rule as inside the
        ' loop.
        AplikaciaWin.ProgressBarUpdate("Finalizujem", 3)
        If polozkaPredFaktury IsNot Nothing Then
            If polozkaPredFaktury.ZostatokSpolu <> 0 OrElse DajParameterTlace_ZobrazitVysporiadane() Then polozkaSupisu.Predfaktury.Add(polozkaPredFaktury)
        End If
        If polozkaSupisu IsNot Nothing Then
            zoznamSupisu.Add(polozkaSupisu)
        End If

        ' Organizations whose documents were all filtered out are dropped.
        zoznamSupisu = zoznamSupisu.Where(Function(u) u.Predfaktury IsNot Nothing AndAlso u.Predfaktury.Count > 0).ToList
        zoznamSupisu.ForEach(Sub(x)
                                 ' Keeps the first item per document Oid, so a document reached
                                 ' more than once is listed once.
                                 x.Predfaktury = (From pf In x.Predfaktury
                                                  Group By pf.Oid Into g = Group Select g.FirstOrDefault).ToList
                             End Sub)

        AplikaciaWin.ProgressBarClose()

        ' Built on Uow and filled from the in-memory list; PripravMainKolekciu stores it as
        ' MainCollection.
        kolekcia = New Fw.Data.XPCollectionSunDisplay(Uow, GetType(tTlacakSupisNevysporiadanychUhrad), False)
        kolekcia.AddRange(zoznamSupisu)

        Return kolekcia
    End Function

    ''' <summary>
    ''' Any value that is not a Boolean, including Nothing, is read as False.
    ''' </summary>
    Private Function DajParameterTlace_ZobrazitVysporiadane() As Boolean
        If BCheckEditZobrazitVysporiadane.EditValue IsNot Nothing AndAlso TypeOf (BCheckEditZobrazitVysporiadane.EditValue) Is Boolean Then
            Return CBool(BCheckEditZobrazitVysporiadane.EditValue)
        Else
            Return False
        End If
    End Function
End Class
End Namespace
