' Lists the stock-card states (tKartaStavPripad) of one job in one warehouse, each with its
' quantity, last receipt date and a computed price. In document mode it turns the quantities the
' user enters into lines of an issue document. The MostikParams constructor lets the user pick the
' job and the warehouse in two search lookups. The tDokladVI constructor takes both from that
' document instead. Construction runs MainInit before inicialzuj, Load builds Zoznam and fills it
' through NaplnZoznam, and Generovat writes the lines. For Welsalio, Generovat also builds extra
' documents in new units of work and hands them over uncommitted through
' zoznamUowPrePoskodeneKusy.
Option Compare Text

Imports System.Runtime.Remoting.Metadata.W3cXsd2001
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class FormZapozicky
    Inherits bXtraForm

    ''' <summary>
    ''' Document being filled in document mode and the source of its job and warehouse; it stays
    ''' Nothing when the form is opened through MostikParams.
    ''' </summary>
    Dim dokladVI As tDokladVI
    Dim oPripad As tPripad
    ''' <summary>
    ''' True only in the MostikParams mode. It decides where the job and warehouse come from, which
    ''' layout groups Load shows, and whether Shown makes the quantity columns editable.
    ''' </summary>
    Dim Prezentator As Boolean = False
    Dim UzBolLoad As Boolean
    Dim VypniRefresh As Boolean
    Private AWE As AplikaciaWinEcoSun
    Private ADE As AplikaciaDataEcoSun
    Private Uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' Grid rows, created on Uow in InicializaciaData. NaplnZoznam empties and refills it, and a
    ''' change in either lookup empties it.
    ''' </summary>
    Private Zoznam As XPCollectionSun(Of tKartaStavPripad.tGenerovanieZakazky)
    Private WithEvents RepositoryKusy As bRepositoryItemCalcEdit
    Private WithEvents RepositoryPoskodene As bRepositoryItemCalcEdit
    Private WithEvents RepositorySrot As bRepositoryItemCalcEdit
    ''' <summary>
    ''' A VB Date set to Nothing equals Date.MinValue, so the tests against Nothing check whether a
    ''' date was supplied. The document constructor never sets it, so recalculation and prices then
    ''' get MinValue.
    ''' </summary>
    Public DatumZapozicky As Date = Nothing
    ''' <summary>
    ''' Default price level. The caller's panel can override it, and NaplnZoznam can replace
    ''' Nemeniť_cenovú_hladinu with the global setting. That replacement stays in the field for
    ''' every later fill.
    ''' </summary>
    Private CenovaHladina As eCenovaHladina = eCenovaHladina.Predajná_cena_1
    ''' <summary>
    ''' Receives the units of work that Generovat fills with extra documents. They are added without
    ''' CommitChanges, so the holder of this list decides whether they are saved.
    ''' </summary>
    Public zoznamUowPrePoskodeneKusy As List(Of UnitOfWorkEcoSun)
    ''' <summary>
    ''' Set only for the duration of BSimpleButtonVsetky_Click, so that one fill matches cards by
    ''' the job's organization instead of by the job itself.
    ''' </summary>
    Private zobrazvsetky As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Selection-mode constructor: job, date and price level come from the bridge parameters, and
    ''' the user picks the warehouse.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWinEcoSun, in_param As MostikParams, lu As Boolean)
        MyBase.New(lAplikaciaWin)
        ' Toto volanie je vyžadované dizajnérom.
        Dim volacipripad As tPripad = Nothing
        InitializeComponent()
        ' CType raises InvalidCastException if the calling object is not a tPripad, so this
        ' constructor expects either a job or nothing.
        If in_param.VolaciObjekt IsNot Nothing Then
            volacipripad = CType(in_param.VolaciObjekt, tPripad)
        End If

        DatumZapozicky = in_param.PomocnyDatum
        ' For example, a date of 5 March 2024 appends " k 05.03.2024" to the designer caption.
        If DatumZapozicky <> Nothing Then
            Me.Text = Me.Text & " k " & DatumZapozicky.ToString("dd.MM.yyyy")
        End If

        If in_param.Upanel IsNot Nothing Then
            ' The caller's panel must be a uPanelGridProjekt; its price level replaces the
            ' Predajná_cena_1 default.
            CenovaHladina = CType(in_param.Upanel, uPanelGridProjekt).CenovaHladina
        End If

        Prezentator = True
        UPanelGridZoznam.DC_Postfix = "PR"
        If Not volacipripad Is Nothing AndAlso TypeOf volacipripad Is tPripad Then
            oPripad = volacipripad
        End If
        ' MainInit has to come first because inicialzuj builds its lookup queries on Uow.
        MainInit(lAplikaciaWin)
        inicialzuj()
    End Sub
    ''' <summary>
    ''' Document-mode constructor: job and counter-warehouse come from ldokladVI, and Generovat
    ''' writes back into it.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWinEcoSun, ldokladVI As tDokladVI, Optional pzoznamUOWPrePoskodeneKusy As List(Of UnitOfWorkEcoSun) = Nothing)
        MyBase.New(lAplikaciaWin)
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
        'Nastavenie správania formuláru pri volaní z vnútornej faktúry
        Prezentator = False
        Me.dokladVI = ldokladVI
        zoznamUowPrePoskodeneKusy = pzoznamUOWPrePoskodeneKusy
        MainInit(lAplikaciaWin)
        inicialzuj()

    End Sub
    Private Sub MainInit(lAplikaciaWin As AplikaciaWinEcoSun)

        AWE = lAplikaciaWin
        ADE = AWE.AplikaciaDataEcoSun
        ' Session shared by the lookups, Zoznam and its rows; recalculation runs in separate
        ' short-lived units of work.
        Uow = New UnitOfWorkEcoSun(ADE)
    End Sub
    Private Sub inicialzuj()

        If Prezentator = False Then
            If dokladVI IsNot Nothing Then
                ' In document mode the job and warehouse are only displayed as text. The ?. leaves
                ' a combo empty when the document has no job or counter-warehouse.
                BCheckedComboBoxEditZakazka.EditValue = dokladVI.Zakazka?.CisloPopis
                BCheckedComboBoxEditSklad.EditValue = dokladVI.Protisklad?.CisloNazov
            End If
        Else
            BSearchLookUpEditLinqSklady.VypniTriBodkyTlacitka = True
            BSearchLookUpEditLinqZakazky.VypniTriBodkyTlacitka = True

            ' Job lookup is limited to cases of type ZakazkaNaKomplet and projected to Oid. It
            ' shows CisloPopis and searches by number, description and the organization's name and
            ' ICO.
            Dim qhz As New QueryHelper(New XPQuery(Of tPripad)(Uow), CriteriaOperator.Parse($"{NameOf(tPripad.Typ)}=? ", eTypPripadu.ZakazkaNaKomplet))
            qhz.Projekcia = "New(Oid)"
            SpolFun.BindSearchLookUpEditLinq(BSearchLookUpEditLinqZakazky, NameOf(tPripad.CisloPopis), qhz, "", {NameOf(tPripad.Cislo), NameOf(tPripad.Popis), "Organizacia.Nazov", "Organizacia.ICO"}, Nothing, 0, 500)

            ' Warehouse lookup offers only warehouses whose Zapozickovy flag is True.
            Dim qhs As New QueryHelper(New XPQuery(Of tSklad)(Uow), CriteriaOperator.Parse($"{NameOf(tSklad.Zapozickovy)}=? ", True))
            qhs.Projekcia = "New(Oid)"
            SpolFun.BindSearchLookUpEditLinq(BSearchLookUpEditLinqSklady, NameOf(tSklad.CisloNazov), qhs, "", {NameOf(tSklad.Cislo), NameOf(tSklad.Nazov)}, Nothing, 0, 500)

            ' A job passed by the caller is preselected, so the user only has to choose a
            ' warehouse.
            If oPripad IsNot Nothing Then
                BSearchLookUpEditLinqZakazky.EditValueObject = oPripad
            End If
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds Zoznam for the chosen job and warehouse. Each matching card is first recalculated
    ''' and committed in a temporary unit of work, then reread in Uow and wrapped in a row.
    ''' </summary>
    Private Sub NaplnZoznam()
        Dim pripad As tPripad
        Dim sklad As tSklad
        Me.Cursor = Cursors.WaitCursor
        ' Emptied first, so a missing job or warehouse leaves an empty grid instead of stale rows.
        Zoznam.RemoveAll()

        Dim KartaStavPripadStav As tKartaStavPripad.tGenerovanieZakazky

        sklad = Nothing
        pripad = Nothing

        If Prezentator Then
            sklad = BSearchLookUpEditLinqSklady.EditValueObject
            pripad = BSearchLookUpEditLinqZakazky.EditValueObject
        Else
            sklad = dokladVI.Protisklad
            pripad = dokladVI.Zakazka
        End If

        ' Without both a job and a warehouse, nothing is queried and the grid stays empty.
        If pripad IsNot Nothing AndAlso sklad IsNot Nothing Then

            Dim listOid As List(Of Guid)
            ' The wider query takes every card of the warehouse whose job belongs to the same
            ' organization as the selected job; the narrower one takes only the selected job's
            ' cards.
            If zobrazvsetky Then
                listOid = (From kar In Uow.Query(Of tKartaStavPripad)
                           Where (kar.Karta.Sklad.Oid = sklad.Oid And kar.Pripad.Organizacia.Oid = pripad.Organizacia.Oid)
                           Select kar.Oid).ToList

            Else
                listOid = (From kar In Uow.Query(Of tKartaStavPripad)
                           Where (kar.Karta.Sklad.Oid = sklad.Oid And kar.Pripad.Oid = pripad.Oid)
                           Select kar.Oid).ToList

            End If

            If listOid IsNot Nothing Then
                ' Recalculation runs in its own unit of work, so its commits do not carry any
                ' pending changes of Uow.
                Dim uowTemp As New UnitOfWorkEcoSun(ADE)
                Try
                    ' Only the "no change" level is replaced, and only when the global setting is
                    ' positive; any explicit level from the caller wins.
                    If CenovaHladina = eCenovaHladina.Nemeniť_cenovú_hladinu AndAlso uowTemp.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZapozicneDenZaCenu > 0 Then
                        CenovaHladina = uowTemp.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZapozicneDenZaCenu
                    End If

                    For Each oid As Guid In listOid
                        Dim oTempKar = CType(uowTemp.GetObjectByKey(GetType(tKartaStavPripad), oid), tKartaStavPripad)
                        If oTempKar IsNot Nothing Then
                            ' Each card is recalculated to DatumZapozicky and committed at once,
                            ' before Uow reads it below.
                            oTempKar.PrepocetJednejKomplet(DatumZapozicky)
                            uowTemp.CommitChanges()
                        Else
                            ' A key no longer found in the temporary session gives no row.
                            Continue For
                        End If
                        ' Rows bind to the Uow instance of the record, so the grid and Generovat
                        ' work in the form's own session.
                        Dim karObj = CType(Uow.GetObjectByKey(GetType(tKartaStavPripad), oid), tKartaStavPripad)
                        KartaStavPripadStav = New tKartaStavPripad.tGenerovanieZakazky(Uow)
                        KartaStavPripadStav.KartaStavPripad = karObj
                        ' Quantity starts at the full current state; the user lowers it in the
                        ' grid.
                        KartaStavPripadStav.Kusy = karObj.Stav
                        KartaStavPripadStav.PoslednyPohyb = DajPoslednyPohyb(KartaStavPripadStav, karObj)
                        ' Price is computed only for a real price level. For Welsalio or Bratetra,
                        ' a price of 300 and TagNum1 of 50 give 300 / 30 / 100 * 50 = 5. For
                        ' Welbenex the result is 10, otherwise the full 300.
                        If CenovaHladina > eCenovaHladina.Nemeniť_cenovú_hladinu Then
                            If AplikaciaData.SpolocneAppData.Welsalio Or AplikaciaData.SpolocneAppData.Bratetra Then
                                KartaStavPripadStav.ZapozicnaCena = KartaStavPripadStav.KartaStavPripad.Karta.DajCenuPredajnu(DatumZapozicky, CenovaHladina, False) / 30 / 100 * KartaStavPripadStav.KartaStavPripad.TagNum1
                            ElseIf AplikaciaData.SpolocneAppData.Welbenex Then
                                KartaStavPripadStav.ZapozicnaCena = KartaStavPripadStav.KartaStavPripad.Karta.DajCenuPredajnu(DatumZapozicky, CenovaHladina, False) / 30
                            Else
                                KartaStavPripadStav.ZapozicnaCena = KartaStavPripadStav.KartaStavPripad.Karta.DajCenuPredajnu(DatumZapozicky, CenovaHladina, False)
                            End If
                        End If
                        Zoznam.Add(KartaStavPripadStav)
                    Next

                Finally
                    ' Dispose runs even if a recalculation or commit throws, but rows added before
                    ' the failure remain in Zoznam.
                    uowTemp?.Dispose()
                End Try

            End If

        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Nájde posledný príjem ale neberie ohľad na dobiehanie zákazky pri jej čiastočne vyskladňovaní. Čiže stále beriem, 
    ''' že príjem je z predchádzajúceho roka a odovzdané je z aktuálneho. Ale to je podmienka príliš obmedzujúca pre výpožičky, 
    ''' kde dokladajú cez DFA deň výpožičky a ten hádže do skoršieho obdobia. Takže nemôzem zobrať len rok nájdenej karty, 
    ''' pri prenose na prevodku, ale musím prejsmť aj predchádzajúce roky, aj keď je mi jasné prečo to nefunguje rovnako ako vo VI. 
    ''' </summary>
    Private Function DajPoslednyPohyb(Polozka As tKartaStavPripad.tGenerovanieZakazky, karObj As tKartaStavPripad) As Date
        Dim query As Date
        ' Years are ordered by name descending as strings, and the first year with a match wins.
        ' If no year has one, the result is Nothing, that is Date.MinValue.
        For Each itemRok As String In (From Roky In Uow.Query(Of tUctovnyRok)() Select Roky.Nazov Order By Nazov Descending).ToList

            ' Each year's movements are read through that year's own unit of work obtained from
            ' DajUowRoka.
            Dim startUOW As UnitOfWorkEcoSun = DatoveFunkcieEcosun.DajUowRoka(itemRok, Uow, False, "1")

            query = GetLPoslednyPrijem(karObj, startUOW)
            If query <> Nothing Then
                Return query
            End If

        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Latest document date among this card's lines that move stock, belong to VE documents of the
    ''' card's job and have DL set.
    ''' </summary>
    Private Function GetLPoslednyPrijem(karObj As tKartaStavPripad, luow As UnitOfWorkSun) As DateTime
        Dim query = From p In luow.Query(Of tPolFS)
                      Where (p.SkladKarta.Oid = karObj.Karta.Oid) AndAlso
                            (p.Prijem_mj <> 0 Or p.Vydaj_mj <> 0) AndAlso
                            (p.DokladFS.Tpoh = eTPoh.VE Or p.DokladFS.Tpoh = eTPoh.VE) AndAlso
                            (p.DokladFS.Zakazka.Oid = karObj.Pripad.Oid) AndAlso
                            (p.DokladFS.DL)
                      Select x = p.DokladFS.Datum
        Return query.Max
    End Function
    ''' <summary>
    ''' Configures the grid as read-only without new-row or double-click handling, binds Zoznam,
    ''' then fills it.
    ''' </summary>
    Private Sub PriradDataSourceZoznam()

        UPanelGridZoznam.ZobrazitBarNadpis = False
        If Not Prezentator Then
            UPanelGridZoznam.SchovajToolbar(False)
        End If
        UPanelGridZoznam.ZakazEdit = True
        UPanelGridZoznam.NechcemNovyDvojklik = True
        UPanelGridZoznam.NieBaseGridDvojklik = True
        ' Binding has to happen before NaplnZoznam so that the added rows appear in the grid.
        UPanelGridZoznam.InitAsParent(Zoznam, Nothing, AplikaciaWin, False, False, Nothing)

        NaplnZoznam()

    End Sub
    ''' <summary>
    ''' Document mode only, since it writes into dokladVI. Rows are validated into up to three
    ''' lists, with every decision logged to the Info window.
    ''' </summary>
    Private Sub Generovat()
        Dim polozka As tKartaStavPripad.tGenerovanieZakazky

        Dim zakazka As tPripad = Nothing
        If Prezentator Then
            zakazka = BSearchLookUpEditLinqZakazky.EditValueObject
        Else
            zakazka = dokladVI.Zakazka
        End If

        Dim PolozkyDokladVI As New List(Of tKartaStavPripad.tGenerovanieZakazky)
        Dim PolozkyFaWelsalio As New List(Of tKartaStavPripad.tGenerovanieZakazky)
        Dim PolozkySrot As New List(Of tKartaStavPripad.tGenerovanieZakazky)
        Me.Cursor = Cursors.WaitCursor

        Info.ListInicializacia("Generovanie zapožičaných kariet", "Zoznam skontrolovaných kariet:", True, Integer.MinValue, Integer.MaxValue)
        Info.OknoList.StartPosition = FormStartPosition.CenterScreen
        Info.OknoList.ShowInTaskbar = True

        Application.DoEvents()

        ' Rows are read through the grid view by row handle, so the grid's current rows drive
        ' generation rather than Zoznam directly.
        For i = 0 To UPanelGridZoznam.GridView.DataRowCount - 1
            polozka = UPanelGridZoznam.GridView.GetRow(i)

            ' Quantity is capped at the card's state. For example, 12 entered against a state of
            ' 10 becomes 10.
            If polozka.Kusy > 0 Then
                'Kontrolujeme počet karty a zákazku
                If polozka.Kusy > polozka.KartaStavPripad.Stav Then polozka.Kusy = polozka.KartaStavPripad.Stav
                ' Rows of another job are refused. When the document has no job, this check is
                ' skipped and every row passes.
                If zakazka IsNot Nothing AndAlso polozka.KartaStavPripad.Pripad.Oid <> zakazka.Oid Then
                    Info.ListRiadokPridat(DXErrorProvider.ErrorType.Critical, $"Karta {polozka.KartaStavPripad.Karta.Katalog.Cislo}: je z inej zákazky, položka nebola pridaná.", String.Empty)
                Else
                    PolozkyDokladVI.Add(polozka)
                    Info.ListRiadokPridat(DXErrorProvider.ErrorType.Information, $"Karta {polozka.KartaStavPripad.Karta.Katalog.Cislo} bola pridaná k položkám dokladu.", String.Empty)
                End If
            End If

            ' Damaged and scrapped quantities are handled for Welsalio only, and regardless of
            ' whether Kusy was positive.
            If AplikaciaData.SpolocneAppData.Welsalio Then

                ' Damaged pieces get only what Kusy leaves: with a state of 10 and Kusy 6, an
                ' entry of 5 becomes 4.
                If polozka.KusyPoskodene > 0 Then
                    'Kontrolujeme počet karty a zákazku
                    If polozka.KusyPoskodene > polozka.KartaStavPripad.Stav - polozka.Kusy Then polozka.KusyPoskodene = polozka.KartaStavPripad.Stav - polozka.Kusy
                    If zakazka IsNot Nothing AndAlso polozka.KartaStavPripad.Pripad.Oid <> zakazka.Oid Then
                        Info.ListRiadokPridat(DXErrorProvider.ErrorType.Critical, $"Karta {polozka.KartaStavPripad.Karta.Katalog.Cislo}: je z inej zákazky, položka nebola pridaná na prevodku.", String.Empty)
                    Else
                        PolozkyFaWelsalio.Add(polozka)
                        Info.ListRiadokPridat(DXErrorProvider.ErrorType.Information, $"Karta {polozka.KartaStavPripad.Karta.Katalog.Cislo} bola pridaná na prevodku.", String.Empty)
                    End If
                End If

                ' Scrap gets what remains after both: state 10, Kusy 6, damaged 3 and scrap 4 give
                ' a scrap of 1.
                If polozka.KusySrot > 0 Then
                    'Kontrolujeme počet karty a zákazku
                    If polozka.KusySrot > polozka.KartaStavPripad.Stav - polozka.Kusy - polozka.KusyPoskodene Then polozka.KusySrot = polozka.KartaStavPripad.Stav - polozka.Kusy - polozka.KusyPoskodene
                    If zakazka IsNot Nothing AndAlso polozka.KartaStavPripad.Pripad.Oid <> zakazka.Oid Then
                        Info.ListRiadokPridat(DXErrorProvider.ErrorType.Critical, $"Karta {polozka.KartaStavPripad.Karta.Katalog.Cislo}: je z inej zákazky, položka nebola pridaná na prevodku.", String.Empty)
                    Else
                        PolozkySrot.Add(polozka)
                        Info.ListRiadokPridat(DXErrorProvider.ErrorType.Information, $"Karta {polozka.KartaStavPripad.Karta.Katalog.Cislo} bola pridaná na prevodku.", String.Empty)
                    End If
                End If

            End If

        Next
        ' Plain copy of the accepted rows; lines are created in grid order.
        Dim polozkyZoskupene = PolozkyDokladVI.Select(Function(pol) pol).ToList()
        Dim p As tPolFS
        For Each polozka In polozkyZoskupene
            ' Lines are created in the document's own session so they can be added to its Polozky.
            p = New tPolFS(dokladVI.Uow)
            CType(dokladVI, tDokladFS).Polozky.Add(p)
            ' The card is matched by catalog item in the document's Sklad, not in the warehouse of
            ' the listed card.
            p.SkladKarta = dokladVI.Uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Oid= ?  and Sklad.Oid= ? ", polozka.KartaStavPripad.Karta.Katalog.Oid, CType(dokladVI, tDokladPIVI).Sklad.Oid))
            ' Quantities are written negative: Kusy 4 gives Vydaj -4.
            p.Vydaj = -polozka.Kusy
            p.Vydaj_mj = -polozka.Kusy
            p.MJ = p.SkladKarta.Katalog.MJ
        Next

        If AplikaciaData.SpolocneAppData.Welsalio Then
            Dim uowFaWelsalio As UnitOfWorkEcoSun
            Dim FaWelsalio As tDokladVI

            'Ak s jsú položky ktoré sú poškodené, tak vytvárame novú vydajku na zákazku s odpočtom daných kusov. Vydajka bude hladné.                                              
            Dim [Date] As DateTime = dokladVI.Datum
            Dim ZakazkaOid As Guid = dokladVI.Zakazka.Oid
            ' Flags set by member name on the main document; the extra documents are linked to it
            ' below through their Oids.
            dokladVI.SetMemberValue("JeHlavny", True)
            If PolozkyFaWelsalio.Count > 0 Then

                ' A separate unit of work per extra document, since XPO objects cannot be assigned
                ' across sessions; the job is therefore reloaded by Oid.
                uowFaWelsalio = New UnitOfWorkEcoSun(AplikaciaData)
                FaWelsalio = New tDokladVI(uowFaWelsalio)
                FaWelsalio.Oid = Guid.NewGuid()
                With FaWelsalio
                    Dim typDokladu = CType(uowFaWelsalio.FindObject(GetType(tDokladTyp), CriteriaOperator.Parse("Kod = ?", "253-00")), tDokladTyp)
                    Dim sklad1 = CType(uowFaWelsalio.FindObject(GetType(tSklad), CriteriaOperator.Parse("Cislo = 20")), tSklad)
                    Dim sklad2 = CType(uowFaWelsalio.FindObject(GetType(tSklad), CriteriaOperator.Parse("Cislo = 08")), tSklad)
                    Dim sklad3 = CType(uowFaWelsalio.FindObject(GetType(tSklad), CriteriaOperator.Parse("Cislo = 09")), tSklad)
                    ' Counter-warehouse 08 is used when the main document's warehouse number is
                    ' "01", and 09 otherwise.
                    Dim Protisklad As tSklad = If(dokladVI.Sklad.Cislo = "01", sklad2, sklad3)
                    CType(FaWelsalio, tDoklad).Typ = typDokladu
                    CType(FaWelsalio, tDokladPIVI).Sklad = sklad1
                    CType(FaWelsalio, tDokladPIVI).Protisklad = Protisklad
                    CType(FaWelsalio, tDoklad).Zakazka = CType(uowFaWelsalio.FindObject(GetType(tPripad), CriteriaOperator.Parse("Oid = ?", ZakazkaOid)), tPripad)
                    CType(FaWelsalio, tDokladFenrevelShop).Datum = [Date]
                End With

                ' The new document's Oid is assigned up front, so the main document can reference
                ' it before anything is saved.
                dokladVI.SetMemberValue("DokladPoskodene", FaWelsalio.Oid)
                For Each polozka In PolozkyFaWelsalio
                    p = New tPolFS(uowFaWelsalio)
                    CType(FaWelsalio, tDokladFS).Polozky.Add(p)
                    p.SkladKarta = uowFaWelsalio.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Oid= ?  and Sklad.Oid= ? ", polozka.KartaStavPripad.Karta.Katalog.Oid, CType(FaWelsalio, tDokladPIVI).Sklad.Oid))
                    ' Damaged pieces are issued from warehouse 20 with positive quantities, unlike
                    ' the negative lines of the main document.
                    p.Vydaj = polozka.KusyPoskodene
                    p.Vydaj_mj = polozka.KusyPoskodene
                    p.MJ = p.SkladKarta.Katalog.MJ
                Next

                ' A unit of work is handed over only if its document got lines.
                If CType(FaWelsalio, tDokladFS).Polozky.Count > 0 Then zoznamUowPrePoskodeneKusy.Add(uowFaWelsalio)

            End If

            ' Scrap produces two documents, each in its own unit of work and each referenced from
            ' the main document.
            If PolozkySrot.Count > 0 Then


                'Zošrotované
                Dim uowSrot As UnitOfWorkEcoSun
                Dim Srot As tDokladVI

                uowSrot = New UnitOfWorkEcoSun(AplikaciaData)
                Srot = New tDokladVI(uowSrot)
                Srot.Oid = Guid.NewGuid()
                With Srot
                    Dim typDokladu = CType(uowSrot.FindObject(GetType(tDokladTyp), CriteriaOperator.Parse("Kod = ?", "253-00")), tDokladTyp)
                    Dim sklad2 = CType(uowSrot.FindObject(GetType(tSklad), CriteriaOperator.Parse("Cislo = 20")), tSklad)
                    ' This is the main document's warehouse number as text, used to load the
                    ' matching warehouse in the new session.
                    Dim sklad1 = dokladVI.Sklad.Cislo
                    Dim sklad3 = CType(uowSrot.FindObject(GetType(tSklad), CriteriaOperator.Parse("Cislo = ?", sklad1)), tSklad)
                    CType(Srot, tDoklad).Typ = typDokladu
                    ' First scrap document: from the main document's warehouse to
                    ' counter-warehouse 20, type "253-00".
                    CType(Srot, tDokladPIVI).Sklad = sklad3
                    CType(Srot, tDokladPIVI).Protisklad = sklad2
                    CType(Srot, tDoklad).Zakazka = CType(uowSrot.FindObject(GetType(tPripad), CriteriaOperator.Parse("Oid = ?", ZakazkaOid)), tPripad)
                    CType(Srot, tDokladFenrevelShop).Datum = [Date]
                End With

                dokladVI.SetMemberValue("DokladSrot", Srot.Oid)
                For Each polozka In PolozkySrot
                    p = New tPolFS(uowSrot)
                    CType(Srot, tDokladFS).Polozky.Add(p)
                    p.SkladKarta = uowSrot.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Oid= ?  and Sklad.Oid= ? ", polozka.KartaStavPripad.Karta.Katalog.Oid, CType(Srot, tDokladPIVI).Sklad.Oid))
                    p.Vydaj = polozka.KusySrot
                    p.Vydaj_mj = polozka.KusySrot
                    p.MJ = p.SkladKarta.Katalog.MJ
                Next
                If CType(Srot, tDokladFS).Polozky.Count > 0 Then zoznamUowPrePoskodeneKusy.Add(uowSrot)

                ' Second document: a fresh unit of work and a new Oid, so the two scrap documents
                ' stay independent.
                uowSrot = New UnitOfWorkEcoSun(AplikaciaData)
                Srot = New tDokladVI(uowSrot)
                Srot.Oid = Guid.NewGuid()
                With Srot
                    ' Type "250-00" in warehouse 20 with no counter-warehouse, carrying the same
                    ' scrap quantities.
                    Dim typDokladu = CType(uowSrot.FindObject(GetType(tDokladTyp), CriteriaOperator.Parse("Kod = ?", "250-00")), tDokladTyp)
                    Dim sklad3 = CType(uowSrot.FindObject(GetType(tSklad), CriteriaOperator.Parse("Cislo = 20")), tSklad)
                    CType(Srot, tDoklad).Typ = typDokladu
                    CType(Srot, tDokladPIVI).Sklad = sklad3
                    CType(Srot, tDoklad).Zakazka = CType(uowSrot.FindObject(GetType(tPripad), CriteriaOperator.Parse("Oid = ?", ZakazkaOid)), tPripad)
                    CType(Srot, tDokladFenrevelShop).Datum = [Date]
                End With

                dokladVI.SetMemberValue("DokladSrot2", Srot.Oid)
                For Each polozka In PolozkySrot
                    p = New tPolFS(uowSrot)
                    CType(Srot, tDokladFS).Polozky.Add(p)
                    p.SkladKarta = uowSrot.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Oid= ?  and Sklad.Oid= ? ", polozka.KartaStavPripad.Karta.Katalog.Oid, CType(Srot, tDokladPIVI).Sklad.Oid))
                    p.Vydaj = polozka.KusySrot
                    p.Vydaj_mj = polozka.KusySrot
                    p.MJ = p.SkladKarta.Katalog.MJ
                Next
                If CType(Srot, tDokladFS).Polozky.Count > 0 Then zoznamUowPrePoskodeneKusy.Add(uowSrot)
            End If


        End If

        ' The log is shown only after all documents are prepared.
        Info.ListShowDialog(False)
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub InicializaciaData()
        ' Zoznam has to exist before PriradDataSourceZoznam binds it and fills it.
        Zoznam = New XPCollectionSun(Of tKartaStavPripad.tGenerovanieZakazky)(Uow, False)
        PriradDataSourceZoznam()
    End Sub

    Private Sub FormGenerovanieObjednavokZasoby_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Skipped in the designer, where no unit of work exists.
        If Systemove.IsDesignMode Then Exit Sub
        InicializaciaData()

        ' Document mode shows the generate group and button; selection mode shows the job and
        ' warehouse pickers instead.
        If Prezentator = False Then
            BLayoutControlGroupGener.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BLayoutControlGroupVyber.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItemGenerovat.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            BLayoutControlGroupGener.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlGroupVyber.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BLayoutControlItemGenerovat.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        End If
        UzBolLoad = True
    End Sub
    ''' <summary>
    ''' The form closes right after Generovat, even when no row was accepted.
    ''' </summary>
    Private Sub BSimpleButtonGenerovat_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGenerovat.Click
        Generovat()
        Me.Close()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shared by both lookups. Changing either one only empties the list; the user has to rebuild
    ''' it.
    ''' </summary>
    Private Sub BSearchLookUpEditLinqZakazky_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditLinqZakazky.EditValueChanged, BSearchLookUpEditLinqSklady.EditValueChanged

        If Zoznam IsNot Nothing Then
            Zoznam.RemoveAll()
        End If
    End Sub

    ''' <summary>
    ''' Recalculates every listed card without a date, committing each one separately. NaplnZoznam
    ''' then recalculates again to DatumZapozicky and reloads the rows.
    ''' </summary>
    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        Using uowPrepocet As New UnitOfWorkEcoSun(ADE)
            Dim kar As tKartaStavPripad
            For Each Polozka As tKartaStavPripad.tGenerovanieZakazky In Zoznam
                kar = uowPrepocet.GetObjectByKey(Of tKartaStavPripad)(Polozka.KartaStavPripad.Oid)
                If kar IsNot Nothing Then
                    kar.PrepocetJednejKomplet(Nothing)
                    uowPrepocet.CommitChanges()
                End If
            Next
        End Using
        NaplnZoznam()
    End Sub

    Private Sub VytvorZoznam_Click(sender As Object, e As EventArgs) Handles VytvorZoznam.Click
        NaplnZoznam()
    End Sub

    ''' <summary>
    ''' Resets only Kusy; damaged and scrap quantities keep their values.
    ''' </summary>
    Private Sub BSimpleButtonVynulovat_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVynulovat.Click
        For Each Polozka As tKartaStavPripad.tGenerovanieZakazky In Zoznam
            Polozka.Kusy = 0
        Next
    End Sub

    ''' <summary>
    ''' In selection mode the grid stays read-only and one layout item is hidden. Otherwise all
    ''' three quantity columns become editable with the same calc editor.
    ''' </summary>
    Private Sub FormZapozicky_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Prezentator = True Then
            BLayoutControlItem2.ContentVisible = False
            Exit Sub
        End If

        uPanelGrid.NastavEditovatelnyStlpec(UPanelGridZoznam, UPanelGridZoznam.jePrezeraciMod, RepositoryKusy, "Kusy")
        uPanelGrid.NastavEditovatelnyStlpec(UPanelGridZoznam, UPanelGridZoznam.jePrezeraciMod, RepositoryKusy, "KusyPoskodene")
        uPanelGrid.NastavEditovatelnyStlpec(UPanelGridZoznam, UPanelGridZoznam.jePrezeraciMod, RepositoryKusy, "KusySrot")
    End Sub
    ''' <summary>
    ''' The flag is reset right after the fill, so later refreshes return to the single-job query.
    ''' </summary>
    Private Sub BSimpleButtonVsetky_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVsetky.Click
        zobrazvsetky = True
        NaplnZoznam()
        zobrazvsetky = False
    End Sub
End Class
End Namespace
