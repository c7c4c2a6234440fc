' Defines a persisted yearly balance record, of costs, revenues and profit, attached to either a
' case (tPripad) or an equipment item (tZariadenie), plus the shared routine that rebuilds these
' records. NapocitajBilanciu walks the financial years from a given year onward and fills one
' private BilanciaNapocetRok accumulator per year through a fixed chain of counting steps.
' ZapisData then copies that accumulator onto the matching record, creating one only when there is
' something to store. AktualizujSumare derives Naklady, Vynosy and Zisk from the stored parts on
' every save. AktualizujParent finally rolls the records' totals up to the parent object.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<AplikaciaAttribute(eAplikaciaTyp.Win)>
<NazovTabulkyAttribute("Bilancia prípadu, zariadenia", "Bilancie prípadov, zariadení")>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Nie)>
Partial Public Class tBilancia : Inherits XpoEcoSun

    Private _rok As String
    Private _naklady As Decimal
    Private _nakladyFENREVEL As Decimal
    Private _vynosy As Decimal
    Private _cpMaterialTovar As Decimal
    Private _cpPraca As Decimal
    Private _cpOstatne As Decimal
    Private _predpokladanyVynosZCenPonuk As Decimal
    Private _zisk As Decimal
    Private _nakladyPE As Decimal
    Private _nakladyPI As Decimal
    Private _nakladyVE As Decimal
    Private _nakladyVI As Decimal
    Private _nakladyPrace As Decimal
    Private _nakladyPokladna As Decimal
    Private _nakladyDennik As Decimal
    Private _trzbyVE As Decimal
    Private _trzbyPI As Decimal
    Private _vynosyPokladna As Decimal
    Private _vynosyDennik As Decimal
    Private _hodinyPrace As Decimal
    ''' <summary>
    ''' Only one of Pripad and Zariadenie is expected to be set; LogString prefers Pripad when both
    ''' are present.
    ''' </summary>
    Private _pripad As tPripad
    Private _zariadenie As tZariadenie

    Public Sub New(ByVal session As Session)
        ' The session is cast to UnitOfWorkEcoSun, so constructing with any other Session type
        ' throws InvalidCastException.
        MyBase.New(CType(session, UnitOfWorkEcoSun))
    End Sub

    ''' <summary>
    ''' Holds the financial year name as taken from tUctovnyRok.Nazov; ZapisData finds a parent's
    ''' record for a year by exact string match on this value.
    ''' </summary>
    <Size(20)>
    Public Property Rok As String
        Get
            Return _rok
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Rok", _rok, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tBilancia), "EcoSunDataRes", "Naklady", "Náklady")>
    Public Property Naklady As Decimal
        Get
            Return _naklady
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Naklady", _naklady, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tBilancia), "EcoSunDataRes", "NakladyFENREVEL", "Náklady OASIS")>
    Public Property NakladyFENREVEL As Decimal
        Get
            Return _nakladyFENREVEL
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("NakladyFENREVEL", _nakladyFENREVEL, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tBilancia), "EcoSunDataRes", "Vynosy", "Výnosy")>
    Public Property Vynosy As Decimal
        Get
            Return _vynosy
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Vynosy", _vynosy, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tBilancia), "EcoSunDataRes", "CpMaterialTovar", "CP materiál a tovar")>
    Public Property CpMaterialTovar As Decimal
        Get
            Return _cpMaterialTovar
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("CpMaterialTovar", _cpMaterialTovar, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tBilancia), "EcoSunDataRes", "CpPraca", "CP práca")>
    Public Property CpPraca As Decimal
        Get
            Return _cpPraca
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("CpPraca", _cpPraca, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tBilancia), "EcoSunDataRes", "CpOstatne", "CP ostatné")>
    Public Property CpOstatne As Decimal
        Get
            Return _cpOstatne
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("CpOstatne", _cpOstatne, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tBilancia), "EcoSunDataRes", "PredpokladanyVynosZCenPonuk", "Predpokladaný výnos z CP")>
    Public Property PredpokladanyVynosZCenPonuk As Decimal
        Get
            Return _predpokladanyVynosZCenPonuk
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("PredpokladanyVynosZCenPonuk", _predpokladanyVynosZCenPonuk, value)
        End Set
    End Property

    ''' <summary>
    ''' Zisk has no display-name attribute and is recomputed by AktualizujSumare on each save, so a
    ''' value set here directly is overwritten unless application logic is switched off.
    ''' </summary>
    Public Property Zisk As Decimal
        Get
            Return _zisk
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Zisk", _zisk, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tBilancia), "EcoSunDataRes", "NakladyPE", "Náklady PE")>
    Public Property NakladyPE As Decimal
        Get
            Return _nakladyPE
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("NakladyPE", _nakladyPE, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tBilancia), "EcoSunDataRes", "NakladyPI", "Náklady PI")>
    Public Property NakladyPI As Decimal
        Get
            Return _nakladyPI
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("NakladyPI", _nakladyPI, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tBilancia), "EcoSunDataRes", "NakladyVE", "Náklady VE")>
    Public Property NakladyVE As Decimal
        Get
            Return _nakladyVE
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("NakladyVE", _nakladyVE, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tBilancia), "EcoSunDataRes", "NakladyVI", "Náklady VI")>
    Public Property NakladyVI As Decimal
        Get
            Return _nakladyVI
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("NakladyVI", _nakladyVI, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tBilancia), "EcoSunDataRes", "NakladyPrace", "Náklady práce z výkazu")>
    Public Property NakladyPrace As Decimal
        Get
            Return _nakladyPrace
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("NakladyPrace", _nakladyPrace, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tBilancia), "EcoSunDataRes", "NakladyPokladna", "Náklady pokladňa")>
    Public Property NakladyPokladna As Decimal
        Get
            Return _nakladyPokladna
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("NakladyPokladna", _nakladyPokladna, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tBilancia), "EcoSunDataRes", "NakladyDennik", "Náklady denník")>
    Public Property NakladyDennik As Decimal
        Get
            Return _nakladyDennik
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("NakladyDennik", _nakladyDennik, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tBilancia), "EcoSunDataRes", "TrzbyVE", "Tržby VE")>
    Public Property TrzbyVE As Decimal
        Get
            Return _trzbyVE
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TrzbyVE", _trzbyVE, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tBilancia), "EcoSunDataRes", "TrzbyPI", "Tržby PI")>
    Public Property TrzbyPI As Decimal
        Get
            Return _trzbyPI
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TrzbyPI", _trzbyPI, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tBilancia), "EcoSunDataRes", "VynosyPokladna", "Výnosy pokladňa")>
    Public Property VynosyPokladna As Decimal
        Get
            Return _vynosyPokladna
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("VynosyPokladna", _vynosyPokladna, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tBilancia), "EcoSunDataRes", "VynosyDennik", "Výnosy denník")>
    Public Property VynosyDennik As Decimal
        Get
            Return _vynosyDennik
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("VynosyDennik", _vynosyDennik, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tBilancia), "EcoSunDataRes", "HodinyPrace", "Hodiny práce")>
    Public Property HodinyPrace As Decimal
        Get
            Return _hodinyPrace
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("HodinyPrace", _hodinyPrace, value)
        End Set
    End Property

    <Association("Pripad-Bilancia", GetType(tPripad))>
    Public Property Pripad As tPripad
        Get
            Return _pripad
        End Get
        Set(value As tPripad)
            SetPropertyValue(Of tPripad)("Pripad", _pripad, value)
        End Set
    End Property

    <Association("Zariadenie-Bilancia", GetType(tZariadenie))>
    Public Property Zariadenie As tZariadenie
        Get
            Return _zariadenie
        End Get
        Set(value As tZariadenie)
            SetPropertyValue(Of tZariadenie)("Zariadenie", _zariadenie, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tPripad), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' With no case the equipment full name is used; if neither is set, the string is just
            ' a space followed by the year.
            If Pripad IsNot Nothing Then Return Pripad?.Popis & " " & Rok Else Return Zariadenie?.CelyNazov & " " & Rok
        End Get
    End Property

    Protected Overrides Sub OnSaving()
        MyBase.OnSaving()
        ' When application logic is disabled the stored totals are saved as they are, without
        ' recomputation.
        If AplikacnaLogikaVypnuta Then Exit Sub
        AktualizujSumare()
    End Sub

    Public Sub AktualizujSumare()
        ' Only NakladyFENREVEL, NakladyPrace, NakladyPokladna and NakladyDennik count toward Naklady.
        ' NakladyPE/PI/VE/VI are stored but left out. For example, costs 100 + 50 + 20 + 30 = 200
        ' against revenues 300 give Zisk 100.
        Naklady = NakladyFENREVEL + NakladyPrace + NakladyPokladna + NakladyDennik
        Vynosy = TrzbyVE + TrzbyPI + VynosyPokladna + VynosyDennik
        Zisk = Vynosy - Naklady
    End Sub


    ''' <summary>
    ''' Recounts one balance record per financial year for a case or an equipment item, then rolls
    ''' the totals up to it. iParent must also be an XPObjectObneDor, or the cast throws.
    ''' </summary>
    Public Shared Sub NapocitajBilanciu(ByVal OdRoku As Integer, ByVal iParent As iBilancia)
        ' One accumulator per year; it is replaced on each pass, so no amounts carry over between
        ' years.
        Dim Final As BilanciaNapocetRok
        Dim Parent = CType(iParent, XPObjectObneDor)
        Dim Uow = Parent.Uow
        ' Read once from the global settings and passed to every DajBilanciuPolFS call in the
        ' loop.
        Dim ZakazkuBilanciaNakladyZNakupu As Boolean = CType(Parent.Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZakazkyBilanciaNakladyZNakupu
        ' Keeps years whose start date falls in OdRoku or later, e.g. OdRoku 2020 keeps a year
        ' starting in 2020 and drops one starting in 2019. Names are processed in descending
        ' order.
        Dim UctovneRoky = (From Roky In New XPQuery(Of tUctovnyRok)(Uow) Where Roky.Zaciatok.Year >= OdRoku Select Roky.Nazov Order By Nazov Descending).ToList

        For Each UctRok In UctovneRoky
            Final = DajBilanciuPolFS(Parent, UctRok, ZakazkuBilanciaNakladyZNakupu)
            ' A blank accumulator lets the labour, cash, journal and price-offer steps still run
            ' for a year with no first result.
            If Final Is Nothing Then Final = New BilanciaNapocetRok

            ' Labour is read through the interface because the collection of work entries belongs
            ' to iBilancia, not to XPObjectObneDor.
            NapocitajNakladyPrace(iParent.Prace, UctRok, Final)
            NapocitajNakladyAVynosyPokladne(Parent, UctRok, Final)
            NapocitajNakladyAVynosyDennika(Parent, UctRok, Final)

            NapocitajCenovePonuky(Parent, UctRok, Final)

            ' Writing happens per year inside the loop, so all of a year's counting steps must
            ' finish before this call.
            ZapisData(Final, Parent, UctRok)
        Next
        ' Runs once after all years are written, so the parent totals include every record in its
        ' Bilancia collection, not only the years just recounted.
        AktualizujParent(iParent)
    End Sub

    Private Shared Sub AktualizujParent(ByVal Parent As iBilancia)
        ' Records are grouped by Pocet and each group is summed; revenue here is TrzbyVE plus
        ' TrzbyPI only, so cash and journal revenues never reach the parent's Vynosy.
        Dim _Bilancia = From v In Parent.Bilancia
                        Group By v.Pocet Into g = Group
                        Select Vynosy = g.Sum(Function(x) x.TrzbyVE + x.TrzbyPI),
                               NakladyFENREVEL = g.Sum(Function(x) x.NakladyFENREVEL),
                               NakladyPrace = g.Sum(Function(x) x.NakladyPrace),
                               Naklady = g.Sum(Function(x) x.Naklady)
        ' SingleOrDefault expects at most one group and returns Nothing when the parent has no
        ' balance records.
        Dim Bilancia = _Bilancia.SingleOrDefault

        ' With no records the parent keeps its previous totals rather than being set to zero.
        If Bilancia Is Nothing Then Exit Sub
        Parent.Naklady = Bilancia.Naklady
        Parent.NakladyFENREVEL = Bilancia.NakladyFENREVEL
        Parent.NakladyPrace = Bilancia.NakladyPrace
        ' Example: two records with TrzbyVE 100 and 50 and TrzbyPI 20 and 0 give the parent Vynosy
        ' 170, whatever their pokladna or dennik revenue.
        Parent.Vynosy = Bilancia.Vynosy
    End Sub

    Private Shared Sub ZapisData(ByVal BilanciaNapocet As BilanciaNapocetRok, ByVal Parent As XPObjectObneDor, ByVal UctRok As String)
        Dim Bilancia As tBilancia
        Dim Bilancie = CType(Parent, iBilancia).Bilancia

        ' An existing record for the year is always overwritten below, even with all zeros, so
        ' amounts that disappeared from the sources are cleared.
        Bilancia = Bilancie.FirstOrDefault(Function(x) x.Rok = UctRok)
        If Bilancia Is Nothing Then
            ' A year without an existing record and without any nonzero amount leaves no record
            ' behind.
            If Not BilanciaNapocet.ObsahujeData Then Exit Sub
            ' The new record is created in the parent's unit of work and is linked to the parent
            ' by the Add at the end.
            Bilancia = New tBilancia(Parent.Uow)
            Bilancia.Rok = UctRok
        End If
        Bilancia.NakladyPE = BilanciaNapocet.NakladyPE
        Bilancia.NakladyVI = BilanciaNapocet.NakladyVI
        Bilancia.NakladyVE = BilanciaNapocet.NakladyVE
        Bilancia.NakladyPI = BilanciaNapocet.NakladyPI
        Bilancia.TrzbyVE = BilanciaNapocet.TrzbyVE
        Bilancia.TrzbyPI = BilanciaNapocet.TrzbyPI
        ' The accumulator's Naklady is stored as NakladyFENREVEL. AktualizujSumare then builds the
        ' record's Naklady from it.
        Bilancia.NakladyFENREVEL = BilanciaNapocet.Naklady
        Bilancia.NakladyPrace = BilanciaNapocet.NakladyPrace
        Bilancia.HodinyPrace = BilanciaNapocet.HodinyPrace
        Bilancia.NakladyPokladna = BilanciaNapocet.NakladyPokladna
        Bilancia.NakladyDennik = BilanciaNapocet.NakladyDennik
        Bilancia.VynosyPokladna = BilanciaNapocet.VynosyPokladna
        Bilancia.VynosyDennik = BilanciaNapocet.VynosyDennik
        ' The accumulator's VynosZCenPonuky field is stored under the longer property name.
        Bilancia.PredpokladanyVynosZCenPonuk = BilanciaNapocet.VynosZCenPonuky
        Bilancia.CpMaterialTovar = BilanciaNapocet.CpMaterialTovar
        Bilancia.CpPraca = BilanciaNapocet.CpPraca
        Bilancia.CpOstatne = BilanciaNapocet.CpOstatne
        ' This substitution must run before AktualizujSumare so that the expected revenue from
        ' price offers reaches Vynosy and Zisk. It only applies when the DALBEZO flag is set and
        ' TrzbyVE is zero.
        If Parent.oAplikaciaData.SpolocneAppData.DALBEZO Then If Bilancia.TrzbyVE = 0 Then Bilancia.TrzbyVE = Bilancia.PredpokladanyVynosZCenPonuk
        Bilancia.AktualizujSumare()
        ' Adding to the association collection sets the record's Pripad or Zariadenie link through
        ' the XPO association.
        Bilancie.Add(Bilancia)
    End Sub

    ''' <summary>
    ''' Per-year working totals filled step by step by the counting routines and then copied onto a
    ''' tBilancia by ZapisData.
    ''' </summary>
    Private Class BilanciaNapocetRok
        Public Final As Integer = 0
        Public Katalog As Guid
        Public NakladyPE As Decimal
        Public NakladyPeDALBEZO As Decimal
        Public TrzbyVE As Decimal
        Public TrzbyPI As Decimal
        Public VynosyPokladna As Decimal
        Public VynosyDennik As Decimal
        Public VynosZCenPonuky As Decimal
        Public NakladyVE As Decimal
        Public NakladyVI As Decimal
        Public NakladyPI As Decimal
        Public Naklady As Decimal
        Public PrijemPE As Decimal
        Public VydajVE As Decimal
        Public VydajVI As Decimal
        Public NakladyPrace As Decimal
        Public NakladyPokladna As Decimal
        Public NakladyDennik As Decimal
        Public HodinyPrace As Decimal
        Public CpMaterialTovar As Decimal
        Public CpPraca As Decimal
        Public CpOstatne As Decimal
        Public Charakter As eCharakterKarty
        Public NapocitatDoBilancie As Decimal

        Public Function ObsahujeData() As Boolean
            ' Only the fields listed here decide whether a new record is worth creating;
            ' NakladyPI, Naklady and HodinyPrace are not checked, so a year with only those
            ' nonzero creates no record.
            Return NakladyPE <> 0 Or NakladyVE <> 0 Or NakladyVI <> 0 Or
                NakladyPrace <> 0 Or NakladyPokladna <> 0 Or NakladyDennik <> 0 Or
                TrzbyVE <> 0 Or TrzbyPI <> 0 Or VynosyPokladna <> 0 Or VynosyDennik <> 0 Or
                CpMaterialTovar <> 0 Or CpPraca <> 0 Or CpOstatne <> 0 Or VynosZCenPonuky <> 0
        End Function
    End Class

    ''' <summary>
    ''' Sums cost over every work entry in the collection with no date filter, unlike
    ''' NapocitajNakladyPrace, which limits the entries to one year and also counts hours.
    ''' </summary>
    Public Shared Function DajNakladyPrace(ByVal Prace As XPCollectionSun(Of tPraca)) As Decimal
        Dim dNakladyPrace As Decimal = 0
        Dim eHodinovka As Decimal

        For Each Praca In Prace
            eHodinovka = 0
            ' An entry without a classification, or whose classification has no class, gets rate 0
            ' and adds nothing to the cost.
            If Praca.PracaZaradenie Is Nothing = False Then
                If Praca.PracaZaradenie.Trieda Is Nothing = False Then eHodinovka = CType(Praca.PracaZaradenie.Trieda.Sadzba, Decimal)
            End If
            ' Example: 8 hours at a class rate of 12.5 adds 100.
            dNakladyPrace = dNakladyPrace + Praca.OdpracovanyCas * eHodinovka
        Next
        Return dNakladyPrace
    End Function

    Private Shared Sub NapocitajNakladyPrace(ByVal Prace As XPCollectionSun(Of tPraca), ByVal UctRok As String, ByVal Bilancia As BilanciaNapocetRok)
        Dim dNakladyPrace As Decimal = 0
        Dim eHodinovka As Decimal
        Dim dHodinyPrace As Decimal = 0
        Dim RocnikData As AppRok
        Dim CestPrace As IEnumerable(Of tPraca)

        RocnikData = Nothing
        ' If the year is not among the main years, or is a calendar year, entries are matched by
        ' the calendar year of their start date, which requires UctRok to parse as an integer.
        ' OrElse keeps JeKalendarny from being read when the lookup fails.
        If Not CType(Prace.Session, UnitOfWorkEcoSun).AplikaciaData.ROTDict.HlavneRoky.TryGetValue(UctRok, RocnikData) OrElse RocnikData.JeKalendarny Then
            CestPrace = From x In Prace Where x.DatumZaciatok.Year = CInt(UctRok)
        Else
            ' For a non-calendar financial year both bounds are inclusive and compared on dates
            ' only, so an entry starting at any time on the last day still counts.
            CestPrace = From x In Prace Where x.DatumZaciatok.Date >= RocnikData.RokuZaciatok.Date AndAlso x.DatumZaciatok.Date <= RocnikData.RokuKoniec.Date
        End If

        For Each Praca In CestPrace
            eHodinovka = 0
            If Praca.PracaZaradenie Is Nothing = False Then
                If Praca.PracaZaradenie.Trieda Is Nothing = False Then eHodinovka = CType(Praca.PracaZaradenie.Trieda.Sadzba, Decimal)
            End If
            dNakladyPrace = dNakladyPrace + Praca.OdpracovanyCas * eHodinovka
            ' Hours are counted even when the rate is 0, so HodinyPrace can be nonzero while
            ' NakladyPrace stays 0.
            dHodinyPrace = dHodinyPrace + Praca.OdpracovanyCas
        Next

        ' The accumulator's labour values are replaced, not added to, so this step must be the
        ' only source of labour cost and hours for the year.
        Bilancia.NakladyPrace = dNakladyPrace
        Bilancia.HodinyPrace = dHodinyPrace
    End Sub

End Class
