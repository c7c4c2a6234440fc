' Persistent yearly record for a group of cards that holds defaults for the cards and catalogs
' placed in it: supplier, premises, ledger accounts, VAT rate, eight markups, per-language names
' and discount links. NastavDodavatela copies the group's main supplier onto a catalog, reusing or
' creating the catalog's supplier relation. PrelozPrirazky copies the non-zero markups onto a
' catalog or card and then asks PrepoctyOasis to recalculate selling prices. Two discount
' collections are built lazily and cached per instance. FieldsClass gives typed criteria operands
' for building queries against this class.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.Rocnikova),
NazovTabulky("Skupina kariet", "Skupiny kariet"), KeyPropertyForImport("Skupina")>
Public Class tKartaSkupina
    Inherits XpoEcoSunRocna
    ''' <summary>
    ''' These two fields are shared by all instances and are marked non-persistent, so they get no
    ''' column; nothing in this class assigns or reads them.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' The validator is first registered through ValidatorGlobal.PridajValidator, and the validator
    ''' it returns is then handed to InitValidator for this instance.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

        Dim lValidator = ValidatorGlobal.PridajValidator(New tKartaSkupinaValidator)
        InitValidator(lValidator)
    End Sub

    Dim _oddelenie As tOddelenie
    ''' <summary>
    ''' Every setter in this class goes through SetPropertyValue rather than assigning the field, so
    ''' XPO sees the change and raises its change notification; writing the backing field directly
    ''' would skip both.
    ''' </summary>
    Public Property Oddelenie() As tOddelenie
        Get
            Return (_oddelenie)
        End Get
        Set(ByVal value As tOddelenie)
            SetPropertyValue(NameOf(Oddelenie), _oddelenie, value)
        End Set
    End Property

    Dim _HlavnyDodavatel As tOrganizacia
    <DXDisplayName(GetType(tKartaSkupina), "EcoSunDataRes", NameOf(HlavnyDodavatel), "Hlavný dodavateľ")>
    Public Property HlavnyDodavatel() As tOrganizacia
        Get
            Return (_HlavnyDodavatel)
        End Get
        Set(ByVal value As tOrganizacia)
            SetPropertyValue(NameOf(HlavnyDodavatel), _HlavnyDodavatel, value)
        End Set
    End Property

    Dim _prevadzka As tPrevadzka
    <DXDisplayName(GetType(tKartaSkupina), "EcoSunDataRes", NameOf(Prevadzka), "Prevádzka")>
    Public Property Prevadzka() As tPrevadzka
        Get
            Return (_prevadzka)
        End Get
        Set(ByVal value As tPrevadzka)
            SetPropertyValue(NameOf(Prevadzka), _prevadzka, value)
        End Set
    End Property

    ''' <summary>
    ''' The index is non-unique, so the database allows two groups with the same code; this value
    ''' also feeds KodPopis and LogString.
    ''' </summary>
    Dim _skupina As String
    <DXDisplayName(GetType(tKartaSkupina), "EcoSunDataRes", NameOf(Skupina), "Skupina")>
    <Indexed(Unique:=False)>
    Public Property Skupina() As String
        Get
            Return (_skupina)
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Skupina), _skupina, value)
        End Set
    End Property

    ''' <summary>
    ''' The alias is evaluated as a criteria expression, and a null or empty part becomes an empty
    ''' string, so Skupina "A1" with Nazov empty gives "A1 | ".
    ''' </summary>
    <DXDisplayName(GetType(tSklad), "EcoSunDataRes", "KodPopisS", "Kód+Popis"), ShowInGrid(InGrid.Show)>
    <PersistentAlias("Concat(IIf(IsNullOrEmpty(Skupina),'',Skupina),' | ',IIf(IsNullOrEmpty(Nazov),'',Nazov))")>
    Public ReadOnly Property KodPopis() As String
        Get
            ' EvaluateAlias runs the PersistentAlias expression above against this object, and
            ' CStr turns the result into a string.
            Return (CStr(EvaluateAlias(NameOf(KodPopis))))
        End Get
    End Property

    Dim _spolocnyObrazok As String
    <DXDisplayName(GetType(tKartaSkupina), "EcoSunDataRes", NameOf(SpolocnyObrazok), "Spoločný obrázok")>
    Public Property SpolocnyObrazok() As String
        Get
            Return (_spolocnyObrazok)
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(SpolocnyObrazok), _spolocnyObrazok, value)
        End Set
    End Property

    Dim _nazov As String
    <DXDisplayName(GetType(tKartaSkupina), "EcoSunDataRes", NameOf(Nazov), "Názov")>
    Public Property Nazov() As String
        Get
            Return (_nazov)
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Nazov), _nazov, value)
        End Set
    End Property

    Dim _kategoria As tKartaSkupinaKategoria
    <DXDisplayName(GetType(tKartaSkupina), "EcoSunDataRes", NameOf(Kategoria), "Kategória")>
    Public Property Kategoria() As tKartaSkupinaKategoria
        Get
            Return (_kategoria)
        End Get
        Set(ByVal value As tKartaSkupinaKategoria)
            SetPropertyValue(NameOf(Kategoria), _kategoria, value)
        End Set
    End Property

    Dim _pocitatPriemCenuNesklad As Boolean
    <DXDisplayName(GetType(tKartaSkupina), "EcoSunDataRes", NameOf(PocitatPriemCenuNesklad), "Počítať pr.cenu na neskl.pol.")>
    Public Property PocitatPriemCenuNesklad() As Boolean
        Get
            Return (_pocitatPriemCenuNesklad)
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(PocitatPriemCenuNesklad), _pocitatPriemCenuNesklad, value)
        End Set
    End Property


    Dim _vyrobokMaska As String
    ''' <summary>
    ''' Shown in the grid as read-only and hidden when the group is edited as a master-detail row.
    ''' </summary>
    <DXDisplayName(GetType(tKartaSkupina), "EcoSunDataRes", NameOf(VyrobokMaska), "Vyrobok maska"), ShowInGrid(InGrid.ShowReadOnly Or InGrid.HideInMasterDetailEdit)>
    Public Property VyrobokMaska() As String
        Get
            Return (_vyrobokMaska)
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(VyrobokMaska), _vyrobokMaska, value)
        End Set
    End Property

    Dim _webObchod As Boolean
    <DXDisplayName(GetType(tKartaSkupina), "EcoSunDataRes", NameOf(WebObchod), "Webový obchod")>
    Public Property WebObchod() As Boolean
        Get
            Return (_webObchod)
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(WebObchod), _webObchod, value)
        End Set
    End Property

    'Odberatelske zlavy
    <DXDisplayName(GetType(tKartaSkupina), "EcoSunDataRes", NameOf(OdberatelskeZlavy), "Odberateľské zľavy"), Association("TS-TOZlava", GetType(tTovarOdberatelZlava))>
    Public ReadOnly Property OdberatelskeZlavy() As XPCollectionSun
        Get
            Return (CType(GetCollection(NameOf(OdberatelskeZlavy)), XPCollectionSun))
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing while the object is loading; otherwise it builds the collection once and
    ''' reuses it from then on.
    ''' </summary>
    <DXDisplayName(GetType(tKartaSkupina), "EcoSunDataRes", NameOf(OdberatelskeZlavyOrganizacia), "OdberatelskeZlavyOrganizacia")>
    Public ReadOnly Property OdberatelskeZlavyOrganizacia() As XPCollectionSun
        Get
            If IsLoading Then Return (Nothing)
            If _OdberatelskeZlavyOrganizacia Is Nothing Then
                ' Rows of this group with no category, meaning per-organization discounts. A row
                ' with Organizacia set and Kategoria null shows here, a row with both null shows
                ' in both filtered lists, and a row with both set shows in neither. The Oid is
                ' fixed in the criteria at first access.
                _OdberatelskeZlavyOrganizacia = New XPCollectionSun(Session, GetType(tTovarOdberatelZlava), CriteriaOperator.Parse("KartaSkupina.Oid = ? And Kategoria IS NULL", Oid))
            End If
            Return (_OdberatelskeZlavyOrganizacia)
        End Get
    End Property

    ''' <summary>
    ''' Cache for OdberatelskeZlavyOrganizacia; it is filled on first access and never rebuilt.
    ''' </summary>
    Private _OdberatelskeZlavyOrganizacia As XPCollectionSun

    <DXDisplayName(GetType(tKartaSkupina), "EcoSunDataRes", NameOf(OdberatelskeZlavyKategoria), "OdberatelskeZlavyKategoria")>
    Public ReadOnly Property OdberatelskeZlavyKategoria() As XPCollectionSun
        Get
            ' Same lazy, cached pattern as OdberatelskeZlavyOrganizacia, and it also returns
            ' Nothing while loading.
            If IsLoading Then Return (Nothing)
            If _OdberatelskeZlavyKategoria Is Nothing Then
                ' Rows of this group with no organization, meaning category discounts; the filter
                ' mirrors the organization list with the null test moved to Organizacia.
                _OdberatelskeZlavyKategoria = New XPCollectionSun(Session, GetType(tTovarOdberatelZlava), CriteriaOperator.Parse("KartaSkupina.Oid = ? And Organizacia IS NULL", Oid))
            End If
            Return (_OdberatelskeZlavyKategoria)
        End Get
    End Property

    ''' <summary>
    ''' Cache for OdberatelskeZlavyKategoria; it is filled on first access and never rebuilt.
    ''' </summary>
    Private _OdberatelskeZlavyKategoria As XPCollectionSun

    'Bez verzie
    Dim _ucetTrzieb As tUcetAnalytika
    Public Property UcetTrzieb() As tUcetAnalytika
        Get
            Return (_ucetTrzieb)
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(NameOf(UcetTrzieb), _ucetTrzieb, value)
        End Set
    End Property

    Dim _ucetNakladovy As tUcetAnalytika
    Public Property UcetNakladovy() As tUcetAnalytika
        Get
            Return (_ucetNakladovy)
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(NameOf(UcetNakladovy), _ucetNakladovy, value)
        End Set
    End Property

    Dim _ucetObstarania As tUcetAnalytika
    Public Property UcetObstarania() As tUcetAnalytika
        Get
            Return (_ucetObstarania)
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(NameOf(UcetObstarania), _ucetObstarania, value)
        End Set
    End Property

    Dim _UcetSkladovy As tUcetAnalytika
    Public Property UcetSkladovy() As tUcetAnalytika
        Get
            Return (_UcetSkladovy)
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(NameOf(UcetSkladovy), _UcetSkladovy, value)
        End Set
    End Property

    Dim _pohybCleneniePrijem As tPohybCleneniePenaznyDennik
    <DXDisplayName(GetType(tKartaSkupina), "EcoSunDataRes", NameOf(PohybCleneniePrijem), "Pohyb PD - príjmy")>
    Public Property PohybCleneniePrijem() As tPohybCleneniePenaznyDennik
        Get
            Return (_pohybCleneniePrijem)
        End Get
        Set(ByVal value As tPohybCleneniePenaznyDennik)
            SetPropertyValue(NameOf(PohybCleneniePrijem), _pohybCleneniePrijem, value)
        End Set
    End Property

    Dim _pohybClenenieVydaj As tPohybCleneniePenaznyDennik
    <DXDisplayName(GetType(tKartaSkupina), "EcoSunDataRes", NameOf(PohybClenenieVydaj), "Pohyb PD - výdavky")>
    Public Property PohybClenenieVydaj() As tPohybCleneniePenaznyDennik
        Get
            Return (_pohybClenenieVydaj)
        End Get
        Set(ByVal value As tPohybCleneniePenaznyDennik)
            SetPropertyValue(NameOf(PohybClenenieVydaj), _pohybClenenieVydaj, value)
        End Set
    End Property

    Dim _hS As tHS
    Public Property HS() As tHS
        Get
            Return (_hS)
        End Get
        Set(ByVal value As tHS)
            SetPropertyValue(NameOf(HS), _hS, value)
        End Set
    End Property

    Dim _dphSadzba As tDphSadzba
    <DXDisplayName(GetType(tKartaSkupina), "EcoSunDataRes", NameOf(DphSadzba), "DPH sadzba")>
    <HromadnaZmenaPovolena(NameOf(tDphSadzba.Percento), True, Nothing, Nothing, False, "Oid")>
    Public Property DphSadzba() As tDphSadzba
        Get
            Return (_dphSadzba)
        End Get
        Set(ByVal value As tDphSadzba)
            SetPropertyValue(NameOf(DphSadzba), _dphSadzba, value)
        End Set
    End Property

    'Prirazky
    Dim _prirazka1 As Decimal
    ''' <summary>
    ''' For all eight markups a value of 0 means "not set": MaPrirazky, PrelozPrirazky and
    ''' NastavPrirazkuNaKatalogu only act on non-zero values, so a zero here never overwrites a
    ''' card's or catalog's own markup.
    ''' </summary>
    Public Property Prirazka1() As Decimal
        Get
            Return (_prirazka1)
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Prirazka1), _prirazka1, value)
        End Set
    End Property

    Dim _prirazka2 As Decimal
    Public Property Prirazka2() As Decimal
        Get
            Return (_prirazka2)
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Prirazka2), _prirazka2, value)
        End Set
    End Property

    Dim _prirazka3 As Decimal
    Public Property Prirazka3() As Decimal
        Get
            Return (_prirazka3)
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Prirazka3), _prirazka3, value)
        End Set
    End Property

    Dim _prirazka4 As Decimal
    Public Property Prirazka4() As Decimal
        Get
            Return (_prirazka4)
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Prirazka4), _prirazka4, value)
        End Set
    End Property

    Dim _prirazka5 As Decimal
    Public Property Prirazka5() As Decimal
        Get
            Return (_prirazka5)
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Prirazka5), _prirazka5, value)
        End Set
    End Property

    Dim _prirazka6 As Decimal
    Public Property Prirazka6() As Decimal
        Get
            Return (_prirazka6)
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Prirazka6), _prirazka6, value)
        End Set
    End Property

    Dim _prirazka7 As Decimal
    Public Property Prirazka7() As Decimal
        Get
            Return (_prirazka7)
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Prirazka7), _prirazka7, value)
        End Set
    End Property

    Dim _prirazka8 As Decimal
    Public Property Prirazka8() As Decimal
        Get
            Return (_prirazka8)
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Prirazka8), _prirazka8, value)
        End Set
    End Property

    Dim _minimalnaPrirazka As Decimal
    <DXDisplayName(GetType(tKartaSkupina), "EcoSunDataRes", NameOf(MinimalnaPrirazka), "Minimálna prirážka %")>
    Public Property MinimalnaPrirazka() As Decimal
        Get
            Return (_minimalnaPrirazka)
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(MinimalnaPrirazka), _minimalnaPrirazka, value)
        End Set
    End Property

    Dim _vyziadanaCena As Boolean
    <DXDisplayName(GetType(tKartaSkupina), "EcoSunDataRes", NameOf(VyziadanaCena), "Vyžiadaná cena")>
    Public Property VyziadanaCena() As Boolean
        Get
            Return (_vyziadanaCena)
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(VyziadanaCena), _vyziadanaCena, value)
        End Set
    End Property

    Dim _vyziadaneMnozstvo As Boolean
    <DXDisplayName(GetType(tKartaSkupina), "EcoSunDataRes", NameOf(VyziadaneMnozstvo), "Vyžiadané množstvo")>
    Public Property VyziadaneMnozstvo() As Boolean
        Get
            Return (_vyziadaneMnozstvo)
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(VyziadaneMnozstvo), _vyziadaneMnozstvo, value)
        End Set
    End Property

    Dim _jazykNazov1 As String
    <DXDisplayName(GetType(tKartaSkupina), "EcoSunDataRes", NameOf(JazykNazov1), "Názov pre jazyk 1"), Size(150)>
    Public Property JazykNazov1() As String
        Get
            Return (_jazykNazov1)
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(JazykNazov1), _jazykNazov1, value)
        End Set
    End Property

    Dim _jazykNazov2 As String
    <DXDisplayName(GetType(tKartaSkupina), "EcoSunDataRes", NameOf(JazykNazov2), "Názov pre jazyk 2"), Size(150)>
    Public Property JazykNazov2() As String
        Get
            Return (_jazykNazov2)
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(JazykNazov2), _jazykNazov2, value)
        End Set
    End Property

    Dim _jazykNazov3 As String
    <DXDisplayName(GetType(tKartaSkupina), "EcoSunDataRes", NameOf(JazykNazov3), "Názov pre jazyk 3"), Size(150)>
    Public Property JazykNazov3() As String
        Get
            Return (_jazykNazov3)
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(JazykNazov3), _jazykNazov3, value)
        End Set
    End Property

    Dim _jazykNazov4 As String
    <DXDisplayName(GetType(tKartaSkupina), "EcoSunDataRes", NameOf(JazykNazov4), "Názov pre jazyk 4"), Size(150)>
    Public Property JazykNazov4() As String
        Get
            Return (_jazykNazov4)
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(JazykNazov4), _jazykNazov4, value)
        End Set
    End Property

    Dim _PoradieSkladov As String
    <DXDisplayName(GetType(tKartaSkupina), "EcoSunDataRes", NameOf(PoradieSkladov), "Poradie skladov")>
    Public Property PoradieSkladov() As String
        Get
            Return (_PoradieSkladov)
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(PoradieSkladov), _PoradieSkladov, value)
        End Set
    End Property

    Dim _MaximalnaTOZlava As Decimal
    <DXDisplayName(GetType(tKartaSkupina), "EcoSunDataRes", NameOf(MaximalnaTOZlava), "Maximálna TO zľava")>
    Public Property MaximalnaTOZlava() As Decimal
        Get
            Return (_MaximalnaTOZlava)
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(MaximalnaTOZlava), _MaximalnaTOZlava, value)
        End Set
    End Property

    Dim _typPreVykazSD As eTypPreVykazSD
    <DXDisplayName(GetType(tKartaSkupina), "EcoSunDataRes", NameOf(TypPreVykazSD), "Typ pre výkaz spotrebnej dane")>
    Public Property TypPreVykazSD() As eTypPreVykazSD
        Get
            Return (_typPreVykazSD)
        End Get
        Set(ByVal value As eTypPreVykazSD)
            SetPropertyValue(NameOf(TypPreVykazSD), _typPreVykazSD, value)
        End Set
    End Property

    ''' <summary>
    ''' String concatenation with &amp; treats Nothing as an empty string, so a group with Skupina
    ''' "A1" and no Nazov logs as "A1 " instead of failing.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return (Skupina & " " & Nazov)
        End Get
    End Property

    Private Shared _Fields As FieldsClass
    ''' <summary>
    ''' Created on the first access and then returned as the same instance to every later caller.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If _Fields Is Nothing Then _Fields = New FieldsClass
            Return (_Fields)
        End Get
    End Property

    ''' <summary>
    ''' Each member wraps a property name through the base class's GetNestedName. Reference members
    ''' (the accounts and HS) return FieldsClass objects seeded with that name so callers can chain
    ''' deeper paths.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Public Sub New()
        End Sub
        ''' <summary>
        ''' The given name becomes the path that GetNestedName builds on when this instance
        ''' describes a nested reference.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Skupina As OperandProperty
            Get
                Return (New OperandProperty(GetNestedName(NameOf(tKartaSkupina.Skupina))))
            End Get
        End Property

        Public ReadOnly Property Nazov As OperandProperty
            Get
                Return (New OperandProperty(GetNestedName(NameOf(tKartaSkupina.Nazov))))
            End Get
        End Property

        ''' <summary>
        ''' The three account members return the plain XPObjectBase.FieldsClass, so only base fields
        ''' can be chained from them; HS returns tHS.FieldsClass instead.
        ''' </summary>
        Public ReadOnly Property UcetTrzieb As XPObjectBase.FieldsClass
            Get
                Return (New XPObjectBase.FieldsClass(GetNestedName(NameOf(tKartaSkupina.UcetTrzieb))))
            End Get
        End Property

        Public ReadOnly Property UcetNakladovy As XPObjectBase.FieldsClass
            Get
                Return (New XPObjectBase.FieldsClass(GetNestedName(NameOf(tKartaSkupina.UcetNakladovy))))
            End Get
        End Property

        Public ReadOnly Property UcetObstarania As XPObjectBase.FieldsClass
            Get
                Return (New XPObjectBase.FieldsClass(GetNestedName(NameOf(tKartaSkupina.UcetObstarania))))
            End Get
        End Property

        Public ReadOnly Property HS As tHS.FieldsClass
            Get
                Return (New tHS.FieldsClass(GetNestedName(NameOf(tKartaSkupina.HS))))
            End Get
        End Property

        Public ReadOnly Property LogString As OperandProperty
            Get
                Return (New OperandProperty(GetNestedName(NameOf(tKartaSkupina.LogString))))
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Only a tKatalog is handled; any other object returns at once with nothing changed. With no
    ''' main supplier on the group, the catalog's main supplier and premises are both cleared.
    ''' Otherwise the catalog's supplier relation for that organization is found or created, and the
    ''' catalog then points at that relation.
    ''' </summary>
    Public Sub NastavDodavatela(lEditObject As XpoEcoSunRocna)
        If Not TypeOf lEditObject Is tKatalog Then Return
        Dim lKatalog = DirectCast(lEditObject, tKatalog)

        If HlavnyDodavatel Is Nothing Then
            lKatalog.HlavnyDodavatel = Nothing
            lKatalog.Prevadzka = Nothing
        Else
            Dim lRelacia As tOrganizaciaRelacia = Nothing
            ' Searching an empty supplier list is skipped; an empty list and a search with no
            ' match both end in the same new relation.
            If lKatalog.Dodavatelia.Count > 0 Then
                ' The criteria text becomes "Organizacia = ?" with the group's main supplier as
                ' its parameter. When no relation matches, lRelacia stays Nothing and the branch
                ' below creates one.
                lRelacia = CType(lKatalog.Dodavatelia.NajdiObjekt(CriteriaOperator.Parse(String.Format("{0} = ?",
                                                   NameOf(tOrganizaciaRelacia.Organizacia)), HlavnyDodavatel)), tOrganizaciaRelacia)
                If lRelacia Is Nothing Then 'V ramci katalogu nemam vytvoreny vztah na hlavneho dodavatela
                    ' The relation is created in this group's Uow with a fresh Guid. XPO requires
                    ' related objects to share one session, so the catalog is expected to belong
                    ' to the same unit of work.
                    lRelacia = New tOrganizaciaRelacia(Uow)
                    lRelacia.Oid = Guid.NewGuid
                    lRelacia.Organizacia = HlavnyDodavatel
                    lRelacia.Katalog = lKatalog
                    lKatalog.Dodavatelia.Add(lRelacia)
                End If
            Else 'neexistuje dodavatel v katalogu, vytvorim vztah
                lRelacia = New tOrganizaciaRelacia(Uow)
                lRelacia.Oid = Guid.NewGuid
                lRelacia.Organizacia = HlavnyDodavatel
                lRelacia.Katalog = lKatalog
                lKatalog.Dodavatelia.Add(lRelacia)
            End If

            ' The catalog's HlavnyDodavatel holds the relation object, not the organization
            ' itself; the premises always come from the group, even when it is Nothing.
            lKatalog.HlavnyDodavatel = lRelacia
            lKatalog.Prevadzka = Prevadzka
        End If
    End Sub

    ''' <summary>
    ''' Returns True when any of the eight markups is non-zero. For example, Prirazka3 = 12.5 with
    ''' the rest at 0 gives True, and all zero gives False.
    ''' </summary>
    Public Function MaPrirazky() As Boolean
        Return (Prirazka1 <> 0 Or Prirazka2 <> 0 Or Prirazka3 <> 0 Or Prirazka4 <> 0 Or Prirazka5 <> 0 Or Prirazka6 <> 0 Or Prirazka7 <> 0 Or Prirazka8 <> 0)
    End Function

    ''' <summary>
    ''' lEditObject must not be Nothing, because a non-catalog value reaches GetType. A catalog, or
    ''' a card whose warehouse is not Neviazany, gets the markups on the catalog; a card in a
    ''' Neviazany warehouse gets them on the card itself. For example, a group with Prirazka1 = 20
    ''' and Prirazka2 = 0 turns a card's 15 and 10 into 20 and 10, and prices are then recalculated.
    ''' </summary>
    Public Sub PrelozPrirazky(lEditObject As XpoEcoSunRocna)
        'Kartu preloz na karte
        If TypeOf lEditObject Is tKatalog Then
            Dim lKatalog = DirectCast(lEditObject, tKatalog)
            NastavPrirazkuNaKatalogu(lKatalog)
        ElseIf lEditObject.GetType.IsSubclassOf(GetType(tKarta)) Then
            Dim lKarta = DirectCast(lEditObject, tKarta)
            'Sklad na sklad
            If lKarta.Sklad IsNot Nothing AndAlso lKarta.Sklad.Neviazany Then
                If Prirazka1 <> 0 Then lKarta.Prirazka1 = Prirazka1
                If Prirazka2 <> 0 Then lKarta.Prirazka2 = Prirazka2
                If Prirazka3 <> 0 Then lKarta.Prirazka3 = Prirazka3
                If Prirazka4 <> 0 Then lKarta.Prirazka4 = Prirazka4
                If Prirazka5 <> 0 Then lKarta.Prirazka5 = Prirazka5
                If Prirazka6 <> 0 Then lKarta.Prirazka6 = Prirazka6
                If Prirazka7 <> 0 Then lKarta.Prirazka7 = Prirazka7
                If Prirazka8 <> 0 Then lKarta.Prirazka8 = Prirazka8
            Else 'Katalog na katalog
                ' A card with neither a Neviazany warehouse nor a catalog receives no markups
                ' here.
                If lKarta.Katalog IsNot Nothing Then
                    NastavPrirazkuNaKatalogu(lKarta.Katalog)
                End If
            End If
        End If

        'Prepocet predajnych cien, ak je nastavena prirazka
        If Prirazka1 <> 0 Or Prirazka2 <> 0 Or Prirazka3 <> 0 Or Prirazka4 <> 0 Or Prirazka5 <> 0 Or Prirazka6 <> 0 Or Prirazka7 <> 0 Or Prirazka8 <> 0 Then
            PrepoctyOasis.PrepocetPredajnychCien(lEditObject, Uow)
        End If
    End Sub

    ''' <summary>
    ''' Copies only the non-zero group markups, so the catalog keeps its own value in every slot
    ''' where the group has 0.
    ''' </summary>
    Private Sub NastavPrirazkuNaKatalogu(ByRef lEditObject1 As tKatalog)
        If Prirazka1 <> 0 Then lEditObject1.Prirazka1 = Prirazka1
        If Prirazka2 <> 0 Then lEditObject1.Prirazka2 = Prirazka2
        If Prirazka3 <> 0 Then lEditObject1.Prirazka3 = Prirazka3
        If Prirazka4 <> 0 Then lEditObject1.Prirazka4 = Prirazka4
        If Prirazka5 <> 0 Then lEditObject1.Prirazka5 = Prirazka5
        If Prirazka6 <> 0 Then lEditObject1.Prirazka6 = Prirazka6
        If Prirazka7 <> 0 Then lEditObject1.Prirazka7 = Prirazka7
        If Prirazka8 <> 0 Then lEditObject1.Prirazka8 = Prirazka8
    End Sub
End Class
