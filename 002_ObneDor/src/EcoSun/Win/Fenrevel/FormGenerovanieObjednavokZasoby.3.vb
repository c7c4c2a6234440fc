' Builds order rows from summary cards and fills the supplier and warehouse pickers that limit
' which cards count. The supplier picker drives the rest: NaplnSklady and PridajSumarneLorreRex
' both read its checked values through DodavateliaOK. All queries run on the form's own Uow, and
' jeLenNaHlavnehoDodavatela chooses whether suppliers come from a catalog's main supplier or from
' organization relations. Stock figures must already be in zasobyLorreRex before rows are built,
' and the rows go into Zoznam.
Imports DevExpress.Utils
Imports DevExpress.Utils.Svg
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Namespace EcoSun.Win.Fenrevel
Partial Public Class FormGenerovanieObjednavokZasoby


    Inherits ObneDor.Fw.Win.bXtraForm

    Private lpom As New Pom()

    ''' <summary>
    ''' Adds one row to Zoznam for each qualifying card. Each skipped card adds a line to sprava,
    ''' which is ByRef so the caller gets the text.
    ''' </summary>
    Private Sub PridajSumarneLorreRex(karty As List(Of tKarta), org As tOrganizacia, ByRef sprava As String)
        ' Cards that appear more than once with the same Oid are handled once, using the first
        ' occurrence.
        For Each karta In karty _
                       .Where(Function(k) ObjednavkySumarnychKarietLorreRex.JeSumarna(k)) _
                       .GroupBy(Function(k) k.Oid) _
                       .Select(Function(g) g.First())

            If karta.PlatnostKarty <> ePlatnostKarty.AktualnyKontrakt Then
                Continue For
            End If

            Dim zasoba As ObjednavkySumarnychKarietLorreRex.Zasoba = Nothing
            ' Stock is looked up by card Oid; a card without an entry is reported and skipped.
            If Not Me.zasobyLorreRex.TryGetValue(karta.Oid, zasoba) Then
                sprava &= $"{karta.Katalog.Cislo}: Sumárna karta nie je v aktuálnom roku na zvolenom sklade." & vbCrLf
                Continue For
            End If

            If Not String.IsNullOrEmpty(zasoba.Chyba) Then
                sprava &= $"{karta.Katalog.Cislo}: {zasoba.Chyba}" & vbCrLf
                Continue For
            End If

            ' Disponibilný stav sa riadi zaškrtávacími položkami rezervácií/kontraktu.
            ' V režime sumy skladov alebo predaja za dni dopyt rátame per karta, ale stav pre objednávku je vždy per
            ' sklad/karta; preto takéto kombinácie neskladajme do jednej objednávky.
            If NepodporovanyRezimLorreRex() Then
                sprava &= $"{karta.Katalog.Cislo}: Sumárne karty sa objednávajú podľa limitov samostatne za sklad. Vypnite predaj za dni, režim rezervácií a súčet skladov." & vbCrLf
                Continue For
            End If

            Dim disponibilneMnozstvo As Decimal = ObjednavkySumarnychKarietLorreRex.Disponibilne(
                zasoba.Stav,
                zasoba.Rezervovane,
                zasoba.Kontrahovane,
                BCheckEditNeuvazovatRezervacie.Checked,
                BCheckEditNeuvazovatKontrahovane.Checked)

            Dim mnozstvo As Decimal = ObjednavkySumarnychKarietLorreRex.Vypocitaj(
                karta.SpodnyLimit,
                karta.DoporucZasoba,
                disponibilneMnozstvo,
                BCheckEditObjednavatAkMinimalne.Checked)

            ' When "show all" is checked, zero or negative quantities still produce a row.
            If mnozstvo <= 0 AndAlso Not BCheckEditZobrazitVsetky.Checked Then
                Continue For
            End If

            If karta.MjPreObjednavky IsNot Nothing Then
                ' Rounds up to a whole multiple of the ordering unit, e.g. 7 with Konstanta 5
                ' gives Ceiling(1.4) * 5 = 10.
                mnozstvo = Math.Ceiling(mnozstvo / karta.MjPreObjednavky.Konstanta) * karta.MjPreObjednavky.Konstanta
            End If

            ' Skips a card whose main supplier is one of the checked suppliers but is not org.
            ' AndAlso makes sure the right side, which is not null-safe, runs only after the left
            ' side matched.
            If Me.DodavateliaOK.Contains(If(karta.Katalog.HlavnyDodavatel?.Organizacia?.Oid, Guid.Empty)) AndAlso org.Oid <> karta.Katalog.HlavnyDodavatel.Organizacia.Oid Then
                Continue For
            End If

            ' Stores the raw stock, reserved and contracted figures next to the computed
            ' availability. Prijemca stays Nothing when the warehouse has no HS, plant or billing
            ' address.
            Dim zasobyPolozka As New tGenerovanieObjednavokZasobyPolozka(Me.Uow) With {
                    .Karta = karta,
                    .Organizacia = org,
                    .Prijemca = karta.Sklad.HS?.Prevadzka?.FakturacnaAdresa,
                    .StavMaterialu = zasoba.Stav,
                    .RezervovaneMaterialu = zasoba.Rezervovane,
                    .KontrahovaneMaterialu = zasoba.Kontrahovane,
                    .DostupneMaterialu = disponibilneMnozstvo,
                    .Kusy = mnozstvo
                }

            Me.Zoznam.Add(zasobyPolozka)
        Next
    End Sub

    ''' <summary>
    ''' Clears both pickers. RefreshEditValue makes the shown check marks match the empty value.
    ''' </summary>
    Private Sub ZrusZvolenychDodavatelovASklady()
        BCheckedComboBoxEditSklad.EditValue = ""
        BCheckedComboBoxEditSklad.RefreshEditValue()

        BCheckedComboBoxEditDodavatel.EditValue = ""
        BCheckedComboBoxEditDodavatel.RefreshEditValue()
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' All later queries in this form use the unit of work created here from the application's data
    ''' context.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWinEcoSun, lpanel As uPanelGrid)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        panel = lpanel
        AWE = lAplikaciaWin
        ADE = AWE.AplikaciaDataEcoSun
        Uow = New UnitOfWorkEcoSun(ADE)
    End Sub


    ''' <summary>
    ''' Reads the picker's comma-separated Guid text, e.g. "x, y" split on commas and trimmed into
    ''' two Guids. Empty text gives an empty list, and a part that is not a Guid makes Guid.Parse
    ''' throw.
    ''' </summary>
    Private Function VratZafajknute(pCombo As bCheckedComboBoxEdit) As List(Of Guid)
        Dim vrat As New List(Of Guid)
        Dim sel As String = pCombo.EditValue.ToString()
        If sel.IsEmpty() Then Return vrat
        Dim v = sel.Split(","c)
        For Each lS As String In v
            vrat.Add(Guid.Parse(lS.Trim()))
        Next

        Return vrat
    End Function

    ''' <summary>
    ''' Parsed again on every access, so it always shows the current check state.
    ''' PridajSumarneLorreRex reads it once for each card.
    ''' </summary>
    Private ReadOnly Property DodavateliaOK() As List(Of Guid)
        Get
            Return VratZafajknute(Me.BCheckedComboBoxEditDodavatel)
        End Get
    End Property

    Private ReadOnly Property SkladyOK() As List(Of Guid)
        Get
            Return VratZafajknute(Me.BCheckedComboBoxEditSklad)
        End Get
    End Property


    ''' <summary>
    ''' Duplicates are removed with Distinct in the query, and the result is then sorted by name in
    ''' memory.
    ''' </summary>
    Private Sub NaplnOrganizacie()
        If Me.jeLenNaHlavnehoDodavatela Then
            Me.Dodavatelia = New XPQuery(Of tKatalog)(Me.Uow).Where(Function(kat) kat.HlavnyDodavatel.Organizacia IsNot Nothing).Select(Function(kat) kat.HlavnyDodavatel.Organizacia).Distinct().ToList
        Else
            Me.Dodavatelia = New XPQuery(Of tOrganizaciaRelacia)(Me.Uow).Where(Function(rel) rel.Organizacia IsNot Nothing).Select(Function(rel) rel.Organizacia).Distinct().ToList
        End If


        Me.Dodavatelia = Me.Dodavatelia.OrderBy(Function(x) x.Nazov).ToList
    End Sub

    Private Sub NaplnSklady()
        Dim skhelp As New List(Of tSklad)
        Me.Sklady = New List(Of tSklad)
        Dim sAll = New List(Of tSklad)

        ' For each checked supplier, collects the warehouses of cards linked to that supplier. A
        ' warehouse shared by several suppliers is added only once.
        For Each Dodavatel As Guid In Me.DodavateliaOK
            If Me.jeLenNaHlavnehoDodavatela Then
                skhelp = New XPQuery(Of tKarta)(Me.Uow).Where(Function(kar) kar.Katalog.HlavnyDodavatel.Organizacia.Oid = Dodavatel).Select(Function(kar) kar.Sklad).ToList
            Else
                Dim katy = New XPQuery(Of tOrganizaciaRelacia)(Me.Uow).Where(Function(rel) rel.Organizacia.Oid = Dodavatel).Select(Function(rel) rel.Katalog.Oid).ToList
                Dim lenOneZasoby As List(Of Guid)
                skhelp = New List(Of tSklad)
                ' Catalog ids are sent in batches of 2000 to keep each Contains list bounded. With
                ' 4500 ids, batches start at 0, 2000 and 4000 and hold 2000, 2000 and 500 ids.
                For i As Integer = 0 To katy.Count Step 2000
                    lenOneZasoby = katy.Select(Function(s) s).Skip(i).Take(2000).ToList
                    skhelp.AddRange(New XPQuery(Of tKarta)(Me.Uow).Where(Function(k) lenOneZasoby.Contains(k.Katalog.Oid)).Select(Function(k) k.Sklad).ToList)
                Next


            End If

            For Each sklad In skhelp
                If Not sAll.Contains(sklad) Then sAll.Add(sklad)
            Next
        Next
        ' Sklady is rebuilt from scratch and ordered by warehouse number before it is bound.
        Me.Sklady.AddRange(sAll.OrderBy(Function(x) x.Cislo))

        PriradDataSourceSklady()


    End Sub


End Class
End Namespace
