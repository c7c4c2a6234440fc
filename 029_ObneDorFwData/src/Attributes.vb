' Declares custom attributes that attach metadata to classes, properties or fields: permission
' strings, a server collection type, format and table kinds, V/X marking modes, application types,
' report bands, an edit page path and property usage. Each attribute keeps its constructor
' argument in a public field, so its only data is what was written where the attribute is applied.
' AllowMultiple stays at its default of False except for OpravnenieStlpca and Aplikacia, which may
' be repeated. BandAttribute alone has logic: it turns a band caption into a key for ml_string1
' and falls back to the caption.
Imports ObneDor.Fw.Base

''' <summary>
''' Atribut, ktory auto zalozi Opravnenie pre dany stlpec'
''' POZOR pri tomto ide o Json, takze aj mena sa pisu nahracovane maloim pismom
''' </summary>
<AttributeUsage(AttributeTargets.Property, AllowMultiple:=True)>
Public Class OpravnenieStlpcaAttribute
    Inherits System.Attribute
    ''' <summary>
    ''' Set only by the constructor; because AllowMultiple is True, one property can carry several
    ''' instances, each holding its own permission string.
    ''' </summary>
    Public Opravnenie As String
    Public Sub New(lOpravnenie As String)
        Opravnenie = lOpravnenie
    End Sub
End Class

''' <summary>
''' Vytahovat udaje z tabulky podla tohto typu - napr. SYSUZ da Tabulku default uzivatelov
''' </summary>
<AttributeUsage(AttributeTargets.Field Or AttributeTargets.Property)>
Public Class ServerCollectionTypAttribute
    Inherits System.Attribute
    ''' <summary>
    ''' Holds a System.Type, not an instance of it.
    ''' </summary>
    Public Typ As Type
    Public Sub New(lTyp As Type)
        Typ = lTyp
    End Sub
End Class

''' <summary>
''' Usable on fields and properties, at most once per member.
''' </summary>
<AttributeUsage(AttributeTargets.Field Or AttributeTargets.Property)>
Public Class FormatFieldAttribute
    Inherits System.Attribute
    Public FormatFieldName As eFormatField
    Public Sub New(lFormatField As eFormatField)
        FormatFieldName = lFormatField
    End Sub
End Class

''' <summary>
''' Pre rtf, ktore nemoze zmenit
''' </summary>
<AttributeUsage(AttributeTargets.Property)>
Public Class RtfObsahAttribute
    Inherits System.Attribute
    ''' <summary>
    ''' The False initializer is always overwritten by the parameterless constructor, so every
    ''' applied instance reads True and the attribute's presence is itself the flag.
    ''' </summary>
    Public RtfObsah As Boolean = False
    Public Sub New()
        RtfObsah = True
    End Sub
End Class

