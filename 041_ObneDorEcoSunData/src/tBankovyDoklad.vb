' Persistent XPO business object for one bank statement: its bank, date, document kind and number,
' debit and credit totals in base and foreign (CM) currency, and an aggregated collection of item
' rows. Opening and closing balances are derived by querying earlier statements of the same bank.
' Changes to bank and date drive automatic numbering through OnChanged, and saving assigns a
' number to new records, recomputes totals from the items, sets a flag on the bank, and afterwards
' can renumber items through a separate unit of work. Auto pre-posting matches items to rules by
' partner IBAN or statement text, and posting generation builds two ledger entries per item in the
' Kontacie collection.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations.Schema
Imports LinqToDB.Common
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data.XpoEcoSunRocna

<Aplikacia(eAplikaciaTyp.EsCKasa)>
<VXOznac(VXOznacAttribute.TypOznacovaniaVX.zCrt_UprTyp_CisRad)>
<NazovTabulky("Bankový výpis", "Bankové výpisy")>
Public Class tBankovyDoklad
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' Callback slot for the editing UI; FormFunctionsRelease sets it back to Nothing so the object
    ''' stops holding the form's delegate.
    ''' </summary>
    Public FuncAktualizujUI As Func(Of Boolean) = Nothing

    <NonPersistent>
    Public Shared EditForm As Type

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)

        ' The validator is registered through the global registry, and the provider it returns is
        ' what InitValidator attaches to this instance.
        Dim validatorProvider = ObneDor.Fw.Data.ValidatorGlobal.PridajValidator(New tBankovyDokladValidator)
        InitValidator(validatorProvider)

    End Sub


    Private _banka As tBanka
    <DXDisplayName(GetType(tBankovyDoklad), "EcoSunDataRes", "Banka", "Banka")>
    Public Property Banka As tBanka
        Get
            Return _banka
        End Get
        Set(value As tBanka)
            ' SetPropertyValue raises OnChanged, where assigning a non-null bank also resets
            ' DruhDokladu and CisloDokladu from that bank.
            SetPropertyValue("Banka", _banka, value)
        End Set
    End Property

    Private _datum As Date
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tBankovyDoklad), "EcoSunDataRes", "Datum", "Dátum")>
    Public Property Datum As Date
        Get
            Return _datum
        End Get
        Set(value As Date)
            ' Besides storing the date, a change here triggers renumbering in OnChanged once a
            ' bank is set, and the date is the cutoff used by the balance queries.
            SetPropertyValue("Datum", _datum, value)
        End Set
    End Property

    Private _druhDokladu As tDruhUctDokladu
    <DXDisplayName(GetType(tBankovyDoklad), "EcoSunDataRes", "DruhDokladu", "Druh dokladu")>
    <Persistent("DruhUctDokladu")>
    Public Property DruhDokladu As tDruhUctDokladu
        Get
            Return _druhDokladu
        End Get
        Set(value As tDruhUctDokladu)
            SetPropertyValue("DruhDokladu", _druhDokladu, value)
        End Set
    End Property

    Private _cisloDokladu As Long
    <DevExpress.Utils.Filtering.FilterLookup()>
    <DXDisplayName(GetType(tBankovyDoklad), "EcoSunDataRes", "CisloDokladu", "Číslo dokladu")>
    Public Property CisloDokladu As Long
        Get
            Return _cisloDokladu
        End Get
        Set(value As Long)
            ' For an existing statement not yet linked to a journal document, a change here is
            ' copied to the linked payment documents by OnChanged.
            SetPropertyValue("CisloDokladu", _cisloDokladu, value)
        End Set
    End Property


    ''' <summary>
    ''' Filled from items with negative Ciastka summed as they are, so Debet holds zero or a
    ''' negative total and is added, not subtracted, in the balance formulas.
    ''' </summary>
    Private _debet As Decimal
    <DXDisplayName(GetType(tBankovyDoklad), "EcoSunDataRes", "Debet", "Debet")>
    Public Property Debet As Decimal
        Get
            Return _debet
        End Get
        Set(value As Decimal)
            SetPropertyValue("Debet", _debet, value)
        End Set
    End Property

    ''' <summary>
    ''' Sum of the positive item amounts, so it is zero or positive.
    ''' </summary>
    Private _kredit As Decimal
    <DXDisplayName(GetType(tBankovyDoklad), "EcoSunDataRes", "Kredit", "Kredit")>
    Public Property Kredit As Decimal
        Get
            Return _kredit
        End Get
        Set(value As Decimal)
            SetPropertyValue("Kredit", _kredit, value)
        End Set
    End Property

    Private _staryZostatok As Decimal
    <ShowInGrid(InGrid.Ano)>
    Public ReadOnly Property StaryZostatok As Decimal
        Get
            ' Opening balance is the bank's PocStav plus the Kredit and Debet totals of all
            ' statements of the same bank dated strictly before this one; statements on the same
            ' date are excluded. Example: PocStav 1000, earlier Kredit 500 and Debet -200 gives
            ' 1300. The result is cached in the field, but zero also means not yet computed, so a
            ' true zero balance is queried again on every read. Banka must be set because PocStav
            ' is read directly.
            If _staryZostatok = Decimal.Zero Then
                _staryZostatok =
                    Banka.PocStav +
                    New XPQuery(Of tBankovyDoklad)(Uow) _
                    .Where(Function(q) q.Banka Is Me.Banka And q.Datum < Me.Datum) _
                    .Sum(Function(x) x.Kredit) +
                    New XPQuery(Of tBankovyDoklad)(Uow) _
                    .Where(Function(q) q.Banka Is Me.Banka And q.Datum < Me.Datum) _
                    .Sum(Function(x) x.Debet)
            End If

            Return _staryZostatok
        End Get
    End Property

    Private _novyZostatok As Decimal
    <ShowInGrid(InGrid.Ano)>
    Public ReadOnly Property NovyZostatok As Decimal
        Get
            ' Not cached; e.g. opening 1300 with Kredit 400 and Debet -150 gives 1550.
            Return StaryZostatok + Kredit + Debet
        End Get
    End Property

    Private _staryZostatokCM As Decimal
    <ShowInGrid(InGrid.Ano)>
    Public ReadOnly Property StaryZostatokCM As Decimal
        Get
            ' Statements of a bank that is not a foreign-currency bank report zero here without
            ' running the queries.
            If Not Banka.Devizova Then Return 0
            If _staryZostatokCM = Decimal.Zero Then
                ' Same formula as StaryZostatok, but from the bank's PocStavCM and the earlier
                ' statements' CM totals; a cached zero is likewise recomputed on the next read.
                _staryZostatokCM =
                    Banka.PocStavCM +
                    New XPQuery(Of tBankovyDoklad)(Uow) _
                    .Where(Function(q) q.Banka Is Me.Banka And q.Datum < Me.Datum) _
                    .Sum(Function(x) x.KreditCM) +
                    New XPQuery(Of tBankovyDoklad)(Uow) _
                    .Where(Function(q) q.Banka Is Me.Banka And q.Datum < Me.Datum) _
                    .Sum(Function(x) x.DebetCM)
            End If

            Return _staryZostatokCM
        End Get
    End Property

    <ShowInGrid(InGrid.Ano)>
    Public ReadOnly Property NovyZostatokCM As Decimal
        Get
            If Not Banka.Devizova Then Return 0
            ' The closing foreign-currency balance follows the same rule as NovyZostatok, using
            ' the CM fields.
            Return StaryZostatokCM + KreditCM + DebetCM
        End Get
    End Property


    Private _debetCM As Decimal
    <DXDisplayName(GetType(tBankovyDoklad), "EcoSunDataRes", "DebetCM", "Debet CM")>
    Public Property DebetCM As Decimal
        Get
            Return _debetCM
        End Get
        Set(value As Decimal)
            SetPropertyValue("DebetCM", _debetCM, value)
        End Set
    End Property

    Private _kreditCM As Decimal
    <DXDisplayName(GetType(tBankovyDoklad), "EcoSunDataRes", "KreditCM", "Kredit CM")>
    Public Property KreditCM As Decimal
        Get
            Return _kreditCM
        End Get
        Set(value As Decimal)
            SetPropertyValue("KreditCM", _kreditCM, value)
        End Set
    End Property

    Private _oznacX As String
    ''' <summary>
    ''' Limited to a single character and indexed; the display caption is taken from the tDoklad
    ''' resource entry.
    ''' </summary>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "OznacX", "Označ X")>
    <Size(1)>
    <Indexed()>
    <ShowInGrid(InGrid.Ano)>
    <GroupField("Príznaky")>
    Public Property OznacX As String
        Get
            Return _oznacX
        End Get
        Set(value As String)
            SetPropertyValue("OznacX", _oznacX, value)
        End Set
    End Property

    Private _DennikDoklad As tDennikDoklad
    ''' <summary>
    ''' When this link is set, OnChanged no longer copies number changes to the items' payment
    ''' documents.
    ''' </summary>
    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "DennikDoklad", "Denník doklad")>
    <Nekopirovat>
    Public Property DennikDoklad As tDennikDoklad
        Get
            Return _DennikDoklad
        End Get
        Set(value As tDennikDoklad)
            SetPropertyValue("DennikDoklad", _DennikDoklad, value)
        End Set
    End Property


    Private _Zauct As Boolean
    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "ZauctBD", "Zaúčt.BD")>
    <Nekopirovat>
    Public Property Zauct As Boolean
        Get
            Return _Zauct
        End Get
        Set(value As Boolean)
            SetPropertyValue("Zauct", _Zauct, value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated association: the items belong to this statement, so XPO deletes them together
    ''' with it.
    ''' </summary>
    <Aggregated,
     Association("BankaDok-Pol", GetType(tBankovyDokladPol))>
    Public ReadOnly Property Polozky As XPCollectionSun
        Get
            Return GetCollection("Polozky")
        End Get
    End Property

    ''' <summary>
    ''' Not stored in the database; PrecislovanieDokladu reads it after a save to decide whether
    ''' items are renumbered.
    ''' </summary>
    Private _precislujDoklad As Boolean
    <NonPersistent>
    Public Property PrecislujDoklad As Boolean
        Get
            Return _precislujDoklad
        End Get
        Set(value As Boolean)
            SetPropertyValue("PrecislujDoklad", _precislujDoklad, value)
        End Set
    End Property

    Protected Overrides Function CreateCollection(prop As DevExpress.Xpo.Metadata.XPMemberInfo) As XPCollection
        Dim ret As XPCollection = MyBase.CreateCollection(prop)
        ' Only the item collection gets the fixed ascending sort by Polozka; other collections
        ' keep the base class behaviour.
        If prop.Name = "Polozky" Then
            'v "KontaceBP" pomocou SortProperty/SortingCollection vypnut zoradovanie, kedze vzdy samo prepisalo TTAutoIncrement ako identifikaciu zaznamu (zle zoradene polozky)
            Dim sort As New SortingCollection()
            sort.Add(New SortProperty("Polozka", DevExpress.Xpo.DB.SortingDirection.Ascending))
            CType(ret, XPBaseCollection).Sorting = sort
        End If

        Return ret
    End Function


    Public Sub AktualizujDebetKredit()
        ' Deleted items are included in the loop as well, and this setting stays on the collection
        ' after the method returns, affecting later enumerations of Polozky.
        CType(Polozky, XPBaseCollection).SelectDeleted = True
        Dim deb As Decimal
        Dim debCM As Decimal
        Dim kred As Decimal
        Dim kredCM As Decimal
        For Each item As tBankovyDokladPol In Polozky
            ' Negative amounts go to the debit totals and positive ones to the credit totals; zero
            ' amounts touch neither. The CM totals here are accumulated from Ciastka as well.
            If item.Ciastka < 0 Then
                deb = deb + item.Ciastka
                debCM = debCM + item.Ciastka
            End If
            If item.Ciastka > 0 Then
                kred = kred + item.Ciastka
                kredCM = kredCM + item.Ciastka
            End If
        Next
        Debet = deb
        DebetCM = debCM
        Kredit = kred
        KreditCM = kredCM
    End Sub

    ''' <summary>
    ''' For each item a pre-posting rule is looked up; a found rule sets the item's PredkontaciaPU
    ''' and lets the item fill itself from it. When the rule has ZlucitPolozky and an earlier
    ''' accepted item resolves to the same rule, the amount is added to that item and the current
    ''' one is queued for deletion. Example: items of 100 and 50 under one merging rule leave a
    ''' single item of 150. Only unmerged items join the accepted list, so each merging rule keeps
    ''' one surviving item.
    ''' </summary>
    Public Sub PredkontujHB()
        Dim PolozkyNaVymazanie As New List(Of tBankovyDokladPol)
        Dim PredkontovaneOK As New List(Of tBankovyDokladPol)
        For Each polozka As tBankovyDokladPol In Polozky
            Dim predk As tPredkontaciaHB = GetPredkontHB(polozka)
            If predk IsNot Nothing Then
                polozka.PredkontaciaPU = predk.PredkontaciaPU
                polozka.NastavPodlaPredkontacie()
                For Each polOK In PredkontovaneOK
                    If predk.ZlucitPolozky AndAlso predk.Equals(GetPredkontHB(polOK)) Then
                        polOK.Ciastka = polOK.Ciastka + polozka.Ciastka
                        PolozkyNaVymazanie.Add(polozka)
                    End If
                Next
                If Not PolozkyNaVymazanie.Contains(polozka) Then
                    PredkontovaneOK.Add(polozka)
                End If
            End If
            ' Under this application-wide flag, items whose VS starts with "307" get their account
            ' replaced through RealKHB: "315" is passed for positive amounts and "518" for
            ' negative ones, and zero amounts are left as they are.
            If oAplikaciaData.SpolocneAppData.WelvaTor Then
                ' Requiring more than two characters keeps Substring(0, 3) from throwing on short
                ' VS values.
                If polozka.VS.IsNotEmpty AndAlso polozka.VS.Length > 2 Then
                    If polozka.Ciastka > 0 And polozka.VS.Substring(0, 3) = "307" Then
                        polozka.Ucet = RealKHB(polozka, "315")
                    End If
                    If polozka.Ciastka < 0 And polozka.VS.Substring(0, 3) = "307" Then
                        polozka.Ucet = RealKHB(polozka, "518")
                    End If
                End If
            End If

        Next
        ' Deletion waits until after the loop, so Polozky is not modified while it is being
        ' enumerated.
        Uow.Delete(PolozkyNaVymazanie)
    End Sub

    ''' <summary>
    ''' Maps the item's full VS to a label and, depending on plusminus, either a tHS looked up by
    ''' its Cislo (for "518") or an account string (otherwise). The account is then looked up in
    ''' tUcetAnalytika; if found, it becomes the result and the label is appended to the item's
    ''' Poznamka, otherwise the item's current Ucet is returned unchanged. Example: VS "307103000"
    ''' with "315" gives account "3150004" and the label appended; with "518" it uses the tHS
    ''' numbered "0004" and account "51850".
    ''' </summary>
    Private Function RealKHB(ByVal pol As tBankovyDokladPol, plusminus As String) As ObneDor.EcoSun.Data.tUcetAnalytika
        Dim retUcet As tUcetAnalytika = pol.Ucet
        Dim Ustupca As String = ""
        Dim PozStr As String = ""
        Dim StrHS As tHS = Nothing
        ' Each case compares the whole VS string exactly, so a value with other digits, spaces or
        ' extra characters matches no branch and leaves the label empty and no tHS selected. In
        ' every branch the account string is "315" followed by the same four digits used as the
        ' tHS number.
        Select Case pol.VS
            Case "307112000", "307113000", "307144000", "307143000"
                PozStr = "Komarno 1"
                If plusminus = "518" Then
                    StrHS = Uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}= ? ", "0001"))
                Else
                    Ustupca = "3150001"
                End If
            Case "307103000", "307104000"
                PozStr = "Sturovo"
                If plusminus = "518" Then
                    StrHS = Uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}= ? ", "0004"))
                Else
                    Ustupca = "3150004"
                End If
            Case "307114000"
                PozStr = "Servis"
                If plusminus = "518" Then
                    StrHS = Uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}= ? ", "0010"))
                Else
                    Ustupca = "3150010"
                End If
            Case "307105000", "307119000", "307150000"
                PozStr = "Kolarovo"
                If plusminus = "518" Then
                    StrHS = Uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}= ? ", "0012"))
                Else
                    Ustupca = "3150012"
                End If
            Case "307106000", "307107000"
                PozStr = "Trnava"
                If plusminus = "518" Then
                    StrHS = Uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}= ? ", "0013"))
                Else
                    Ustupca = "3150013"
                End If
            Case "307108000", "307138000"
                PozStr = "Tvrdosovce"
                If plusminus = "518" Then
                    StrHS = Uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}= ? ", "0014"))
                Else
                    Ustupca = "3150014"
                End If
            Case "307109000", "307110000"
                PozStr = "Tekovske Luzany"
                If plusminus = "518" Then
                    StrHS = Uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}= ? ", "0015"))
                Else
                    Ustupca = "3150015"
                End If
            Case "307101000", "307102000"
                PozStr = "Velky Kyr"
                If plusminus = "518" Then
                    StrHS = Uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}= ? ", "0016"))
                Else
                    Ustupca = "3150016"
                End If
            Case "307122000", "307123000", "307169000"
                PozStr = "Trencin"
                If plusminus = "518" Then
                    StrHS = Uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}= ? ", "0017"))
                Else
                    Ustupca = "3150017"
                End If
            Case "307115000", "307116000"
                PozStr = "Nitra 1"
                If plusminus = "518" Then
                    StrHS = Uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}= ? ", "0018"))
                Else
                    Ustupca = "3150018"
                End If
            Case "307170000"
                PozStr = "Nitra Levická"
                If plusminus = "518" Then
                    StrHS = Uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}= ? ", "0023"))
                Else
                    Ustupca = "3150023"
                End If
            Case "307111000"
                PozStr = "Okoc"
                If plusminus = "518" Then
                    StrHS = Uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}= ? ", "0019"))
                Else
                    Ustupca = "3150019"
                End If
            Case "307117000"
                PozStr = "Trhova Hradska"
                If plusminus = "518" Then
                    StrHS = Uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}= ? ", "0022"))
                Else
                    Ustupca = "3150022"
                End If
            Case "307124000", "307125000"
                PozStr = "Nitra 2"
                If plusminus = "518" Then
                    StrHS = Uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}= ? ", "0023"))
                Else
                    Ustupca = "3150023"
                End If
            Case "307176000", "307175000", "307177000"
                PozStr = "Nitra 3"
                If plusminus = "518" Then
                    StrHS = Uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}= ? ", "0044"))
                Else
                    Ustupca = "3150044"
                End If
            Case "307126000", "307127000"
                PozStr = "Diakovce"
                If plusminus = "518" Then
                    StrHS = Uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}= ? ", "0024"))
                Else
                    Ustupca = "3150024"
                End If
            Case "307128000", "307129000"
                PozStr = "Cabaj-Capor"
                If plusminus = "518" Then
                    StrHS = Uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}= ? ", "0025"))
                Else
                    Ustupca = "3150025"
                End If
            Case "307130000", "307131000"
                PozStr = "Gbely"
                If plusminus = "518" Then
                    StrHS = Uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}= ? ", "0026"))
                Else
                    Ustupca = "3150026"
                End If
            Case "307132000", "307133000", "307137000", "307147000"
                PozStr = "Svinna"
                If plusminus = "518" Then
                    StrHS = Uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}= ? ", "0027"))
                Else
                    Ustupca = "3150027"
                End If
            Case "307134000", "307135000"
                PozStr = "Stara Tura"
                If plusminus = "518" Then
                    StrHS = Uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}= ? ", "0028"))
                Else
                    Ustupca = "3150028"
                End If
            Case "307136000"
                PozStr = "Velke Rovne"
                If plusminus = "518" Then
                    StrHS = Uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}= ? ", "0029"))
                Else
                    Ustupca = "3150029"
                End If
            Case "307145000", "307146000", "307167000"
                PozStr = "Nove Zamky"
                If plusminus = "518" Then
                    StrHS = Uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}= ? ", "0030"))
                Else
                    Ustupca = "3150030"
                End If
            Case "307148000", "307149000"
                PozStr = "Komarno 2"
                If plusminus = "518" Then
                    StrHS = Uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}= ? ", "0033"))
                Else
                    Ustupca = "3150033"
                End If
            Case "307152000", "307153000"
                PozStr = "Horne Saliby"
                If plusminus = "518" Then
                    StrHS = Uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}= ? ", "0036"))
                Else
                    Ustupca = "3150036"
                End If
            Case "307154000", "307155000"
                PozStr = "Solosnica"
                If plusminus = "518" Then
                    StrHS = Uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}= ? ", "0037"))
                Else
                    Ustupca = "3150037"
                End If
            Case "307156000", "307157000"
                PozStr = "Trstin"
                If plusminus = "518" Then
                    StrHS = Uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}= ? ", "0038"))
                Else
                    Ustupca = "3150038"
                End If
            Case "307158000", "307159000"
                PozStr = "Hurbanovo"
                If plusminus = "518" Then
                    StrHS = Uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}= ? ", "0040"))
                Else
                    Ustupca = "3150040"
                End If
            Case "307165000", "307166000", "307168000"
                PozStr = "Veľké Leváre"
                If plusminus = "518" Then
                    StrHS = Uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}= ? ", "0041"))
                Else
                    Ustupca = "3150041"
                End If
            Case "307160000", "307161000", "307162000"
                PozStr = "Gan"
                If plusminus = "518" Then
                    StrHS = Uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}= ? ", "0031"))
                Else
                    Ustupca = "3150031"
                End If
            Case "307163000", "307164000"
                PozStr = "Surany"
                If plusminus = "518" Then
                    StrHS = Uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}= ? ", "0039"))
                Else
                    Ustupca = "3150039"
                End If
            Case "307171000", "307172000", "307173000", "307174000"
                PozStr = "Bratislava"
                If plusminus = "518" Then
                    StrHS = Uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}= ? ", "0043"))
                Else
                    Ustupca = "3150043"
                End If
        End Select
        ' For the "518" direction the account is the same for every VS, and the branch only
        ' decides which tHS is attached.
        If (plusminus = "518") Then
            Ustupca = "51850"
        End If
        Dim UcetStr As tUcetAnalytika = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet=?", Ustupca))
        If UcetStr IsNot Nothing Then
            retUcet = UcetStr
            pol.Poznamka = pol.Poznamka.Trim & " " & PozStr
        End If
        ' The tHS is attached only in the "518" direction and only when that lookup found a
        ' record; in the other direction the item's HS is not touched.
        If (plusminus = "518") And StrHS IsNot Nothing Then
            pol.HS = StrHS
        End If
        Return retUcet
    End Function


    Private Function GetPredkontHB(ByVal pol As tBankovyDokladPol) As tPredkontaciaHB
        ' With neither a note nor a partner IBAN there is nothing to match against, so no rule is
        ' returned.
        If String.IsNullOrEmpty(pol.Poznamka) AndAlso String.IsNullOrWhiteSpace(pol.IBANPartnera) Then
            Return Nothing
        End If
        Dim Predk As tPredkontaciaHB
        ' Rules are searched in order of preference. The first pass accepts only rules for this
        ' item's bank whose direction fits the sign: MA or MADAL for positive amounts, DAL or
        ' MADAL otherwise, which includes zero. The second pass accepts the same directions for
        ' any bank.
        If pol.Ciastka > 0 Then
            Predk = GetQueryTextHB(pol) _
                     .Where(Function(x) pol.BankovyDoklad.Banka Is x.PreBanku And
                                 (x.KreditDebet = SmerUctovania.MA Or x.KreditDebet = SmerUctovania.MADAL)) _
                     .FirstOrDefault()
        Else
            Predk = GetQueryTextHB(pol) _
                     .Where(Function(x) pol.BankovyDoklad.Banka Is x.PreBanku And
                                 (x.KreditDebet = SmerUctovania.DAL Or x.KreditDebet = SmerUctovania.MADAL)) _
                     .FirstOrDefault()
        End If
        If Predk IsNot Nothing Then Return Predk

        If pol.Ciastka > 0 Then
            Predk = GetQueryTextHB(pol) _
                     .Where(Function(x) x.KreditDebet = SmerUctovania.MA Or x.KreditDebet = SmerUctovania.MADAL) _
                     .FirstOrDefault()
        Else
            Predk = GetQueryTextHB(pol) _
                     .Where(Function(x) x.KreditDebet = SmerUctovania.DAL Or x.KreditDebet = SmerUctovania.MADAL) _
                     .FirstOrDefault()
        End If
        If Predk IsNot Nothing Then Return Predk

        Predk = GetQueryTextHB(pol) _
                     .Where(Function(x) pol.BankovyDoklad.Banka Is x.PreBanku) _
                     .FirstOrDefault()
        Return Nothing
    End Function

    ''' <summary>
    ''' Loads every rule that has statement text or a counter IBAN, then filters the list in memory
    ''' against the item. A rule with an IBAN matches only by IBAN, compared with spaces removed and
    ''' case ignored, and its text is not considered. Otherwise it needs both texts present, an
    ''' equal VS if the rule has one, and either equal texts after trimming and lowercasing or, for
    ''' a rule text starting or ending with '*', the note containing the text without its asterisks.
    ''' Example: rule "*FEE" matches the note "Monthly fee charged".
    ''' </summary>
    Private Function GetQueryTextHB(ByVal pol As tBankovyDokladPol) As IQueryable(Of tPredkontaciaHB)
        Dim l As List(Of tPredkontaciaHB) = New XPQuery(Of tPredkontaciaHB)(Uow) _
              .Where(Function(p) Not String.IsNullOrEmpty(p.TextNaVypise) Or Not String.IsNullOrEmpty(p.ProtiIBAN)) _
              .ToList()
        l = l.Where(Function(x)
                        If Not String.IsNullOrWhiteSpace(x.ProtiIBAN) Then

                            Return (Not String.IsNullOrWhiteSpace(pol.IBANPartnera)) AndAlso
                                       (String.Equals(x.ProtiIBAN.Replace(" ", String.Empty).Trim(), pol.IBANPartnera.Replace(" ", String.Empty).Trim(), StringComparison.OrdinalIgnoreCase))
                        Else
                            If String.IsNullOrEmpty(x.TextNaVypise) Then Return False
                            If String.IsNullOrEmpty(pol.Poznamka) Then Return False
                            If x.VS.IsNotEmpty Then
                                If Not x.VS = pol.VS Then Return False
                            End If
                            ' Leading and trailing asterisks are stripped and a contains test is
                            ' used, so "*x" behaves like "*x*"; an asterisk in the middle is
                            ' compared literally.
                            Return (x.TextNaVypise.ToLower.Trim = pol.Poznamka.ToLower.Trim) Or
                                    ((x.TextNaVypise.Trim.EndsWith("*") Or x.TextNaVypise.Trim.StartsWith("*")) And
                                        pol.Poznamka.ToLower.Trim.Contains(x.TextNaVypise.ToLower.Trim.TrimEnd("*"c).TrimStart("*"c)))

                        End If

                    End Function).ToList()
        Dim c As Integer = l.Count
        ' The filtered list is exposed as IQueryable, so further Where and FirstOrDefault calls
        ' run in memory over this list, not in the database.
        Return l.AsQueryable()

    End Function


    Public Overrides ReadOnly Property LogString() As String
        Get
            ' Bank number, document number and date in d.M.yyyy form; the null-conditional leaves
            ' the bank part empty when no bank is set.
            Return Banka?.Cislo & " " & CisloDokladu.ToString & " " & Datum.ToString("d.M.yyyy")
        End Get
    End Property


#Region "Kontacie"

    Private _Kontacie As XPCollectionSun(Of tKontacia)
    Public ReadOnly Property Kontacie As XPCollectionSun(Of tKontacia)
        Get

            ' Created on first access in the statement's unit of work and reused afterwards.
            If _Kontacie Is Nothing Then _Kontacie = New XPCollectionSun(Of tKontacia)(Uow, False)
            Return _Kontacie
        End Get
    End Property

    ''' <summary>
    ''' Each item produces two entries, the bank side first and then the counter-account side, so
    ''' the collection holds twice as many entries as there are items.
    ''' </summary>
    Public Sub VytvorKontaciu(ByVal gd As GeneratorDavky)
        For Each item As tBankovyDokladPol In Polozky
            KontaciaPolozky(item, gd, True)
            KontaciaPolozky(item, gd, False)
        Next
    End Sub


    ''' <summary>
    ''' Both sides copy the item's date, note, order, currency, rate, organisation and VS. The bank
    ''' side uses the bank's account and HS and the counter side uses the item's account, with
    ''' opposite columns: item 100 gives bank MaDat 100 and counter Dal 100, and item -40 gives bank
    ''' Dal 40 and counter MaDat 40, the sign flipped so both columns hold positive values. Zero
    ''' amounts take the else branch and give zero entries.
    ''' </summary>
    Private Sub KontaciaPolozky(ByVal polozka As tBankovyDokladPol, ByVal gd As GeneratorDavky, ByVal strana221 As Boolean)
        Dim knt As tKontacia = GetKontacia()
        knt.Datum = polozka.Datum
        knt.TypKontacie = eTypKontacie.Polozka
        knt.Poznamka = polozka.Poznamka
        knt.Zakazka = polozka.Zakazka
        knt.Mena = polozka.Mena
        knt.Kurz = polozka.Kurz
        knt.Organizacia = polozka.Organizacia
        knt.VS = polozka.VS
        If strana221 Then
            knt.Ucet = polozka.BankovyDoklad.Banka.Ucet
            knt.HS = DataSpolfunEcoSun.DajHS(knt.Ucet, polozka.BankovyDoklad.Banka.HS)
            If polozka.Ciastka > 0 Then
                '---- Banka -
                knt.MaDat = polozka.Ciastka
                knt.MaDatCM = polozka.CiastkaCM
            Else
                knt.Dal = polozka.Ciastka * -1
                knt.DalCM = polozka.CiastkaCM * -1
            End If
        Else
            knt.Ucet = polozka.Ucet
            ' The item's own HS has priority; without it the HS of the linked Saldo is used, or
            ' Nothing when there is no Saldo.
            Dim objJePlusHS As tHS = If(polozka.HS Is Nothing, polozka.Saldo?.HS, polozka.HS)
            knt.HS = DataSpolfunEcoSun.DajHS(knt.Ucet, objJePlusHS)

            If polozka.Ciastka > 0 Then
                knt.Dal = polozka.Ciastka
                knt.DalCM = polozka.CiastkaCM
            Else
                knt.MaDat = polozka.Ciastka * -1
                knt.MaDatCM = polozka.CiastkaCM * -1
            End If
        End If
    End Sub

    ''' <summary>
    ''' The entry is added to Kontacie before it is filled in. Its period comes from the statement's
    ''' date rather than the item's: for a calendar year it is simply the month. Otherwise the
    ''' financial year containing that date is found and asked for its period number, and 0 is
    ''' stored when no year or period is found.
    ''' </summary>
    Private Function GetKontacia() As tKontacia
        Dim knt As New tKontacia(Uow)
        Kontacie.Add(knt)
        Dim rok As AppRok
        Dim objO As Integer
        If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
            knt.ObdobieMesiac = Me.Datum.Month
        Else
            rok = Uow.AplikaciaData.ROTDict.RokPreDatum(Me.Datum)
            If rok IsNot Nothing AndAlso rok.TryObdobieZDatumu(Me.Datum, objO) Then
                knt.ObdobieMesiac = objO
            Else
                knt.ObdobieMesiac = 0
            End If
        End If
        knt.CisloDokladu = Me.CisloDokladu
        knt.DruhDokladu = Me.DruhDokladu

        Return knt
    End Function

    ''' <summary>
    ''' A getter with side effects: every read empties Kontacie and builds all entries again,
    ''' creating new tKontacia objects in the unit of work each time.
    ''' </summary>
    Public ReadOnly Property GetKontacie As XPCollectionSun(Of tKontacia)
        Get
            Kontacie.RemoveAll()
            VytvorKontaciu(Nothing)
            Return Me.Kontacie
        End Get
    End Property

