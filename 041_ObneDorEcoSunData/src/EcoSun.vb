' Defines persistent EcoSun code-list classes built on XpoEcoSun. Each class is bound to a
' UnitOfWorkEcoSun session, and each setter goes through SetPropertyValue so the session sees the
' change. tZmluvaTyp holds contract-type defaults and a numbering mask: DajMaxCislo builds a
' criterion from the mask bounds for the contract's date, opens its own unit of work and hands off
' to DajDieruAleboMaxCislo, which delegates the actual numbering to DataSpolfunEcoSun. The OOPP
' classes link up through associations: a tOoppNarokSkupina owns tOoppNarokKarta lines, each line
' points to a tOoppKarta, and the card resolves stock cards (tKarta) from a stored Guid plus a
' comma-separated Guid list. tKategoriaZariadenia also exposes a FieldsClass for building typed
' criteria over its properties.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win
Imports System.ComponentModel


''' <summary>
''' Contract type: holds per-type defaults (due days, billing period, invoice document type Oid) and
''' the numbering mask; through iMaskaCislo it exposes the mask bounds, and through iPoradie its row
''' order.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Pevna), NazovTabulkyAttribute("Typ zmluvy", "Typy zmluvy")>
Public Class tZmluvaTyp
    Inherits XpoEcoSun
    Implements iPoradie, iMaskaCislo


    ''' <summary>
    ''' Shared per class and excluded from persistence by NonPersistent; nothing in this class
    ''' assigns or reads these Type slots.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As System.Type
    <NonPersistent>
    Public Shared GridForm As System.Type


    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _PoradieRiadku As Decimal
    ''' <summary>
    ''' The change is raised under the name "PoradieRiadku" rather than iPoradieRiadku, so any
    ''' handler or lookup that matches by property name must use that string.
    ''' </summary>
    <GroupField("Systémové polia"), IndexedAttribute(), DXDisplayNameAttribute(GetType(tZmluvaTyp), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
    Public Property iPoradieRiadku() As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return Me._PoradieRiadku
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PoradieRiadku", Me._PoradieRiadku, value)
        End Set
    End Property

    Private _nazov As String
    <Size(100), DXDisplayNameAttribute(GetType(tZmluvaTyp), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return Me._nazov
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("Nazov", Me._nazov, Value)
        End Set
    End Property


    Private _dobaSplatnostiFa As Integer
    ''' <summary>
    ''' The caption resource is taken from tZmluvaBase so the column reads the same as on the
    ''' contract; DefaultHide keeps the column hidden in grids until the user shows it.
    ''' </summary>
    <ShowInGrid(InGrid.DefaultHide), DXDisplayNameAttribute(GetType(tZmluvaBase), "EcoSunDataRes", "Pro_tZmluvaBase_DobaSplatnosti_SplatnostFA_Caption", "Splatnosť FA")>
    Public Property DobaSplatnostiFa() As Integer
        Get
            Return Me._dobaSplatnostiFa
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("DobaSplatnostiFa", Me._dobaSplatnostiFa, value)
        End Set
    End Property

    Private _fakturacneObdobie As eFakturacneObdobie
    <DXDisplayNameAttribute(GetType(tZmluvaBase), "EcoSunDataRes", "FakturacneObdobie", "Fakturačné obdobie")>
    Public Property FakturacneObdobie() As eFakturacneObdobie
        Get
            Return Me._fakturacneObdobie
        End Get
        Set(ByVal Value As eFakturacneObdobie)
            SetPropertyValue(Of eFakturacneObdobie)("FakturacneObdobie", Me._fakturacneObdobie, Value)
        End Set
    End Property

    ''' <summary>
    ''' Kept as a bare Guid, not an object reference, so XPO maintains no association to the
    ''' document type and the Guid is never checked against existing rows.
    ''' </summary>
    Private _TypDokladuFA As Guid
    <DXDisplayNameAttribute(GetType(tZmluva), "EcoSunDataRes", "TypDokladuFA", "Oid typu dokladu FA")>
    Public Property TypDokladuFA() As Guid
        Get
            Return Me._TypDokladuFA
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("TypDokladuFA", Me._TypDokladuFA, value)
        End Set
    End Property

    Private _maska As String
    ''' <summary>
    ''' Every numbering method below passes this mask to DataSpolfunEcoSun; while it is empty,
    ''' DajMaxCislo skips the query and returns "0".
    ''' </summary>
    Public Property Maska() As String Implements iMaskaCislo.Maska
        Get
            Return Me._maska
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("Maska", Me._maska, Value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Nazov
        End Get
    End Property

    ''' <summary>
    ''' Satisfies iMaskaCislo without storage: reads always give 0 and writes are discarded.
    ''' </summary>
    Public Property MinCislo As Long Implements iMaskaCislo.MinCislo
        Get
            Return 0
        End Get
        Set(value As Long)
            'Nepoužíva sa
        End Set
    End Property

    ''' <summary>
    ''' The Min variants pass True and the Max variants pass False as the fourth argument to
    ''' DajCislozMasky; all four pass -1L last. This overload takes a period and year, the next pair
    ''' of overloads takes a date.
    ''' </summary>
    Public Function MinCisloPodlaMasky(ByVal obdobie As Integer, ByVal rok As Integer) As Long Implements iMaskaCislo.MinCisloPodlaMasky
        MinCisloPodlaMasky = DataSpolfunEcoSun.DajCislozMasky(Maska, obdobie, rok, True, -1L)
    End Function

    Public Function MinCisloPodlaMasky(ByVal datum As Date) As Long Implements iMaskaCislo.MinCisloPodlaMasky
        MinCisloPodlaMasky = DataSpolfunEcoSun.DajCislozMasky(Maska, datum, True, -1L)
    End Function

    Public Function MaxCisloPodlaMasky(ByVal obdobie As Integer, ByVal rok As Integer) As Long Implements iMaskaCislo.MaxCisloPodlaMasky
        MaxCisloPodlaMasky = DataSpolfunEcoSun.DajCislozMasky(Maska, obdobie, rok, False, -1L)
    End Function

    Public Function MaxCisloPodlaMasky(ByVal datum As Date) As Long Implements iMaskaCislo.MaxCisloPodlaMasky
        MaxCisloPodlaMasky = DataSpolfunEcoSun.DajCislozMasky(Maska, datum, False, -1L)
    End Function

    ''' <summary>
    ''' Returns the computed number as a string. With an empty mask the query is skipped and
    ''' maxCislo stays 0, giving "0". Otherwise the number comes from DajDieruAleboMaxCislo, run
    ''' against the contract's Datum.
    ''' </summary>
    Public Function DajMaxCislo(ByVal Zmluva As tZmluvaBase) As String
        Dim maxCislo As Long = 0
        Dim critop As CriteriaOperator

        With Zmluva
            .Datum.IfEmpty(MsSqlMinDate)
        End With

        If Maska.IsNotEmpty Then

            ' The three "?" placeholders are filled in order: Cislo must be at least
            ' MinCisloPodlaMasky(Datum), at most MaxCisloPodlaMasky(Datum), and the contract's Typ
            ' must be this contract type.
            critop = CriteriaOperator.Parse(String.Format("{0}>=? and {1}<=? and Typ.Oid=?", "Cislo", "Cislo"), _
                                            MinCisloPodlaMasky(Zmluva.Datum), MaxCisloPodlaMasky(Zmluva.Datum), Me.Oid)

            ' The lookup runs in a separate unit of work over oAplikaciaData rather than in the
            ' contract's own session; Using disposes it once the number is known.
            Using uow As New UnitOfWorkEcoSun(oAplikaciaData)
                maxCislo = DajDieruAleboMaxCislo(Zmluva, Zmluva.Datum, uow, critop)
            End Using
        End If

        Return CStr(maxCislo)
    End Function

    ''' <summary>
    ''' Works in two steps. It first takes the smallest Cislo among records of the contract's
    ''' runtime type that match crop. If that minimum is 0, or if no rows remain at or above it, the
    ''' first number comes from the type-based DajDalsieCislo overload. Otherwise it loads the
    ''' matching rows sorted by Cislo and lets the mask-based overload pick the number from them. It
    ''' returns 0 only when the mask is empty and there are rows.
    ''' </summary>
    Public Function DajDieruAleboMaxCislo(ByVal Zmluva As tZmluvaBase, ByVal Datum As Date, ByVal uow As UnitOfWorkEcoSun, ByVal crop As CriteriaOperator) As Long
        ' CriteriaOperator.And with a single operand applies just crop; CLng turns the aggregate
        ' result into a Long before the 0 test.
        Dim najmensieCislo As Long = CLng(uow.Evaluate(Zmluva.GetType, CriteriaOperator.Parse(String.Format("Min({0})", "Cislo")), CriteriaOperator.And(crop)))

        If najmensieCislo = 0 Then
            'nebola zadana ziadna aktivna zmluva -> vrat prve ziadane cislo
            Return DataSpolfunEcoSun.DajDalsieCislo(Zmluva.GetType, "Cislo", Datum, Me, crop, uow)
        End If

        ' Keeps rows whose Cislo is at least the minimum found above; this filter is ANDed with
        ' crop when the view criteria are set.
        Dim cop As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0} >=?", "Cislo"), najmensieCislo)
        Dim view As New XPView(uow, Zmluva.GetType)
        ' Each ViewProperty fetches its value without grouping. Rows come ordered ascending by
        ' Cislo and carry Datum, which is the shape the mask-based DajDalsieCislo receives.
        view.Properties.AddRange(New ViewProperty() {
            New ViewProperty("Cislo", SortDirection.Ascending, "Cislo", False, True),
            New ViewProperty("Datum", SortDirection.None, "Datum", False, True)
            })
        view.Criteria = CriteriaOperator.And(crop, cop)

        ' Same fallback as the zero-minimum case, taken when the combined criteria match no rows.
        If view.Count = 0 Then
            'nebola zadana ziadna aktivna zmluva -> vrat prve ziadane cislo
            Return DataSpolfunEcoSun.DajDalsieCislo(Zmluva.GetType, "Cislo", Datum, Me, crop, uow)
        End If

        ' DajMaxCislo only calls this with a non-empty mask, so the 0 branch is reached only by
        ' direct callers whose type has no mask.
        If Me.Maska.IsNotEmpty Then
            Return DataSpolfunEcoSun.DajDalsieCislo(Maska, Datum, view)
        Else
            'Nemala by nastat ina moznost
            Return 0
        End If
    End Function
End Class

''' <summary>
''' Certificate type: belongs to a tDruhSkolenie through "DruhSkolenia-TypyOsvedcenia" and owns its
''' tKategoriaOsvedcenie categories.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulkyAttribute("Typ osvedčenia", "Typ osvedčenia"), TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Pevna)>
Public Class tTypOsvedcenie


    Inherits XpoEcoSun

    <NonPersistent>
    Public Shared EditForm As System.Type
    <NonPersistent>
    Public Shared GridForm As System.Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

        ' Every construction with a session builds a new tTypOsvedcenieValidator for the session's
        ' AplikaciaData, registers it through ValidatorGlobal.PridajValidator, and passes the
        ' result to InitValidator.
        InitValidator(ValidatorGlobal.PridajValidator(New tTypOsvedcenieValidator(session.AplikaciaData)))
    End Sub

    Private _druhSkolenia As tDruhSkolenie
    ''' <summary>
    ''' The association name pairs this reference with the matching collection on tDruhSkolenie; XPO
    ''' links the two ends by that string.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tTypOsvedcenie), "EcoSunDataRes", "DruhSkolenia", "Druh školenia"), Association("DruhSkolenia-TypyOsvedcenia")>
    Public Property DruhSkolenia() As tDruhSkolenie
        Get
            Return Me._druhSkolenia
        End Get
        Set(ByVal Value As tDruhSkolenie)
            SetPropertyValue(Of tDruhSkolenie)("DruhSkolenia", Me._druhSkolenia, Value)
        End Set
    End Property

    Private _nazov As String
    <DXDisplayNameAttribute(GetType(tTypOsvedcenie), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String
        Get
            Return Me._nazov
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("Nazov", Me._nazov, Value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated makes the categories part of this type, so XPO deletes them along with it; the
    ''' collection from GetCollection is cast to XPCollectionSun.
    ''' </summary>
    <Aggregated, Association("TypOsvedcenia-KategorieOsvedcenia", GetType(tKategoriaOsvedcenie)), DXDisplayNameAttribute(GetType(tTypOsvedcenie), "EcoSunDataRes", "KategorieOsvedceni", "Kategórie osvedčení")>
    Public ReadOnly Property KategorieOsvedceni() As XPCollectionSun
        Get
            Return CType(GetCollection("KategorieOsvedceni"), XPCollectionSun)
        End Get
    End Property

    <DXDisplayNameAttribute(GetType(tTypOsvedcenie), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Me.Nazov
        End Get
    End Property

    ''' <summary>
    ''' Vráti kategóriu osvedčenia podľa jej názvu, ak neexistuje, vráti Nothing
    ''' </summary>
    ''' <param name="nazovDietata">názov detského zaradenia</param>
    ''' <remarks></remarks>
    Public Function DajDieta(ByVal nazovDietata As String) As tKategoriaOsvedcenie
        Dim nazov As String = nazovDietata

        If CStr(nazov) Is String.Empty Then Return Nothing

        ' Membership is checked in memory against this type's own categories. The returned object
        ' is then fetched through Uow.FindObject with a criterion on Nazov alone.
        If KategorieOsvedceni.Cast(Of tKategoriaOsvedcenie)().Any(Function(x) x.Nazov = nazov) Then
            Return Uow.FindObject(Of tKategoriaOsvedcenie)(CriteriaOperator.Parse(String.Format("{0} = ?", "Nazov"), nazov))
        Else
            Return Nothing
        End If
    End Function