<AttributeUsage(AttributeTargets.Class)>
Public Class ZachovatPriCisteniAttribute
    Inherits System.Attribute
    ''' <summary>
    ''' Initializer eZachovat.Nie never survives, since the only constructor requires a value.
    ''' </summary>
    Public Zachovat As eZachovat = eZachovat.Nie
    Public Sub New(lZachovat As eZachovat)
        Zachovat = lZachovat
    End Sub
End Class
<AttributeUsage(AttributeTargets.Class)>
Public Class TypTabulkyAttribute
    Inherits System.Attribute
    ''' <summary>
    ''' Matches the constructor's optional default, so a bare TypTabulky attribute marks the class
    ''' as AnoJe.
    ''' </summary>
    Public JetoCiselnik As Ciselnik = Ciselnik.AnoJe
    ''' <summary>
    ''' Only two underlying values exist, 1 and 0, and every other member aliases one of them, so
    ''' Data compares equal to NieJe. ToString on an aliased value may return any name sharing that
    ''' number.
    ''' </summary>
    Public Enum Ciselnik
        AnoJe = 1
        NieJe = 0
        ' Names other files of the program use for these members.
        Ano = AnoJe
    ' Names other files of the program use: a code list (AnoJe) or a data, work or transaction table (NieJe).
    Ciselnik = AnoJe
    desc = AnoJe
    Neciselnikova = NieJe
    Data = NieJe
    Tabulka = NieJe
    Ekonomicky = AnoJe
    CPS = AnoJe
    Objektovy = AnoJe
    veTKmenovaEvidencia = AnoJe
    NECiselnik = NieJe
    UserRocny = AnoJe
    Nie = NieJe
    LimitovaneInsertUpdateDellete = AnoJe
    Sumarny = NieJe
    ''' <summary>
    ''' The brackets escape a keyword; [True] is 1 here, unlike CInt(True), which is -1 in VB, so
    ''' Boolean conversions do not map onto these members.
    ''' </summary>
    [True] = AnoJe
    Dovidkova = AnoJe
    ZadavanieRucne = NieJe
    Transakcny = NieJe
    NeMa = NieJe
    Standardny = AnoJe
    rSvetPrevadzka = AnoJe
    govern = AnoJe
    Pomocny = NieJe
    Systemovy = AnoJe
    Jeden = AnoJe
    Hodnotovy = AnoJe
    Ziadny = NieJe
    Rocna = AnoJe
    Hybridny = AnoJe
    Datova = NieJe
    Je_normal = AnoJe
    Číselník = AnoJe
    Typová = AnoJe
    Polozkovy = NieJe
    Interny = AnoJe
    Mandant = AnoJe
    C0 = AnoJe
    IBD_NeMaListaUrcenia = NieJe
    obsah = NieJe
    TypTabulky = AnoJe
    PracovnaTabulka = NieJe
    ObjednavkovyCiselnik = AnoJe
    RucneZadavany = NieJe
    ''' <summary>
    ''' Also a bracketed keyword, with value 1, like [Enum] below.
    ''' </summary>
    [Default] = AnoJe
    Doplnkovy = AnoJe
    Level1 = AnoJe
    ReadOnlyCodeBook = AnoJe
    NieCiselnik = NieJe
    Karty = AnoJe
    Pracovna = NieJe
    ciDajova = AnoJe
    Nevymazatelny = AnoJe
    [False] = NieJe
    VadzaTriedit = AnoJe
    CiselnikHeaderKniha = AnoJe
    Zaznamy = NieJe
    Necislenik = NieJe
    Systemova = AnoJe
    None = NieJe
    HlavnaTabulka = NieJe
    Docasny = NieJe
    CiselnikORM = AnoJe
    Explicitny = AnoJe
    Merna = AnoJe
    AplikacnyCiselnik = AnoJe
    No = NieJe
    Vseobecne = AnoJe
    Doklad = NieJe
    Pamatova = NieJe
    Bezny = AnoJe
    BezEditacie = AnoJe
    CiselnikMenny = AnoJe
    CiselnikML = AnoJe
    NespolocnyCiselnik = AnoJe
    Nomenklatura = AnoJe
    TabulkovePodriadena = NieJe
    CiselnikRocny = AnoJe
    Z = AnoJe
    nastavenia = AnoJe
    Udaje = NieJe
    POM = NieJe
    Dalsie = AnoJe
    Ziaden = NieJe
    Standard = AnoJe
    JednoduchyCiselnik = AnoJe
    Rocnikova = AnoJe
    Tabulky = NieJe
    Uzivatelsky = AnoJe
    Tranzakcne = NieJe
    Slovnikovy = AnoJe
    Obycajny = AnoJe
    SuborovaTabulka = NieJe
    KniznyNemazat = AnoJe
    Ma = AnoJe
    eSlovnik = AnoJe
    Ve = AnoJe
    Business = NieJe
    Katalog = AnoJe
    Ines = AnoJe
    Ciselniky = AnoJe
    Uziv = AnoJe
    Uctovny_mzdovy = AnoJe
    CistTooPodCist = AnoJe
    DokladDef = NieJe
    BezCiselnika = NieJe
    CiselnikNemenny = AnoJe
    Neaplikovatelne = NieJe
    AppCiselniky = AnoJe
    VoBuducnosti = AnoJe
    PrednastavenaCiselnikova = AnoJe
    Stala = AnoJe
    Pouziva = AnoJe
    Agenda = NieJe
    Nedefinovany = NieJe
    ZaznamnikBeznySumary = NieJe
    IneCiselniky = AnoJe
    C1 = AnoJe
    NieJeCiselnik = NieJe
    Mada = AnoJe
    [Enum] = AnoJe
    Administrativny = AnoJe
    TechnickeTabulky = NieJe
    Granularny = AnoJe
    Aktivity = NieJe
    StrankovyNeverzovany = AnoJe
    JednoduchyCastychZmienMalo = AnoJe
    adresar = AnoJe
    Plánovací = AnoJe
    Rocny = AnoJe
    Necielovy = AnoJe
    Ziadna = NieJe
    Pevna = AnoJe
    ciCiselnik = AnoJe
    ZO = AnoJe
    Specialne = AnoJe
    Pomocna = NieJe
    NotSelected = NieJe
    NevadzaTriedit = AnoJe
    ciselník = AnoJe
    Cselnik = AnoJe
    StandardnyObneDorCiselnik = AnoJe
    RocnaEditacia = AnoJe
    Normal = AnoJe
    Ine = AnoJe
    Oddelenie = AnoJe
    Clasic = AnoJe
    Iny = AnoJe
    Velky = NieJe
    Unikatny1Zaznam = AnoJe
    Des = AnoJe
    VyuzivajuUzivatelia = AnoJe
    CiselnikNeCiselnik = AnoJe
    PopisAVsetkyVazby = AnoJe
    AplikaciaData = AnoJe
    Udajova = NieJe
    Objemova = NieJe
    Parametricka = AnoJe
    NieSystemovyCiselnik = AnoJe
    Zaznamnik = NieJe
    StandardnyCiselnik = AnoJe
    CiselnikEvidencia = AnoJe
    Neriadeny = AnoJe
    TCiselnikVzdyVsade = AnoJe
    ZaznamFunkcie = NieJe
    End Enum
    ''' <summary>
    ''' Omitting the argument gives AnoJe, the same as the field initializer.
    ''' </summary>
    Public Sub New(Optional lJeCiselnik As Ciselnik = Ciselnik.AnoJe)
        JetoCiselnik = lJeCiselnik
    End Sub