#End Region


    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)
        ' The base handler always runs first; all rules below are skipped while application logic
        ' is switched off.
        If Me.AplikacnaLogikaVypnuta Then Exit Sub

        If propertyName = NameOf(Banka) Then
            If newValue IsNot Nothing Then
                NastavDruhCislo()
            End If
        End If

        ' A new date can fall into another numbering range, so the number is recomputed; the
        ' assignment then re-enters OnChanged under CisloDokladu.
        If propertyName = NameOf(Datum) Then
            If Banka IsNot Nothing Then

                CisloDokladu = NajdiMaxCisloDokladu()
            End If
        End If

        If propertyName = NameOf(CisloDokladu) Then
            ' obsahuje condition: ak je potvrdeny nejaky saldokonto doklad a vyvareia sa cisla, tak zmeni len saldokonto doklad nie polozky...
            If Not NovyZaznam And DennikDoklad Is Nothing Then
                ' Keeps items whose payment document (Uhrada) has a number that converts to True,
                ' that is, a nonzero one. Each such payment gets the new number and document kind.
                For Each ItemPolozka In Polozky.Cast(Of tBankovyDokladPol)().Where(Function(x) x.Uhrada?.CisloDokladu).Select(Function(x) x.Uhrada)
                    ItemPolozka.CisloDokladu = CisloDokladu
                    ItemPolozka.DruhDokladu = DruhDokladu
                    ' The Saldo number is rewritten only when it still equals the number being
                    ' replaced, so a Saldo numbered independently is left alone; Saldo must exist
                    ' for these items.
                    If ItemPolozka.Saldo.CisloDokladu = CLng(oldValue) Then ItemPolozka.Saldo.CisloDokladu = CisloDokladu
                Next
                EndEdit()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Banka must be set, since both the kind and the numbering series are read from it.
    ''' </summary>
    Public Sub NastavDruhCislo()
        DruhDokladu = Banka.DruhDokladu
        CisloDokladu = NajdiMaxCisloDokladu()
    End Sub

    ''' <summary>
    ''' Without a numbering series on the bank, the result is the highest number among this bank's
    ''' statements plus one, e.g. 41 gives 42. With a series, the range is limited to the series
    ''' bounds, or to bounds derived from the series mask for this statement's date, and to this
    ''' bank. The final number then comes from DajDieruAleboMaxCislo.
    ''' </summary>
    Public Function NajdiMaxCisloDokladu() As Long
        Dim cr As tCiselnyRad = Banka.CiselnyRad
        If cr Is Nothing Then
            Return CInt(Uow.Evaluate(Me.GetType(), CriteriaOperator.Parse($"Max({NameOf(CisloDokladu)})"), CriteriaOperator.Parse($"Banka.Oid = ?", Banka.Oid))) + 1
        End If

        Dim Filter As CriteriaOperator
        If (cr.Maska.IsEmpty) Then
            Filter = CriteriaOperator.Parse($"{NameOf(CisloDokladu)} >= ? and {NameOf(CisloDokladu)} <= ? and Banka.Oid = ?",
                                             cr.MinCislo, cr.MaxCislo, Banka.Oid)
        Else
            Filter = CriteriaOperator.Parse($"{NameOf(CisloDokladu)} >= ? and {NameOf(CisloDokladu)} <= ? and Banka.Oid = ?",
                                            cr.MinCisloPodlaMasky(Datum), cr.MaxCisloPodlaMasky(Datum), Banka.Oid)
        End If

        Dim MaxCislo As Long = 0
        ' The lookup runs in a separate unit of work, disposed right after, so pending changes in
        ' this statement's session are not part of what it reads.
        Using uowN As New UnitOfWorkEcoSun(oAplikaciaData)
            MaxCislo = DataSpolfunEcoSun.DajDieruAleboMaxCislo(Me,
                                                               NameOf(CisloDokladu),
                                                               NameOf(Datum),
                                                               uowN,
                                                               cr,
                                                               Filter)
        End Using
        Return MaxCislo
    End Function

    Public Overrides Sub Prepocet()
        If IsDeleted Then Exit Sub

        ' A flag set by the edit form's save makes the next recalculation skip once and clears
        ' itself, so a single call is suppressed, not all later ones.
        If BolPrepocetZEditFormSave Then
            BolPrepocetZEditFormSave = False
            Exit Sub
        End If
        Sumcen()
    End Sub

    ''' <summary>
    ''' Example: items 200, -50 and 30 give Kredit 230 and Debet -50; zero amounts fall into the
    ''' else branch and add nothing. Unlike AktualizujDebetKredit, the CM totals are summed from
    ''' CiastkaCM.
    ''' </summary>
    Public Sub Sumcen()
        Kredit = Decimal.Zero
        KreditCM = Decimal.Zero
        Debet = Decimal.Zero
        DebetCM = Decimal.Zero

        'ODSTANENIE NASTAVENEHO FILTER
        Dim FilterTmp As CriteriaOperator = CType(Polozky, XPBaseCollection).Filter
        CType(Polozky, XPBaseCollection).Filter = Nothing

        For Each Polozka As tBankovyDokladPol In Polozky
            If Polozka.Ciastka > Decimal.Zero Then
                Kredit = Kredit + Polozka.Ciastka
                KreditCM = KreditCM + Polozka.CiastkaCM
            Else
                Debet = Debet + Polozka.Ciastka
                DebetCM = DebetCM + Polozka.CiastkaCM
            End If
        Next

        CType(Polozky, XPBaseCollection).Filter = FilterTmp
    End Sub

    ''' <summary>
    ''' While application logic is off, only the base save logic runs, with no numbering, totals or
    ''' bank flag.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If Me.AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Exit Sub
        End If

        If NovyZaznam Then
            ' New records get their number again at save time instead of keeping the one assigned
            ' while editing.
            CisloDokladu = NajdiMaxCisloDokladu()
        End If

        ' Totals are recomputed before the closing-rate flag because JeZavierkovyKR reads Debet,
        ' Kredit and their CM values.
        Prepocet()
        NastavPriznakZKR()
        MyBase.OnSaving()
    End Sub


    Protected Overrides Sub OnSaved()
        ' Runs after the save so the items already have stored keys that the separate unit of work
        ' in PrecislovanieDokladu can load.
        PrecislovanieDokladu()
        MyBase.OnSaved()
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Sets the current date and time on new objects; no bank is set yet, so OnChanged does not
        ' assign a number here.
        Datum = Now
    End Sub

    ''' <summary>
    ''' Items are ordered by APITB_IdTransakcie and numbered 1, 2, 3 and so on. The numbers are set
    ''' on this session's objects and also copied, by key, onto fresh copies in a new unit of work
    ''' that is committed at once, because the statement's own save has already finished.
    ''' </summary>
    Private Sub PrecislovanieDokladu()
        If PrecislujDoklad Then
            Dim l As List(Of tBankovyDokladPol) = Polozky.Cast(Of tBankovyDokladPol).OrderBy(Function(x) x.APITB_IdTransakcie).ToList
            Dim poradie As Integer = 1
            For Each item As tBankovyDokladPol In l
                item.Polozka = poradie
                poradie += 1
            Next

            Using uowNew As New UnitOfWorkEcoSun(AplikaciaDataEcoSun)
                For Each item As tBankovyDokladPol In l
                    Dim polNew As tBankovyDokladPol = uowNew.GetObjectByKey(Of tBankovyDokladPol)(item.Oid)
                    polNew.Polozka = item.Polozka
                Next item
                uowNew.CommitChanges()
            End Using

        End If
    End Sub

    ''' <summary>
    ''' Sets the bank's ZavKurzEur to 999 for a closing-rate document that is not being deleted, and
    ''' to 0 in every other case, so deleting such a document clears the flag again.
    ''' </summary>
    Private Sub NastavPriznakZKR()
        If Me.JeZavierkovyKR Then
            If IsDeleted Then
                Banka.ZavKurzEur = 0
            Else
                Banka.ZavKurzEur = 999
            End If
        Else
            Banka.ZavKurzEur = 0
        End If
    End Sub

    ''' <summary>
    ''' Runs for changes in the linked collections, but only item rows are handled, and nothing
    ''' happens while application logic is off.
    ''' </summary>
    Private Sub ZmenaZretazenejKolekcieVP(ByVal sender As Object, ByVal e As XPCollectionChangedEventArgs) Handles MyBase.ZmenaZretazenejKolekcie
        If Me.AplikacnaLogikaVypnuta Then Exit Sub
        If TypeOf e.ChangedObject Is tBankovyDokladPol Then
            If e.CollectionChangedType = XPCollectionChangedType.AfterAdd Then
                ' The typed copy of Polozky provides Max over Polozka. The new item is already in
                ' the collection at AfterAdd, so it takes part in the maximum: existing 1, 2 and 5
                ' give the new item 6, and an empty collection gives 1.
                Dim col As XPCollection(Of tBankovyDokladPol) = New XPCollection(Of tBankovyDokladPol)(Polozky)
                Dim maxkey As Integer = If(Polozky.Count = 0, 0, col.Max(Function(x) x.Polozka))
                CType(e.ChangedObject, tBankovyDokladPol).Polozka = maxkey + 1
            End If

            ' Removing an item recalculates the totals at once, unless the edit-form flag
            ' suppresses this one recalculation.
            If e.CollectionChangedType = XPCollectionChangedType.AfterRemove Then Prepocet()

        End If
    End Sub

    Public Function JeZavierkovyKR() As Boolean
        ' A closing-rate document belongs to a foreign-currency bank, has no CM amounts and has a
        ' nonzero base amount. And evaluates every operand, so Banka must be set.
        Return Banka.Devizova And Me.DebetCM = 0 And Me.KreditCM = 0 And (Me.Debet <> 0 Or Me.Kredit <> 0)
    End Function

    Public Overrides Sub FormFunctionsRelease()
        MyBase.FormFunctionsRelease()
        FuncAktualizujUI = Nothing
    End Sub


End Class