End Class

''' <summary>
''' Ordered code list with a short code (Size 20) and a name (Size 50); both columns are fixed in
''' grids.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Pevna), NazovTabulkyAttribute("Kategória org.4", "Kategórie org.4")>
Public Class tKategoriaKontaktu4
    Inherits XpoEcoSun
    Implements iPoradie

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _PoradieRiadku As Decimal
    <GroupField("Systémové polia"), IndexedAttribute(), DXDisplayName(GetType(tKategoriaKontaktu4), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
    Public Property iPoradieRiadku() As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return Me._PoradieRiadku
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PoradieRiadku", Me._PoradieRiadku, value)
        End Set
    End Property

    Private _kod As String = String.Empty
    <Size(20), DXDisplayName(GetType(tKategoriaKontaktu4), "EcoSunDataRes", "Kod", "Kód"), ShowInGrid(InGrid.Fixed)>
    Public Property Kod As String
        Get
            Return Me._kod
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Kod", Me._kod, value)
        End Set
    End Property

    Private _Nazov As String
    <Size(50), DXDisplayName(GetType(tKategoriaKontaktu4), "EcoSunDataRes", "Nazov", "Názov"), ShowInGrid(InGrid.Fixed)>
    Public Property Nazov As String
        Get
            Return Me._Nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Nazov", Me._Nazov, value)
        End Set
    End Property

    <DXDisplayName(GetType(tKategoriaKontaktu4), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Nazov
        End Get
    End Property

End Class

''' <summary>
''' Claim-card line: ties a tOoppKarta to a quantity and belongs to a tOoppNarokSkupina.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulkyAttribute("Nároková karta", "Nárokové karty"), TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Pevna)>
Public Class tOoppNarokKarta
    Inherits XpoEcoSun

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub


    Private _ooppKarta As tOoppKarta
    <DXDisplayName(GetType(tOoppKarta), "EcoSunDataRes", "OoppKarta", "Karta OOPP")>
    Public Property OoppKarta() As tOoppKarta
        Get
            Return Me._ooppKarta
        End Get
        Set(ByVal value As tOoppKarta)
            SetPropertyValue(Of tOoppKarta)("OoppKarta", Me._ooppKarta, value)
        End Set
    End Property

    ''' <summary>
    ''' New lines start with a quantity of 1 until it is edited.
    ''' </summary>
    Private _pocetOopp As Decimal = 1
    <DXDisplayName(GetType(tOoppNarokKarta), "EcoSunDataRes", "PocetOopp", "Počet OOPP")>
    Public Property PocetOopp() As Decimal
        Get
            Return Me._pocetOopp
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PocetOopp", Me._pocetOopp, value)
        End Set
    End Property

    <DXDisplayName(GetType(tOoppKarta), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString() As String
        Get
            ' The null-conditional returns Nothing instead of throwing while no card is assigned.
            Return OoppKarta?.Nazov
        End Get
    End Property

    Private _narokovaSkupina As tOoppNarokSkupina
    ''' <summary>
    ''' Same association name as tOoppNarokSkupina.NarokoveKarty; this is the reference end of that
    ''' one-to-many pair.
    ''' </summary>
    <Association("OoppSkupina-OoppKarty")>
    Public Property NarokovaSkupina() As tOoppNarokSkupina
        Get
            Return Me._narokovaSkupina
        End Get
        Set(ByVal value As tOoppNarokSkupina)
            SetPropertyValue(Of tOoppNarokSkupina)("NarokovaSkupina", Me._narokovaSkupina, value)
        End Set
    End Property


End Class

''' <summary>
''' Claim group: a named set of claim-card lines.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulkyAttribute("Skupina OOPP", "Skupiny OOPP"), TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Pevna)>
Public Class tOoppNarokSkupina
    Inherits XpoEcoSun

    <NonPersistent>
    Public Shared EditForm As System.Type
    <NonPersistent>
    Public Shared GridForm As System.Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub


    Private _nazov As String
    <DXDisplayName(GetType(tOoppKarta), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String
        Get
            Return Me._nazov
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("Nazov", Me._nazov, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tOoppKarta), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Me.Nazov
        End Get
    End Property

    ''' <summary>
    ''' Aggregated makes the lines owned by the group, so XPO deletes them along with it.
    ''' </summary>
    <Aggregated, Association("OoppSkupina-OoppKarty", GetType(tOoppNarokKarta))>
    <DXDisplayName(GetType(tOoppNarokKarta), "EcoSunDataRes", "NarokoveKarty", "Nárokové karty")>
    Public ReadOnly Property NarokoveKarty() As XPCollectionSun
        Get
            Return CType(GetCollection("NarokoveKarty"), XPCollectionSun)
        End Get
    End Property

End Class

''' <summary>
''' Protective-equipment card: name, Interval, category and the stock cards it maps to, given as a
''' primary Oid plus a comma-separated list of further Oids.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulkyAttribute("Karta OOPP", "Karty OOPP"), TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Pevna)>
Public Class tOoppKarta
    Inherits XpoEcoSun

    <NonPersistent>
    Public Shared EditForm As System.Type
    <NonPersistent>
    Public Shared GridForm As System.Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub


    Private _nazov As String
    <DXDisplayName(GetType(tOoppKarta), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String
        Get
            Return Me._nazov
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("Nazov", Me._nazov, Value)
        End Set
    End Property

    Private _interval As Integer
    <DXDisplayName(GetType(tOoppKarta), "EcoSunDataRes", "Interval", "Interval")>
    Public Property Interval() As Integer
        Get
            Return Me._interval
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("Interval", Me._interval, Value)
        End Set
    End Property

    Private _kategoria As tOoppKategoria
    <DXDisplayName(GetType(tOoppKarta), "EcoSunDataRes", "Kategoria", "Kategória")>
    Public Property Kategoria() As tOoppKategoria
        Get
            Return Me._kategoria
        End Get
        Set(ByVal value As tOoppKategoria)
            SetPropertyValue(Of tOoppKategoria)("Kategoria", Me._kategoria, value)
        End Set
    End Property

    ''' <summary>
    ''' Bare Guid of the primary stock card; SkladovaKarta resolves it to a tKarta on demand.
    ''' </summary>
    Private _SkladovaKartaOid As Guid
    <DXDisplayNameAttribute(GetType(tKatalog), "EcoSunDataRes", "SkladovaKartaOid", "Oid skladovej karty")>
    Public Property SkladovaKartaOid() As Guid
        Get
            Return Me._SkladovaKartaOid
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("SkladovaKartaOid", Me._SkladovaKartaOid, value)
        End Set
    End Property

    ''' <summary>
    ''' Cache for SkladovaKarta; SkladovaKartaOid's setter does not clear it.
    ''' </summary>
    Private _SkladovaKarta As tKarta
    <DXDisplayNameAttribute(GetType(tKatalog), "EcoSunDataRes", "Pro_tOoppKarta_SkladovaKarta", "Skladová karta")>
    Public ReadOnly Property SkladovaKarta() As tKarta
        Get
            ' Loads by key through Uow on the first read when an Oid is set, then keeps returning
            ' the cached object. While the Guid still has its default value, the result is
            ' Nothing.
            If _SkladovaKarta Is Nothing AndAlso SkladovaKartaOid <> Nothing Then
                _SkladovaKarta = Uow.GetObjectByKey(Of tKarta)(SkladovaKartaOid)
            End If
            Return _SkladovaKarta
        End Get
    End Property

    <DXDisplayName(GetType(tOoppKarta), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Me.Nazov
        End Get
    End Property

    ''' <summary>
    ''' Comma-separated stock card Oids; each entry must parse with Guid.Parse for
    ''' DajZoznamSklKarietOopp to succeed.
    ''' </summary>
    Private _dalsieSkladoveKarty As String
    <Size(SizeAttribute.Unlimited)>
    Public Property DalsieSkladoveKarty() As String
        Get
            Return Me._dalsieSkladoveKarty
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("DalsieSkladoveKarty", Me._dalsieSkladoveKarty, value)
        End Set
    End Property

    ''' <summary>
    ''' Collects the primary Oid (when set) and each parsed entry of DalsieSkladoveKarty, then
    ''' queries the tKarta rows whose Oid is in that list. Duplicates collapse because the query
    ''' filters rather than maps, and the result order comes from the query, not the list. Example:
    ''' primary A with extras "B,A" gives the list A,B,A and returns cards A and B once each. A
    ''' trailing comma such as "B," yields an empty entry, and Guid.Parse throws a FormatException
    ''' on it.
    ''' </summary>
    Public Function DajZoznamSklKarietOopp() As XPCollectionSun(Of tKarta)
        Dim resultList As List(Of tKarta)
        Dim list As New List(Of Guid)

        If SkladovaKartaOid <> Nothing Then
            list.Add(SkladovaKartaOid)
        End If

        If DalsieSkladoveKarty.IsNotEmpty Then
            Dim odel() As String = DalsieSkladoveKarty.Split(","c)
            Dim skladoveOiD = odel.ToList.ConvertAll(Function(x) Guid.Parse(x)).ToList

            list.AddRange(skladoveOiD)
        End If

        resultList = Uow.Query(Of tKarta).Where(Function(k) list.Contains(k.Oid)).Select(Function(k) k).ToList

        ' The found cards are copied into a new XPCollectionSun on the same Uow, with False as its
        ' second constructor argument.
        Dim result As New XPCollectionSun(Of tKarta)(Uow, False)
        result.AddRange(resultList)
        Return result


    End Function

End Class

''' <summary>
''' Plain named category for protective-equipment cards; its caption resources are borrowed from
''' tKategoriaOsoby1.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulkyAttribute("Kategória OOPP", "Kategórie OOPP"), TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Pevna)>
Public Class tOoppKategoria
    Inherits XpoEcoSun

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub


    Private _nazov As String
    <DXDisplayName(GetType(tKategoriaOsoby1), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String
        Get
            Return Me._nazov
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("Nazov", Me._nazov, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tKategoriaOsoby1), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Me.Nazov
        End Get
    End Property
End Class

''' <summary>
''' Device category: number, name and an unlimited text of web protocol templates. Besides
''' DXDisplayName, each property carries a plain XPO DisplayName as well.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Pevna), NazovTabulkyAttribute("Kategória zariadenia", "Kategórie zariadenia")>
Public Class tKategoriaZariadenia
    Inherits XpoEcoSun

    <NonPersistent>
    Public Shared EditForm As System.Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _Cislo As String
    <Size(35), DevExpress.Xpo.DisplayName("Číslo"), ShowInGrid(InGrid.Fixed), DXDisplayNameAttribute(GetType(tKategoriaZariadenia), "EcoSunDataRes", "Cislo", "Číslo")>
    Public Property Cislo() As String
        Get
            Return Me._Cislo
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("Cislo", Me._Cislo, Value)
        End Set
    End Property

    Private _Nazov As String
    <Size(50), DevExpress.Xpo.DisplayName("Názov"), ShowInGrid(InGrid.Fixed), DXDisplayNameAttribute(GetType(tKategoriaZariadenia), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String
        Get
            Return Me._Nazov
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("Nazov", Me._Nazov, Value)
        End Set
    End Property

    Private _SablonyWebProtokolov As String
    <Size(SizeAttribute.Unlimited), DevExpress.Xpo.DisplayName("Šablóny web protokolov"), ShowInGrid(InGrid.Fixed), DXDisplayNameAttribute(GetType(tKategoriaZariadenia), "EcoSunDataRes", "SablonyWebProtokolov", "Šablóny web protokolov")>
    Public Property SablonyWebProtokolov() As String
        Get
            Return Me._SablonyWebProtokolov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("SablonyWebProtokolov", Me._SablonyWebProtokolov, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Me.Nazov
        End Get
    End Property

    ''' <summary>
    ''' Shared instance, created on the first read of Fields and reused for later reads.
    ''' </summary>
    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields() As tKategoriaZariadenia.FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Typed criteria helpers: each property returns a new OperandProperty whose path GetNestedName
    ''' builds from the constructor's propertyName. Example: the parameterless instance gives
    ''' "Nazov", while New FieldsClass("Kategoria").Nazov gives "Kategoria.Nazov" for filtering
    ''' through a reference.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Const CisloFieldName As String = "Cislo"
        Public Const NazovFieldName As String = "Nazov"
        Public Const SablonyWebProtokolovFieldName As String = "SablonyWebProtokolov"
        ''' <summary>
        ''' LogString has no setter and computes its value from Nazov; this constant refers to that
        ''' computed property by name.
        ''' </summary>
        Public Const LogStringFieldName As String = "LogString"

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Cislo() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CisloFieldName))
            End Get
        End Property
        Public ReadOnly Property Nazov() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NazovFieldName))
            End Get
        End Property
        Public ReadOnly Property SablonyWebProtokolov() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(SablonyWebProtokolovFieldName))
            End Get
        End Property
        Public ReadOnly Property LogString() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
    End Class

End Class