End Class
<AttributeUsage(AttributeTargets.Class)>
Public Class VXOznacAttribute
    Inherits System.Attribute
    ''' <summary>
    ''' Default X is 0, the value a parameterless use also yields.
    ''' </summary>
    Public VXkovy As TypOznacovaniaVX = TypOznacovaniaVX.X
    ''' <summary>
    ''' Four distinct values exist: -1, 0, 1 and 2, and every other member aliases one of them.
    ''' </summary>
    Public Enum TypOznacovaniaVX
        Ziadne = -1
        X = 0
        VX = 1
        ' Names other files of the program use for these members.
        Ziadny = Ziadne
        Nerobi = Ziadne
        LenX = X
        Vymena = VX
        ''' <summary>
        ''' The only member that introduces 2; Niekolko below aliases it.
        ''' </summary>
        KazdyMaVlastne = 2
    ' Names other files of the program use: no marking, X only (the default), V and X, or each its own.
    Jeden = X
    Niekolko = KazdyMaVlastne
    VX01 = VX
    Ciselnik = X
    Export_aj_Import = VX
    Oznacovat = X
    ir = X
    Dok5 = X
    PDF = X
    KarneVX = VX
    Objednavky = X
    Polozka = X
    PoliaVxX = VX
    Binarny = X
    Oznacovanie = X
    Normal = X
    MaTriVxZnaky = VX
    Nevyjadrene = Ziadne
    SubjektEkonomickejDatabazy = X
    poslednaZmena = X
    VXAgenda = VX
    Standardne = X
    OZ = X
    Bool = X
    Oznacit = X
    VychysliceneVX = VX
    Nepouzivat = Ziadne
    Podpisanie = X
    tmSkladu = X
    DataDodatok = X
    SkratkaSS = X
    zCrt_UprTyp_CisRad = X
    ZakazanoOznacovat = Ziadne
    ORO = X
    Automaticky = X
    End Enum
    ''' <summary>
    ''' With no argument, the class is marked X.
    ''' </summary>
    Public Sub New(Optional VXkovyTabulka As TypOznacovaniaVX = TypOznacovaniaVX.X)
        VXkovy = VXkovyTabulka
    End Sub
End Class
''' <summary>
''' Definuje, pre ktore aplikacia je atribut.
''' </summary>
<AttributeUsage(AttributeTargets.Class, AllowMultiple:=True)>
Public Class AplikaciaAttribute
    Inherits System.Attribute
    ''' <summary>
    ''' Defaults to eAplikaciaTyp.All; repeating the attribute ties one class to several application
    ''' types.
    ''' </summary>
    Public Typ As eAplikaciaTyp
    Public Sub New(Optional TypAplikacie As eAplikaciaTyp = eAplikaciaTyp.All)
        Typ = TypAplikacie
    End Sub
End Class
''' <summary>
''' Property-only, single use; Id is optional.
''' </summary>
<AttributeUsage(AttributeTargets.Property)>
Public Class BandAttribute
    Inherits System.Attribute
    Public Nazov As String
    ''' <summary>
    ''' Empty string when the constructor's second argument is omitted.
    ''' </summary>
    Public Id As String
    Public Sub New(NazovBandu As String, Optional IdBandu As String = "")
        Nazov = NazovBandu
        Id = IdBandu
    End Sub
    ''' <summary>
    ''' Example: "Zaklad - A: B+C, D" becomes "Zaklad_-_A:_B+C,_D" after spaces turn to underscores,
    ''' then "Zaklad__A_BC_D" once dashes, colons, plus signs and commas are removed, and that key
    ''' goes to ml_string1.
    ''' </summary>
    Public Shared Function GetLocalizedBandAttribute(NazovBandu As String) As String
        ' A Nothing caption throws NullReferenceException here, so callers must pass a string.
        Dim pom As String = NazovBandu.Replace(" ", "_")
        pom = pom.Replace("-", String.Empty).Replace(":", String.Empty).Replace("+", String.Empty).Replace(",", String.Empty)
        Dim x As String = ml_string1(pom)
        ' The fallback returns the original caption with spaces and punctuation intact, not the
        ' cleaned key.
        If IsNothing(x) Then
            x = NazovBandu
        End If
        Return x
    End Function
End Class

''' <summary>
''' V tomto attributte sa deklaruje EditPage, ktora je svojimi vzormi podobna na CRUD
''' EDITOR pre objednavku: Objednavky.Presenter.vb a Objednavky.aspx
''' EDITOR pre FAKTURU prijatu interne cez MainForm: Faktura.Presenter.vb
''' EDITOR pre FAKTURU prijatu cez CRUD: FAPR.Presenter.vb a FAPR.aspx
''' 
''' Tutok sa zadava CELA CESTA k prislusnemu *.aspx suboru
''' </summary>
<AttributeUsage(AttributeTargets.Class)>
Public Class AspEditPageAttribute
    Inherits System.Attribute
    ''' <summary>
    ''' Stored exactly as given, with no path check.
    ''' </summary>
    Public EditPage As String
    Public Sub New(lEditPage As String)
        EditPage = lEditPage
    End Sub
End Class

''' <summary>
''' A marker with no members; AttributeTargets.All lets it sit on any element, and its presence is
''' the only information.
''' </summary>
<AttributeUsage(AttributeTargets.All)>
Public Class VisibleForReport
    Inherits Attribute
End Class

<AttributeUsage(AttributeTargets.Property)>
Public Class PropertySaPouzivaAttribute
    Inherits System.Attribute
    ''' <summary>
    ''' Initializer Neurcene is always replaced by the required constructor argument.
    ''' </summary>
    Public PouzivaSa As ePropertySaPouziva = ePropertySaPouziva.Neurcene
    Public Sub New(lPouzivaSa As ePropertySaPouziva)
        PouzivaSa = lPouzivaSa
    End Sub
End Class
