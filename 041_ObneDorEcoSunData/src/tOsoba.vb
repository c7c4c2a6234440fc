' Holds the persistent person record on top of DevExpress XPO. It keeps personal, employment,
' contact and rights fields, references to lookup, address and organization objects, and read-only
' texts built from PersistentAlias expressions that XPO can evaluate in memory or use in queries.
' Most setters go through SetPropertyValue, which raises OnChanged; there a change of Organizacia
' is copied onto every item of KomunikacnyZoznam. OnSaving runs before the base save and can fill
' the Kod member and the OsobaJeSkolena flag from application settings, unless
' AplikacnaLogikaVypnuta is set. The nested FieldsClass builds typed property paths for criteria.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' The class-level attributes are metadata read by the surrounding framework. The import key
''' combines Meno and Priezvisko, so two people with the same first name and surname share that key
''' value.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Osoba", "Osoby")>
<ObrazokTabulky("BO_Contact")>
<AspEditPage("DetailOsoba")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
<KeyPropertyForImport({"Meno", "Priezvisko"})>
Public Class tOsoba
    Inherits XpoEcoSun
    Implements iOpravnenia


    ''' <summary>
    ''' Shared group caption for the personal-data fields. Every GroupField(STR_OsobneUdaje) uses
    ''' it, so these fields land in one group, while a differently spelled literal elsewhere would
    ''' not match it.
    ''' </summary>
    Public Const STR_OsobneUdaje As String = "Osobné údaje"


    ''' <summary>
    ''' EditForm and GridForm are Shared Type slots, so there is one value for the whole class
    ''' rather than one per record. NonPersistent keeps them out of the XPO mapping.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' The session must really be a UnitOfWorkEcoSun, because DirectCast throws
    ''' InvalidCastException for any other Session subtype. Creating a person in a plain Session
    ''' therefore fails here, before any field is set.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(DirectCast(session, UnitOfWorkEcoSun))

        ' Each constructed object builds a new tOsobaValidator from the unit of work's
        ' AplikaciaData and hands it to ValidatorGlobal.PridajValidator. The validator that call
        ' returns, not necessarily the new one, is then passed to InitValidator for this instance.
        Dim bValid As ValidatorBase = ValidatorGlobal.PridajValidator(New tOsobaValidator(DirectCast(session, UnitOfWorkEcoSun).AplikaciaData))

        InitValidator(bValid)
    End Sub


    ''' <summary>
    ''' Personal number. As an Integer it holds 0 when never set. CeleMenoCislo and
    ''' CeleMenoCisloFunkcia show it in parentheses.
    ''' </summary>
    Private _oSC As Integer
    <DXDisplayName(GetType(tKmen), "EcoSunDataRes", NameOf(OSC), "Osobné číslo")>
    <GroupField("Doplnkové polia")>
    Public Property OSC As Integer
        Get
            Return _oSC
        End Get
        Set(value As Integer)
            ' SetPropertyValue stores the value only when it differs from the old one and then
            ' raises OnChanged with the given name. That is how the OnChanged override further
            ' down sees changes made through these setters.
            SetPropertyValue(NameOf(OSC), _oSC, value)
        End Set
    End Property

    ''' <summary>
    ''' Date is a value type, so an unset creation date holds Date.MinValue rather than Nothing.
    ''' </summary>
    Private _DatumVytvorenia As Date
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(DatumVytvorenia), "DatumVytvorenia")>
    <GroupField("Doplnkové polia")>
    Public Property DatumVytvorenia As Date
        Get
            Return _DatumVytvorenia
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumVytvorenia), _DatumVytvorenia, value)
        End Set
    End Property


    ''' <summary>
    ''' Reference to a title lookup whose Titul member is printed before the first name by the name
    ''' aliases. When the reference is Nothing, the path Titul.Titul evaluates to null, so
    ''' IsNullOrEmpty drops both the title and the space after it.
    ''' </summary>
    Private _Titul As tTitul
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(Titul), "Titul")>
    Public Property Titul As tTitul
        Get
            Return _Titul
        End Get
        Set(value As tTitul)
            SetPropertyValue(NameOf(Titul), _Titul, value)
        End Set
    End Property


    ''' <summary>
    ''' Post-nominal title. When it is set, CeleMeno and CeleMenoBezFunkcie put it after the surname
    ''' behind ", " instead of a plain space.
    ''' </summary>
    Private _TitulZa As tTitulZa

    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(TitulZa), "Titul za")>
    Public Property TitulZa As tTitulZa
        Get
            Return _TitulZa
        End Get
        Set(value As tTitulZa)
            SetPropertyValue(NameOf(TitulZa), _TitulZa, value)
        End Set
    End Property

    ''' <summary>
    ''' Citizenship state. It is a reference to a tStat object, the same type used by
    ''' PasVydanyStatom, but held as a separate member.
    ''' </summary>
    Private _statObcianstvo As tStat
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(StatObcianstvo), "Štátne občianstvo")>
    <GroupField(STR_OsobneUdaje)>
    Public Property StatObcianstvo As tStat
        Get
            Return _statObcianstvo
        End Get
        Set(value As tStat)
            SetPropertyValue(NameOf(StatObcianstvo), _statObcianstvo, value)
        End Set
    End Property

    Private _oslovenie As tOslovenie
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(Oslovenie), "Oslovenie")>
    Public Property Oslovenie As tOslovenie
        Get
            Return _oslovenie
        End Get
        Set(value As tOslovenie)
            SetPropertyValue(NameOf(Oslovenie), _oslovenie, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(100) limits the column to 100 characters. Together with Priezvisko this is the import
    ''' key declared on the class.
    ''' </summary>
    Private _Meno As String
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(Meno), "Meno")>
    <Size(100)>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property Meno As String
        Get
            Return _Meno
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Meno), _Meno, value)
        End Set
    End Property


    Private _MenoZaSlobodna As String
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(MenoZaSlobodna), "Rodné meno")>
    <Size(100)>
    <ShowInGrid(InGrid.Zobrazit)>
    <GroupField(STR_OsobneUdaje)>
    Public Property MenoZaSlobodna As String
        Get
            Return _MenoZaSlobodna
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(MenoZaSlobodna), _MenoZaSlobodna, value)
        End Set
    End Property

    ''' <summary>
    ''' Profession is a lookup reference. Funkcia below is free text, and only Funkcia appears in
    ''' the name aliases.
    ''' </summary>
    Private _Profesia As tProfesia
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(Profesia), "Profesia")>
    <ShowInGrid(InGrid.Zobrazit)>
    <GroupField("Kategorizácia")>
    Public Property Profesia As tProfesia
        Get
            Return _Profesia
        End Get
        Set(value As tProfesia)
            SetPropertyValue(NameOf(Profesia), _Profesia, value)
        End Set
    End Property


    Private _rodnePriezvisko As String
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(RodnePriezvisko), "Rodné priezvisko")>
    <Size(100)>
    <ShowInGrid(InGrid.Zobrazit)>
    <GroupField(STR_OsobneUdaje)>
    Public Property RodnePriezvisko As String
        Get
            Return _rodnePriezvisko
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(RodnePriezvisko), _rodnePriezvisko, value)
        End Set
    End Property


    Private _Priezvisko As String
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(Priezvisko), "Priezvisko")>
    <Size(100)>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property Priezvisko As String
        Get
            Return _Priezvisko
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Priezvisko), _Priezvisko, value)
        End Set
    End Property

    Private _Funkcia As String
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(Funkcia), "Funkcia")>
    <Size(100)>
    <ShowInGrid(InGrid.Zobrazit)>
    <GroupField("Kategorizácia")>
    Public Property Funkcia As String
        Get
            Return _Funkcia
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Funkcia), _Funkcia, value)
        End Set
    End Property

    ''' <summary>
    ''' Start date read by the ZamestanecAktivnyPP alias. If it is empty, that alias always yields
    ''' 2, whatever DatumVystupu holds.
    ''' </summary>
    Private _DatumNastupu As Date
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(DatumNastupu), "Dátum nástupu do zamestnania")>
    <GroupField("Doplnkové polia")>
    Public Property DatumNastupu As Date
        Get
            Return _DatumNastupu
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumNastupu), _DatumNastupu, value)
        End Set
    End Property

    ''' <summary>
    ''' End date, also read by ZamestanecAktivnyPP. An empty value or one later than today counts as
    ''' a still-running employment there.
    ''' </summary>
    Private _datumVystupu As Date

    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(DatumVystupu), "Dátum výstupu zo zamestnania")>
    <GroupField("Doplnkové polia")>
    Public Property DatumVystupu As Date
        Get
            Return _datumVystupu
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumVystupu), _datumVystupu, value)
        End Set
    End Property


    ''' <summary>
    ''' Full display name built from title, first name, surname, post-nominal title and function.
    ''' Each part is trimmed and skipped, with its separator, when null or empty. Example: Titul
    ''' "T", Meno "M", Priezvisko "P", TitulZa "Z" give "T M P, Z " and the outer Trim leaves "T M
    ''' P, Z". Without TitulZa the surname keeps its own trailing space, which Trim removes, giving
    ''' "T M P". A non-empty Funkcia is appended inside parentheses.
    ''' </summary>
    <PersistentAlias("Trim(Concat(iif(IsNullOrEmpty(Titul.Titul),'',trim(Titul.Titul)), iif(IsNullOrEmpty(Titul.Titul),'',' '), iif(IsNullOrEmpty(Meno),'',trim(Meno)), iif(IsNullOrEmpty(Meno),'',' '),  iif(IsNullOrEmpty(Priezvisko),'',trim(Priezvisko)), iif(IsNullOrEmpty(Priezvisko) or not IsNullOrEmpty(TitulZa.TitulZa),'',' '), iif(IsNullOrEmpty(TitulZa.TitulZa),'',', '),  iif(IsNullOrEmpty(TitulZa.TitulZa),'',trim(TitulZa.TitulZa)), iif(IsNullOrEmpty(TitulZa.TitulZa),'',' '), iif(IsNullOrEmpty(Funkcia),'',Concat(' (',trim(Funkcia),')'))))")>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(CeleMeno), "Celé meno")>
    <ShowInGrid(InGrid.Skryt)>
    Public ReadOnly Property CeleMeno As String
        Get
            ' EvaluateAlias computes the PersistentAlias expression above against this object in
            ' memory. The same expression lets XPO criteria, sorting and grids use CeleMeno as
            ' though it were a column.
            Return EvaluateAlias(NameOf(CeleMeno))
        End Get
    End Property

    ''' <summary>
    ''' First name and surname only, with one space between them when both exist. Meno "M" with an
    ''' empty Priezvisko yields "M " before Trim and "M" after it.
    ''' </summary>
    <PersistentAlias("Trim(Concat(iif(IsNullOrEmpty(Meno),'',trim(Meno)), iif(IsNullOrEmpty(Meno),'',' '),  iif(IsNullOrEmpty(Priezvisko),'',trim(Priezvisko))))")>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(MenoPriezvisko), "Meno a priezvisko")>
    <ShowInGrid(InGrid.Skryt)>
    Public ReadOnly Property MenoPriezvisko As String
        Get
            Return EvaluateAlias(NameOf(MenoPriezvisko))
        End Get
    End Property


    ''' <summary>
    ''' Uses the same building blocks as CeleMeno, but puts the surname before the first name,
    ''' leaves out the post-nominal title and appends the personal number OSC in parentheses. With
    ''' Titul "T", Priezvisko "P" and Meno "M" the text begins "T P M" ahead of the number.
    ''' </summary>
    <PersistentAlias("Trim(Concat(iif(IsNullOrEmpty(Titul.Titul),'',trim(Titul.Titul)), iif(IsNullOrEmpty(Titul.Titul),'',' '), iif(IsNullOrEmpty(Priezvisko),'',trim(Priezvisko)), iif(IsNullOrEmpty(Priezvisko),'',' '), iif(IsNullOrEmpty(Meno),'',trim(Meno)), iif(IsNullOrEmpty(Meno),'',' '),  iif(IsNullOrEmpty(OSC),'',Concat(' (',trim(OSC),')'))))")>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(CeleMenoCislo), "Celé meno a os. číslo")>
    <ShowInGrid(InGrid.Skryt)>
    Public ReadOnly Property CeleMenoCislo As String
        Get
            Return EvaluateAlias(NameOf(CeleMenoCislo))
        End Get
    End Property

    ''' <summary>
    ''' Extends CeleMenoCislo by appending Funkcia in a second pair of parentheses after the
    ''' personal number. Each bracketed part is left out when its source is null or empty.
    ''' </summary>
    <PersistentAlias("Trim(Concat(iif(IsNullOrEmpty(Titul.Titul),'',trim(Titul.Titul)), iif(IsNullOrEmpty(Titul.Titul),'',' '), iif(IsNullOrEmpty(Priezvisko),'',trim(Priezvisko)), iif(IsNullOrEmpty(Priezvisko),'',' '), iif(IsNullOrEmpty(Meno),'',trim(Meno)), iif(IsNullOrEmpty(Meno),'',' '), iif(IsNullOrEmpty(OSC),'',Concat(' (',trim(OSC),')')), iif(IsNullOrEmpty(Funkcia),'',Concat(' (',trim(Funkcia),')'))))")>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(CeleMenoCisloFunkcia), "Celé meno, os. číslo a funkcia")>
    <ShowInGrid(InGrid.Skryt)>
    Public ReadOnly Property CeleMenoCisloFunkcia As String
        Get
            Return EvaluateAlias(NameOf(CeleMenoCisloFunkcia))
        End Get
    End Property

    ''' <summary>
    ''' Unlike CeleMeno there is no outer Trim, and Funkcia is left out. With "T", "M", "P" and
    ''' TitulZa "Z" the result is "T M P, Z". Without TitulZa the separator after the surname stays,
    ''' giving "T M P " with one trailing space. LogString returns this value.
    ''' </summary>
    <PersistentAlias("Concat(iif(IsNullOrEmpty(Titul.Titul),'',trim(Titul.Titul)), iif(IsNullOrEmpty(Titul.Titul),'',' '), iif(IsNullOrEmpty(Meno),'',trim(Meno)), iif(IsNullOrEmpty(Meno),'',' '),  iif(IsNullOrEmpty(Priezvisko),'',trim(Priezvisko)), iif(IsNullOrEmpty(Priezvisko) or not IsNullOrEmpty(TitulZa.TitulZa),'',' '), iif(IsNullOrEmpty(TitulZa.TitulZa),'',', '), iif(IsNullOrEmpty(TitulZa.TitulZa),'',trim(TitulZa.TitulZa)), '')")>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(CeleMenoBezFunkcie), "Celé meno (bez funkcie)")>
    <ShowInGrid(InGrid.Skryt)>
    Public ReadOnly Property CeleMenoBezFunkcie As String
        Get
            Return EvaluateAlias(NameOf(CeleMenoBezFunkcie))
        End Get
    End Property


    ''' <summary>
    ''' Surname-first short form. Each separator is emitted only when the parts on both sides exist.
    ''' Priezvisko "P", Meno "M" and Titul "T" give "P M T", and with no title "P M". With an empty
    ''' surname the nested conditions produce no leading space, so "M T" comes out without a Trim.
    ''' </summary>
    <PersistentAlias("Concat(iif(IsNullOrEmpty(Priezvisko),'',trim(Priezvisko)), iif(IsNullOrEmpty(Priezvisko),'',iif(IsNullOrEmpty(Meno),'',' ')), iif(IsNullOrEmpty(Meno),'',trim(Meno)), iif(IsNullOrEmpty(Meno),'',iif(IsNullOrEmpty(Titul.Titul),'',' ')),  iif(IsNullOrEmpty(Titul.Titul),'',trim(Titul.Titul)))")>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(PriezviskoMenoTitul), "Priezvisko, meno, titul")>
    <ShowInGrid(InGrid.Skryt)>
    Public ReadOnly Property PriezviskoMenoTitul As String
        Get
            Return EvaluateAlias(NameOf(PriezviskoMenoTitul))
        End Get
    End Property

    ''' <summary>
    ''' Contact line that combines CeleMeno with the Cislo of the Telefon, Mobil and Mail
    ''' references. With CeleMeno "N", phone "1", mobile "2" and mail "x" it yields "N 1, 2, x";
    ''' with only a mobile and mail it yields "N 2, x". When CeleMeno is empty the whole
    ''' name-and-phones block, including its trailing ", ", is dropped and only the mail number
    ''' remains.
    ''' </summary>
    <PersistentAlias("Concat(IIf(IsNullOrEmpty(CeleMeno),'',concat(concat(trim(CeleMeno),IIf(IsNullOrEmpty(Telefon),'',concat(' ',trim(Telefon.Cislo),IIf(IsNullOrEmpty(Mobil),'',', '))),IIf(IsNullOrEmpty(Mobil),'',concat(IIf(IsNullOrEmpty(Telefon),' ',''),trim(Mobil.Cislo)))),', ')), IIf(IsNullOrEmpty(Mail),'',Mail.Cislo))")>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(CeleMenoTelMobilMail), "Celé meno, Telefón, Mobil, Mail")>
    <ShowInGrid(InGrid.Skryt)>
    Public ReadOnly Property CeleMenoTelMobilMail As String
        Get
            Return EvaluateAlias(NameOf(CeleMenoTelMobilMail))
        End Get
    End Property

    ''' <summary>
    ''' User account linked to this person, grouped with the system fields. It has the same
    ''' tUzivatel type as Priradeny but is an independent reference.
    ''' </summary>
    Private _LoginUzivatel As tUzivatel
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(LoginUzivatel), "Login užívateľ")>
    <GroupField("Systémové polia")>
    Public Property LoginUzivatel As tUzivatel
        Get
            Return _LoginUzivatel
        End Get
        Set(value As tUzivatel)
            SetPropertyValue(NameOf(LoginUzivatel), _LoginUzivatel, value)
        End Set
    End Property


    Private _Zaradenie As tZaradenieOsoby
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(Zaradenie), "Zaradenie")>
    <GroupField("Kategorizácia")>
    Public Property Zaradenie As tZaradenieOsoby
        Get
            Return _Zaradenie
        End Get
        Set(value As tZaradenieOsoby)
            SetPropertyValue(NameOf(Zaradenie), _Zaradenie, value)
        End Set
    End Property

    ''' <summary>
    ''' Telefon, Mobil, Fax and Mail each point at a single tKomunikacneCislo and are separate
    ''' members from the KomunikacnyZoznam collection. CeleMenoTelMobilMail reads the Cislo of the
    ''' first three.
    ''' </summary>
    Private _Telefon As tKomunikacneCislo
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(Telefon), "Telefón")>
    <GroupField("Kontaktné údaje")>
    <Nekopirovat>
    Public Property Telefon As tKomunikacneCislo
        Get
            Return _Telefon
        End Get
        Set(value As tKomunikacneCislo)
            SetPropertyValue(NameOf(Telefon), _Telefon, value)
        End Set
    End Property

    Private _Mobil As tKomunikacneCislo
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(Mobil), "Mobil")>
    <GroupField("Kontaktné údaje")>
    <Nekopirovat>
    Public Property Mobil As tKomunikacneCislo
        Get
            Return _Mobil
        End Get
        Set(value As tKomunikacneCislo)
            SetPropertyValue(NameOf(Mobil), _Mobil, value)
        End Set
    End Property

    Private _Fax As tKomunikacneCislo
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(Fax), "Fax")>
    <GroupField("Kontaktné údaje")>
    <Nekopirovat>
    Public Property Fax As tKomunikacneCislo
        Get
            Return _Fax
        End Get
        Set(value As tKomunikacneCislo)
            SetPropertyValue(NameOf(Fax), _Fax, value)
        End Set
    End Property

    Private _Mail As tKomunikacneCislo
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(Mail), "Mail")>
    <GroupField("Kontaktné údaje")>
    <Nekopirovat>
    Public Property Mail As tKomunikacneCislo
        Get
            Return _Mail
        End Get
        Set(value As tKomunikacneCislo)
            SetPropertyValue(NameOf(Mail), _Mail, value)
        End Set
    End Property

    ''' <summary>
    ''' Birth date, a value-type Date, so it holds Date.MinValue until it is set.
    ''' </summary>
    Private _DatumNarodenia As Date
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(DatumNarodenia), "Dátum narodenia")>
    <GroupField(STR_OsobneUdaje)>
    Public Property DatumNarodenia As Date
        Get
            Return _DatumNarodenia
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumNarodenia), _DatumNarodenia, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(20) limits the column to 20 characters; COP below has the same limit.
    ''' </summary>
    Private _RodneCislo As String
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(RodneCislo), "Rodné číslo")>
    <GroupField(STR_OsobneUdaje)>
    <Size(20)>
    Public Property RodneCislo As String
        Get
            Return _RodneCislo
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(RodneCislo), _RodneCislo, value)
        End Set
    End Property

    Private _COP As String
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(COP), "Číslo občianskeho preukazu")>
    <GroupField(STR_OsobneUdaje)>
    <Size(20)>
    Public Property COP As String
        Get
            Return _COP
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(COP), _COP, value)
        End Set
    End Property

    Private _Kategoria1 As tKategoriaOsoby1
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(Kategoria1), "Kat1")>
    <GroupField("Kategorizácia")>
    Public Property Kategoria1 As tKategoriaOsoby1
        Get
            Return _Kategoria1
        End Get
        Set(value As tKategoriaOsoby1)
            SetPropertyValue(NameOf(Kategoria1), _Kategoria1, value)
        End Set
    End Property

    Private _Kategoria2 As tKategoriaOsoby2
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(Kategoria2), "Kat2")>
    <GroupField("Kategorizácia")>
    Public Property Kategoria2 As tKategoriaOsoby2
        Get
            Return _Kategoria2
        End Get
        Set(value As tKategoriaOsoby2)
            SetPropertyValue(NameOf(Kategoria2), _Kategoria2, value)
        End Set
    End Property

    Private _Kategoria3 As tKategoriaOsoby3
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(Kategoria3), "Kat3")>
    <GroupField("Kategorizácia")>
    Public Property Kategoria3 As tKategoriaOsoby3
        Get
            Return _Kategoria3
        End Get
        Set(value As tKategoriaOsoby3)
            SetPropertyValue(NameOf(Kategoria3), _Kategoria3, value)
        End Set
    End Property

    Private _Stav As tStavOsoby
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(Stav), "Stav")>
    <GroupField("Kategorizácia")>
    Public Property Stav As tStavOsoby
        Get
            Return _Stav
        End Get
        Set(value As tStavOsoby)
            SetPropertyValue(NameOf(Stav), _Stav, value)
        End Set
    End Property

    Private _ZdrojKontaktu As tZdrojOsoby
    <DevExpress.Xpo.DisplayName("Zdroj")>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(ZdrojKontaktu), "Zdroj kontaktu")>
    <GroupField("Kategorizácia")>
    Public Property ZdrojKontaktu As tZdrojOsoby
        Get
            Return _ZdrojKontaktu
        End Get
        Set(value As tZdrojOsoby)
            SetPropertyValue(NameOf(ZdrojKontaktu), _ZdrojKontaktu, value)
        End Set
    End Property

    Private _Dolezitost As tDolezitostOsoby
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(Dolezitost), "Dôležitosť")>
    <GroupField("Kategorizácia")>
    Public Property Dolezitost As tDolezitostOsoby
        Get
            Return _Dolezitost
        End Get
        Set(value As tDolezitostOsoby)
            SetPropertyValue(NameOf(Dolezitost), _Dolezitost, value)
        End Set
    End Property

    Private _Priradeny As tUzivatel
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(Priradeny), "Priradený")>
    <GroupField("Kategorizácia")>
    Public Property Priradeny As tUzivatel
        Get
            Return _Priradeny
        End Get
        Set(value As tUzivatel)
            SetPropertyValue(NameOf(Priradeny), _Priradeny, value)
        End Set
    End Property

    ''' <summary>
    ''' Rich-text note. Size(-1) equals SizeAttribute.Unlimited, so the column has no length limit.
    ''' </summary>
    Private _Poznamka As String            'F(nvarchar(maximal = -1))
    <Size(-1)>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(Poznamka), "Poznámka")>
    <GroupField("Doplnkové polia")>
    <RtfObsah>
    Public Property Poznamka As String
        Get
            Return _Poznamka
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Poznamka), _Poznamka, value)
            ' After the RTF itself is stored, the same value is passed to SetRtfText under the
            ' PoznamkaText name. Every assignment to Poznamka therefore also runs that routine for
            ' the companion text member.
            SetRtfText(NameOf(PoznamkaText), value)
        End Set
    End Property
    ''' <summary>
    ''' Backing holder for PoznamkaText. Because the Delayed attribute below names it, XPO loads its
    ''' value from the database only when PoznamkaText is first read, not together with the rest of
    ''' the person.
    ''' </summary>
    Private PoznamkaDataText As XPDelayedProperty = New XPDelayedProperty()

    <DelayedAttribute(NameOf(PoznamkaDataText))>
    <Size(-1)>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(PoznamkaText), "Poznámka text")>
    Public Property PoznamkaText() As String
        Get
            Return PoznamkaDataText.Value
        End Get

        Set(ByVal value As String)
            PoznamkaDataText.Value = value
        End Set
    End Property

    ''' <summary>
    ''' Partner is a plain reference without an association, unlike Organizacia further down, so XPO
    ''' keeps no inverse collection for it.
    ''' </summary>
    Private _partner As tOrganizacia
    <GroupField("Kategorizácia")>
    Public Property Partner As tOrganizacia
        Get
            Return _partner
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue(NameOf(Partner), _partner, value)
        End Set
    End Property

    ''' <summary>
    ''' Four single address references of type tAdresa: PostovaAdresa, PrechodnaAdresa,
    ''' MiestoPodnikania and DomacaAdresa. They are members separate from the aggregated Adresy
    ''' collection.
    ''' </summary>
    Private _PostovaAdresa As tAdresa
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(PostovaAdresa), "Trvalý pobyt")>
    <GroupField("Kontaktné údaje")>
    <Nekopirovat>
    Public Property PostovaAdresa As tAdresa
        Get
            Return _PostovaAdresa
        End Get
        Set(value As tAdresa)
            SetPropertyValue(NameOf(PostovaAdresa), _PostovaAdresa, value)
        End Set
    End Property

    Private _PrechodnaAdresa As tAdresa
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(PrechodnaAdresa), "Prechodný pobyt")>
    <GroupField("Kontaktné údaje")>
    <Nekopirovat>
    Public Property PrechodnaAdresa As tAdresa
        Get
            Return _PrechodnaAdresa
        End Get
        Set(value As tAdresa)
            SetPropertyValue(NameOf(PrechodnaAdresa), _PrechodnaAdresa, value)
        End Set
    End Property

    Private _MiestoPodnikania As tAdresa
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(MiestoPodnikania), "Miesto podnikania")>
    <GroupField("Kontaktné údaje")>
    <Nekopirovat>
    Public Property MiestoPodnikania As tAdresa
        Get
            Return _MiestoPodnikania
        End Get
        Set(value As tAdresa)
            SetPropertyValue(NameOf(MiestoPodnikania), _MiestoPodnikania, value)
        End Set
    End Property

    Private _DomacaAdresa As tAdresa
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(DomacaAdresa), "Dom.adresa")>
    <GroupField("Kontaktné údaje")>
    <Nekopirovat>
    Public Property DomacaAdresa As tAdresa
        Get
            Return _DomacaAdresa
        End Get
        Set(value As tAdresa)
            SetPropertyValue(NameOf(DomacaAdresa), _DomacaAdresa, value)
        End Set
    End Property

    Private _tag1 As String
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(Tag1), "Značka1")>
    <GroupField("Doplnkové polia")>
    <Size(50)>
    <ShowInGrid(InGrid.Skryt)>
    Public Property Tag1 As String
        Get
            Return _tag1
        End Get
        Set(ByVal value As String)
            ' Here the property name is passed as a literal rather than with NameOf, so renaming
            ' Tag1 also requires changing this string, or OnChanged will receive the old name.
            SetPropertyValue("Tag1", _tag1, value)
        End Set
    End Property

    ''' <summary>
    ''' Besides manual edits, OnSaving can switch this flag to True according to the training
    ''' settings. OnSaving never switches it back to False.
    ''' </summary>
    Private _osobaJeSkolena As Boolean
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(OsobaJeSkolena), "Je školená")>
    <GroupField("Doplnkové polia")>
    Public Property OsobaJeSkolena As Boolean
        Get
            Return _osobaJeSkolena
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(OsobaJeSkolena), _osobaJeSkolena, value)
        End Set
    End Property

    Private _zamestnanec As Boolean
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(Zamestnanec), "Je zamestnanec")>
    <GroupField("Doplnkové polia")>
    Public Property Zamestnanec As Boolean
        Get
            Return _zamestnanec
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(Zamestnanec), _zamestnanec, value)
        End Set
    End Property

    Private _cisloIdentifikacnejKarty As String
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(CisloIdentifikacnejKarty), "Číslo identifikačnej karty")>
    <GroupField("Doplnkové polia")>
    <ShowInGrid(InGrid.Skryt)>
    Public Property CisloIdentifikacnejKarty As String
        Get
            Return _cisloIdentifikacnejKarty
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(CisloIdentifikacnejKarty), _cisloIdentifikacnejKarty, value)
        End Set
    End Property

    Private _cisloPobytovehoPreukazu As String
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(CisloPobytovehoPreukazu), "Číslo pobytového preukazu")>
    <GroupField("Doplnkové polia")>
    <ShowInGrid(InGrid.Skryt)>
    Public Property CisloPobytovehoPreukazu As String
        Get
            Return _cisloPobytovehoPreukazu
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(CisloPobytovehoPreukazu), _cisloPobytovehoPreukazu, value)
        End Set
    End Property

    Private _cisloCestovnehoPasu As String
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(CisloCestovnehoPasu), "Číslo cestovného pasu")>
    <GroupField("Doplnkové polia")>
    <ShowInGrid(InGrid.Skryt)>
    Public Property CisloCestovnehoPasu As String
        Get
            Return _cisloCestovnehoPasu
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(CisloCestovnehoPasu), _cisloCestovnehoPasu, value)
        End Set
    End Property

    Private _PasVydanyStatom As tStat
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(PasVydanyStatom), "Pas vydaný v štáte")>
    Public Property PasVydanyStatom As tStat
        Get
            Return _PasVydanyStatom
        End Get
        Set(value As tStat)
            SetPropertyValue(NameOf(PasVydanyStatom), _PasVydanyStatom, value)
        End Set
    End Property

    Private _CisloPovoleniaNaPobytSR As String
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(CisloPovoleniaNaPobytSR), "Číslo povolenia na pobyt v SR")>
    Public Property CisloPovoleniaNaPobytSR As String
        Get
            Return _CisloPovoleniaNaPobytSR
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(CisloPovoleniaNaPobytSR), _CisloPovoleniaNaPobytSR, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns 1 when a start date exists and there is either no end date or one later than today;
    ''' otherwise it returns 2. GetDate cuts both sides to whole days, so an end date equal to today
    ''' already gives 2. Example: DatumNastupu set with DatumVystupu tomorrow gives 1; with
    ''' DatumVystupu yesterday it gives 2.
    ''' </summary>
    <PersistentAlias("IIF(IsNull(DatumNastupu)=False And (IsNull(DatumVystupu) Or GetDate(DatumVystupu)>GetDate(Today())), 1, 2)")>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(ZamestanecAktivnyPP), "Zamestnanec má aktívny PP")>
    <GroupField("Doplnkové polia")>
    Public ReadOnly Property ZamestanecAktivnyPP As enumAktivnyZamestnanec
        Get
            ' CInt converts the alias result, which is then returned as enumAktivnyZamestnanec.
            ' The 1 and 2 in the expression must match that enum's values.
            Return CInt(EvaluateAlias(NameOf(ZamestanecAktivnyPP)))
        End Get
    End Property

    ''' <summary>
    ''' ReviznyTechnik decides the training flag in OnSaving when the setting is IbaRevizniTechnici.
    ''' </summary>
    Private _reviznyTechnik As Boolean
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(ReviznyTechnik), "Je revízny technik")>
    <GroupField("Doplnkové polia")>
    Public Property ReviznyTechnik As Boolean
        Get
            Return _reviznyTechnik
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(ReviznyTechnik), _reviznyTechnik, value)
        End Set
    End Property


    ''' <summary>
    ''' True as soon as the Prilohy collection holds at least one item. As an alias it can also be
    ''' used in query criteria without loading the attachments.
    ''' </summary>
    <PersistentAlias("Prilohy.Count>0")>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(Priloha), "Má prílohy")>
    <GroupField("Doplnkové polia")>
    <ShowInGrid(InGrid.Skryt)>
    Public ReadOnly Property Priloha As Boolean
        Get
            ' Convert.ToBoolean turns the boxed result of the alias into a Boolean.
            Return Convert.ToBoolean(EvaluateAlias(NameOf(Priloha)))
        End Get
    End Property

    Private _pohlavie As enumPohlavie

    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(Pohlavie), "Pohlavie")>
    <ShowInGrid(InGrid.Zobrazit)>
    <GroupField(STR_OsobneUdaje)>
    Public Property Pohlavie As enumPohlavie
        Get
            Return _pohlavie
        End Get
        Set(ByVal value As enumPohlavie)
            SetPropertyValue(NameOf(Pohlavie), _pohlavie, value)
        End Set
    End Property

    Private _narodnost As tNarodnost
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(Narodnost), "Národnosť")>
    <ShowInGrid(InGrid.Zobrazit)>
    <GroupField(STR_OsobneUdaje)>
    Public Property Narodnost As tNarodnost
        Get
            Return _narodnost
        End Get
        Set(ByVal value As tNarodnost)
            SetPropertyValue(NameOf(Narodnost), _narodnost, value)
        End Set
    End Property

    Private _hS As tHS
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(HS), "HS")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public Property HS As tHS
        Get
            Return _hS
        End Get
        Set(ByVal value As tHS)
            SetPropertyValue(NameOf(HS), _hS, value)
        End Set
    End Property

    Private _platnostIK As Date
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(PlatnostIK), "Platnosť identifikačnej karty")>
    <GroupField("Doplnkové polia")>
    <ShowInGrid(InGrid.Skryt)>
    Public Property PlatnostIK As Date
        Get
            Return _platnostIK
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(PlatnostIK), _platnostIK, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlimited text column (Size(-1)) held as one string. Nothing in this class splits or checks
    ''' it.
    ''' </summary>
    Private _mailyPreOsvedcenia As String
    <Size(-1)>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(MailyPreOsvedcenia), "Maily pre osvedčenia")>
    <GroupField("Doplnkové polia")>
    Public Property MailyPreOsvedcenia As String
        Get
            Return _mailyPreOsvedcenia
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(MailyPreOsvedcenia), _mailyPreOsvedcenia, value)
        End Set
    End Property

    Private _uvazok As Decimal
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(Uvazok), "Úväzok")>
    <GroupField("Doplnkové polia")>
    <ShowInGrid(InGrid.Skryt)>
    Public Property Uvazok As Decimal
        Get
            Return _uvazok
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Uvazok), _uvazok, value)
        End Set
    End Property

    Private _narokovaSkupina As tOoppNarokSkupina
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(NarokovaSkupina), "Nároková skupina")>
    Public Property NarokovaSkupina As tOoppNarokSkupina
        Get
            Return _narokovaSkupina
        End Get
        Set(ByVal value As tOoppNarokSkupina)
            SetPropertyValue(NameOf(NarokovaSkupina), _narokovaSkupina, value)
        End Set
    End Property

    ''' <summary>
    ''' LogString override that returns CeleMenoBezFunkcie. It therefore includes the title and
    ''' post-nominal title, and it keeps that alias's possible trailing space.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return CeleMenoBezFunkcie
        End Get
    End Property

    ''' <summary>
    ''' Title, first name and surname, each present part followed by one space and with no Trim.
    ''' "T", "M", "P" give "T M P ", and a record with none of them gives an empty string.
    ''' </summary>
    <PersistentAlias("Concat(iif(IsNullOrEmpty(Titul.Titul),'',trim(Titul.Titul)), iif(IsNullOrEmpty(Titul.Titul),'',' '), iif(IsNullOrEmpty(Meno),'',trim(Meno)), iif(IsNullOrEmpty(Meno),'',' '),  iif(IsNullOrEmpty(Priezvisko),'',trim(Priezvisko)), iif(IsNullOrEmpty(Priezvisko),'',' '))")>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(LogText), "LogText")>
    <GroupField("Doplnkové polia")>
    <ShowInGrid(InGrid.Zobrazit)>
    Public ReadOnly Property LogText As String
        Get
            Return EvaluateAlias(NameOf(LogText))
        End Get
    End Property

    ''' <summary>
    ''' Per-instance flag, False by default and not persisted, so its value is lost when the object
    ''' is loaded again.
    ''' </summary>
    <NonPersistent>
    Public ValidujPam As Boolean = False

    ''' <summary>
    ''' Telefony, Mobily and Maily are filtered views of KomunikacnyZoznam. Every read builds a new
    ''' collection through ZoznamCisel, so adding to or removing from the returned collection does
    ''' not change KomunikacnyZoznam.
    ''' </summary>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", NameOf(Telefony), "Telefony")>
    Public ReadOnly Property Telefony As XPCollectionSun
        Get
            Return ZoznamCisel(eTypCisla.Telefón)
        End Get
    End Property

    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", NameOf(Mobily), "Mobily")>
    Public ReadOnly Property Mobily As XPCollectionSun
        Get
            Return ZoznamCisel(eTypCisla.Mobil)
        End Get
    End Property

    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", NameOf(Maily), "Maily")>
    Public ReadOnly Property Maily As XPCollectionSun
        Get
            Return ZoznamCisel(eTypCisla.Mail)
        End Get
    End Property

    ''' <summary>
    ''' Collects the items of KomunikacnyZoznam whose TypCisla lookup has a TypID equal to the
    ''' requested eTypCisla. Items without a TypCisla are skipped before TypID is read, so they
    ''' cannot throw. Example: a list with one phone, two mobiles and one untyped entry returns two
    ''' items for eTypCisla.Mobil.
    ''' </summary>
    Private Function ZoznamCisel(TypCisla As eTypCisla) As XPCollectionSun
        Dim l As New XPCollectionSun(Session, GetType(tKomunikacneCislo), False)

        For Each nCislo As tKomunikacneCislo In KomunikacnyZoznam
            If nCislo.TypCisla IsNot Nothing Then
                If nCislo.TypCisla.TypID = TypCisla Then
                    l.Add(nCislo)
                End If
            End If
        Next

        Return l
    End Function

    Private _pracovnyCasOd As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(PracovnyCasOd), "Pracovný čas od")>
    Public Property PracovnyCasOd As Decimal
        Get
            Return _pracovnyCasOd
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PracovnyCasOd), _pracovnyCasOd, value)
        End Set
    End Property

    Private _pracovnyCasDo As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(PracovnyCasDo), "Pracovný čas do")>
    Public Property PracovnyCasDo As Decimal
        Get
            Return _pracovnyCasDo
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PracovnyCasDo), _pracovnyCasDo, value)
        End Set
    End Property

    Private _hlavnyUcet As tBankovyUcet
    <ShowInGrid(InGrid.Skryt)>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(HlavnyUcet), "Hlavný účet")>
    Public Property HlavnyUcet As tBankovyUcet
        Get
            Return _hlavnyUcet
        End Get
        Set(value As tBankovyUcet)
            SetPropertyValue(NameOf(HlavnyUcet), _hlavnyUcet, value)
        End Set
    End Property

    ''' <summary>
    ''' The three rights strings implement iOpravnenia and are each limited to 40 characters. Each
    ''' setter passes SetPropertyValue the name without the leading i, such as "PravaDelete", so
    ''' that is the name OnChanged receives.
    ''' </summary>
    Private _PravaDelete As String
    <Size(40)>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", "PravaWrite", "Práva výmaz")>
    <GroupField("Oprávnenia")>
    Public Property iPravaDelete As String Implements iOpravnenia.iPravaDelete
        Get
            Return _PravaDelete
        End Get
        Set(value As String)
            SetPropertyValue("PravaDelete", _PravaDelete, value)
        End Set
    End Property

    Private _PravaRead As String
    <Size(40)>
    <Indexed>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", "PravaWrite", "Práva čítanie")>
    <GroupField("Oprávnenia")>
    Public Property iPravaRead As String Implements iOpravnenia.iPravaRead
        Get
            Return _PravaRead
        End Get
        Set(value As String)
            SetPropertyValue("PravaRead", _PravaRead, value)
        End Set
    End Property

    Private _PravaWrite As String
    <Size(40)>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", "PravaWrite", "Práva zápis")>
    <GroupField("Oprávnenia")>
    Public Property iPravaWrite As String Implements iOpravnenia.iPravaWrite
        Get
            Return _PravaWrite
        End Get
        Set(value As String)
            SetPropertyValue("PravaWrite", _PravaWrite, value)
        End Set
    End Property


    ''' <summary>
    ''' Unlimited-length text column, with Size(SizeAttribute.Unlimited) as in Poznamka.
    ''' </summary>
    Private _servisnaSprava As String
    <Size(SizeAttribute.Unlimited)>
    <ShowInGrid(InGrid.Skryt)>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", NameOf(ServisnaSprava), "Servisná správa")>
    Public Property ServisnaSprava As String
        Get
            Return _servisnaSprava
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(ServisnaSprava), _servisnaSprava, value)
        End Set
    End Property

    ''' <summary>
    ''' Lists the certificates whose kind is named exactly "Revízny technik", one "Cislo, Nazov"
    ''' line per match, each ending with vbNewLine. It returns Nothing when OsvedcenieOsoba is empty
    ''' or nothing matches. A certificate with no DruhOsvedcenia is skipped, because ?. yields
    ''' Nothing, which does not equal the name. Two matches numbered 1 and 2 and named A and B give
    ''' "1, A" and "2, B" on separate lines, followed by a final line break.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    <ShowInGrid(InGrid.Skryt)>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(VypisOsvedceniRT), "Výpis osvedčení RT")>
    Public ReadOnly Property VypisOsvedceniRT As String
        Get
            Dim vypis As String = Nothing
            If OsvedcenieOsoba.Count > 0 Then
                For Each nOsvedcenieOsoba As tOsvedcenieOsoba In OsvedcenieOsoba
                    If nOsvedcenieOsoba.DruhOsvedcenia?.Nazov = "Revízny technik" Then
                        ' VB string concatenation treats the starting Nothing as an empty string,
                        ' so the first += simply begins the text.
                        vypis += String.Format("{0}, {1}", nOsvedcenieOsoba.Cislo, nOsvedcenieOsoba.Nazov) & vbNewLine
                    End If
                Next
            End If
            Return vypis
        End Get
    End Property

    ''' <summary>
    ''' Organizacia belongs to the Organizacia-Osoba association, so XPO keeps the organization's
    ''' collection side in step when this reference changes. OnChanged also copies the new value
    ''' onto each communication number.
    ''' </summary>
    Private _Organizacia As tOrganizacia
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(Organizacia), "Organizácia")>
    <Association("Organizacia-Osoba")>
    <GroupField("Kategorizácia")>
    Public Property Organizacia As tOrganizacia
        Get
            Return _Organizacia
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue(NameOf(Organizacia), _Organizacia, value)
        End Set
    End Property

    ''' <summary>
    ''' Prevadzka uses its own Prevadzka-Osoba association in the same way, but no propagation to
    ''' child objects is tied to it.
    ''' </summary>
    Private _Prevadzka As tPrevadzka
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(Prevadzka), "Prevádzka")>
    <Association("Prevadzka-Osoba")>
    <GroupField("Kategorizácia")>
    Public Property Prevadzka As tPrevadzka
        Get
            Return _Prevadzka
        End Get
        Set(value As tPrevadzka)
            SetPropertyValue(NameOf(Prevadzka), _Prevadzka, value)
        End Set
    End Property

    ''' <summary>
    ''' Cases are not an association. Each read builds a new collection from the criteria Osoba.Oid
    ''' equal to this object's Oid, so the result reflects the store at the time of that read.
    ''' </summary>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(Pripady), "Prípady")>
    Public ReadOnly Property Pripady As XPCollectionSun(Of tPripad)
        Get
            Return New XPCollectionSun(Of tPripad)(Session, CriteriaOperator.Parse("Osoba.Oid = ?", Oid))
        End Get
    End Property

    ''' <summary>
    ''' Aggregated marks the children as parts of the person, so XPO deletes them together with it.
    ''' GetCollection returns the association collection for the member named by the string, which
    ''' must equal the property name.
    ''' </summary>
    <Aggregated()>
    <Association("Osoba-Adresa", GetType(tAdresa))>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(Adresy), "Adresy")>
    Public ReadOnly Property Adresy As XPCollectionSun
        Get
            Return GetCollection("Adresy")
        End Get
    End Property

    ''' <summary>
    ''' Source list for ZoznamCisel and for the Organizacia propagation in OnChanged.
    ''' </summary>
    <Aggregated>
    <Association("Osoba-Komunikacia", GetType(tKomunikacneCislo))>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(KomunikacnyZoznam), "Komunikačný zoznam")>
    Public ReadOnly Property KomunikacnyZoznam As XPCollectionSun
        Get
            Return GetCollection("KomunikacnyZoznam")
        End Get
    End Property

    <Aggregated()>
    <Association("Osoba-Prilohy", GetType(tPriloha))>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(Prilohy), "Prílohy")>
    Public ReadOnly Property Prilohy As XPCollectionSun
        Get
            Return GetCollection("Prilohy")
        End Get
    End Property


    ''' <summary>
    ''' Built like Pripady, but from tUloha objects whose Osoba has this Oid, and rebuilt on each
    ''' read.
    ''' </summary>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(Aktivity), "Aktivity")>
    Public ReadOnly Property Aktivity As XPCollectionSun
        Get
            Return New XPCollectionSun(Session, GetType(tUloha), CriteriaOperator.Parse("Osoba.Oid = ?", Oid))
        End Get
    End Property

    ''' <summary>
    ''' Aggregated collection of tOsvedcenieOsoba items. VypisOsvedceniRT walks it to build its
    ''' text.
    ''' </summary>
    <Aggregated()>
    <Association("Osoba-OsvedcenieOsoba", GetType(tOsvedcenieOsoba))>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(OsvedcenieOsoba), "Osvedčenia")>
    Public ReadOnly Property OsvedcenieOsoba As XPCollectionSun
        Get
            Return GetCollection("OsvedcenieOsoba")
        End Get
    End Property

    ''' <summary>
    ''' The display-name key here is the literal "Osvedcenie", not NameOf(Osvedcenia), while the
    ''' collection itself is fetched under "Osvedcenia".
    ''' </summary>
    <Aggregated()>
    <Association("Osoba-Osvedcenie", GetType(tOsvedcenie))>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", "Osvedcenie", "Osvedčenia")>
    Public ReadOnly Property Osvedcenia As XPCollectionSun
        Get
            Return GetCollection("Osvedcenia")
        End Get
    End Property

    <Aggregated>
    <Association("Osoba-SkolenieOpakovane", GetType(tSkolenieOpakovane))>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(Skolenia), "Školenia")>
    Public ReadOnly Property Skolenia As XPCollectionSun
        Get
            Return GetCollection("Skolenia")
        End Get
    End Property

    ''' <summary>
    ''' This is the only association collection in this class without Aggregated, so its
    ''' tPracaZaradenie items are not deleted together with the person through aggregation.
    ''' </summary>
    <Association("Osoba-PracaZaradenie", GetType(tPracaZaradenie))>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(PracaZaradenie), "Pracovné zaradenia")>
    Public ReadOnly Property PracaZaradenie As XPCollectionSun
        Get
            Return GetCollection("PracaZaradenie")
        End Get
    End Property

    ''' <summary>
    ''' Here NameOf supplies the member name, while most collections pass a literal; either way the
    ''' string must equal the property name for GetCollection.
    ''' </summary>
    <Aggregated>
    <Association("WfsOsoba-Osoba", GetType(tWfsOsobaOrganizacia))>
    Public ReadOnly Property WfsOrganizacie As XPCollectionSun
        Get
            Return GetCollection(NameOf(WfsOrganizacie))
        End Get
    End Property

    <Aggregated>
    <Association("Osoba-PracovneProstriedky", GetType(tOoppPracovnyProstriedok))>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(PracovneProstriedky), "Pracovné prostriedky")>
    Public ReadOnly Property PracovneProstriedky As XPCollectionSun
        Get
            Return GetCollection("PracovneProstriedky")
        End Get
    End Property

    ''' <summary>
    ''' Created on the first read and cached. The criteria Pracovnik.Oid is fixed with the Oid at
    ''' that moment, and the same collection is returned for the rest of this instance's life.
    ''' </summary>
    Private _DochadzkaMesiac As XPCollectionSun(Of tDochadzkaMesiac)
    Public ReadOnly Property DochadzkaMesiac As XPCollectionSun(Of tDochadzkaMesiac)
        Get
            If _DochadzkaMesiac Is Nothing Then
                _DochadzkaMesiac = New XPCollectionSun(Of tDochadzkaMesiac)(Session, CriteriaOperator.Parse("Pracovnik.Oid = ?", Oid))
            End If
            Return _DochadzkaMesiac
        End Get
    End Property


    ''' <summary>
    ''' Filled once from a LINQ query over tSkolenieUcastnik that selects the Skolenie of every
    ''' participant row pointing at this person. The results are copied into a new collection and
    ''' cached, so participant rows added later are not seen through this instance.
    ''' </summary>
    Private _skoleniaNove As XPCollectionSun(Of tSkolenieNove)
    Public ReadOnly Property SkoleniaNove As XPCollectionSun(Of tSkolenieNove)
        Get
            If _skoleniaNove Is Nothing Then
                Dim spolocne = From su As tSkolenieUcastnik In New XPQuery(Of tSkolenieUcastnik)(Session)
                               Where su.Ucastnik.Oid = Oid
                               Select su.Skolenie

                _skoleniaNove = New XPCollectionSun(Of tSkolenieNove)(Session, False)
                _skoleniaNove.AddRange(spolocne)
            End If
            Return _skoleniaNove
        End Get
    End Property

    ''' <summary>
    ''' Bank accounts use the Kmen-BankovyUcet association. HlavnyUcet above is a separate single
    ''' reference of the same tBankovyUcet type.
    ''' </summary>
    <Aggregated>
    <Association("Kmen-BankovyUcet", GetType(tBankovyUcet))>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(BankoveUcty), "Bankové účty")>
    Public ReadOnly Property BankoveUcty As XPCollectionSun
        Get
            Return GetCollection(NameOf(BankoveUcty))
        End Get
    End Property

    ''' <summary>
    ''' Adds nothing of its own to the base deletion step.
    ''' </summary>
    Protected Overrides Sub OnDeleting()
        MyBase.OnDeleting()
    End Sub

    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        ' When AplikacnaLogikaVypnuta is set, all person-specific reactions are skipped and the
        ' change is only forwarded to the base.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
            Return
        End If

        Select Case propertyName
            Case NameOf(Organizacia)
                ' When Organizacia changes, each communication number in KomunikacnyZoznam is set
                ' to the new organization, or to Nothing when the person is detached, so the
                ' numbers follow their owner.
                For Each tkm As tKomunikacneCislo In KomunikacnyZoznam
                    tkm.Organizacia = Organizacia
                Next
        End Select

        ' The base OnChanged runs after the propagation, for every property name.
        MyBase.OnChanged(propertyName, oldValue, newValue)

    End Sub

    ''' <summary>
    ''' Runs just before the object is stored. All adjustments happen before MyBase.OnSaving at the
    ''' end, so the base save already sees the filled Kod and training flag.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        ' With application logic switched off, neither Kod nor the training flag is touched and
        ' only the base save runs.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Return
        End If

        ' Kod handling applies only while the Bukna setting is on. Kod is read and written by name
        ' through GetMemberValue and SetMemberValue.
        If oAplikaciaData.SpolocneAppData.Bukna Then
            ' b1 is True when MaHodnotu reports that Kod holds no value.
            Dim b1 As Boolean = Not MaHodnotu(GetMemberValue("Kod"))

            ' New records are checked even when they already have a Kod; existing records only
            ' when their Kod is empty.
            If NovyZaznam Or b1 Then
                Dim b3 As Boolean = ValidaciaDuplicityStlpca("Kod", Nothing, False, Nothing)
                ' A new Kod is assigned when the duplicity check on Kod returns False or when Kod
                ' is empty. Example: a new person whose Kod already exists on another record gets
                ' a fresh value, while an edited person with a Kod keeps it without any check.
                If Not b3 Or b1 Then
                    ' GetMaxFieldValueByPrefix derives the value from existing tOsoba Kod values
                    ' with an empty prefix. Its result overwrites Kod, replacing any duplicate.
                    Dim lMaxKod As String = GetMaxFieldValueByPrefix(GetType(tOsoba), "Kod", String.Empty, Validator.oAplikaciaData, 4, 0, Nothing, "")
                    SetMemberValue("Kod", lMaxKod)
                End If
            End If
        End If

        ' The settings come from the application data cast to AplikaciaDataEcosun; DirectCast
        ' throws when oAplikaciaData is of another type.
        Dim sett As tNastaveniaEcoSunGlobal = DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global
        ' The training flag is only ever raised here, never cleared. A person already marked stays
        ' marked, and with both training modules off nothing changes.
        If sett.VtzModulySkolenia Or sett.UtzModulySkolenia Then
            If Not OsobaJeSkolena Then
                ' Example: under IbaZamOrganizacie, a person whose Organizacia is the very object
                ' held as VlastnaOrganizacia is marked, while one in another organization or in
                ' none is left as is. Under IbaRevizniTechnici the ReviznyTechnik flag decides.
                Select Case sett.SposobSkoleniaOsob
                    Case eSposobSkoleniaOsob.VsetciOsobaJeSkolena
                        OsobaJeSkolena = True
                    Case eSposobSkoleniaOsob.IbaZamOrganizacie
                        ' Is compares object references, not keys or field values.
                        If Organizacia Is sett.VlastnaOrganizacia Then
                            OsobaJeSkolena = True
                        End If
                    Case eSposobSkoleniaOsob.IbaRevizniTechnici
                        If ReviznyTechnik Then
                            OsobaJeSkolena = True
                        End If
                End Select
            End If
        End If

        MyBase.OnSaving()
    End Sub

    ''' <summary>
    ''' For references to a tOrganizacia, tPrevadzka, tKomunikacneCislo or tAdresa, the member is
    ''' cleared directly and KontrolovatReferencie is switched off on that object before the base
    ''' logic runs. Objects of other types go straight to the base.
    ''' </summary>
    Public Overrides Function ClearReferences(ByVal theObject As Object, ByVal member As XPMemberInfo) As Object
        If TypeOf theObject Is tOrganizacia OrElse TypeOf theObject Is tPrevadzka OrElse TypeOf theObject Is tKomunikacneCislo OrElse TypeOf theObject Is tAdresa Then
            XPObjectObneDor.ClearMemberValue(theObject, member)
            ' theObject is typed Object, so this property assignment is resolved at run time on
            ' the actual object.
            theObject.KontrolovatReferencie = False
        End If
        ' The base result is returned for every object type, including the four handled above.
        Return MyBase.ClearReferences(theObject, member)
    End Function

    ''' <summary>
    ''' Makes this person the organization's main person only when it has none yet. A Nothing
    ''' organization is ignored, and an existing main person is never replaced.
    ''' </summary>
    Private Sub SetHlavnaOsoba(lOsoba As tOrganizacia)
        If lOsoba Is Nothing Then Exit Sub
        If lOsoba.HlavnaOsoba Is Nothing Then
            lOsoba.HlavnaOsoba = Me
        End If
    End Sub

    ''' <summary>
    ''' Creates one shared FieldsClass on first use and returns that same instance on every later
    ''' call.
    ''' </summary>
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If

            Return _Fields
        End Get
    End Property

    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' Typed builders for criteria paths. Each property wraps GetNestedName, so a path reached
    ''' through nested FieldsClass objects keeps its prefix; for example, Fields.Organizacia yields
    ''' a tOrganizacia.FieldsClass whose names start under Organizacia. Each property call returns a
    ''' new object.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        ''' <summary>
        ''' These constants must stay equal to the property names above, because the paths built
        ''' from them are matched by name.
        ''' </summary>
        Public Const MenoFieldName As String = "Meno"
        Public Const StatObcianstvoFieldName As String = "StatObcianstvo"
        Public Const RodnePriezviskoFieldName As String = "RodnePriezvisko"
        Public Const PriezviskoFieldName As String = "Priezvisko"
        Public Const FunkciaFieldName As String = "Funkcia"
        Public Const RodneCisloFieldName As String = "RodneCislo"
        Public Const COPFieldName As String = "COP"
        Public Const PoznamkaFieldName As String = "Poznamka"
        Public Const CeleMenoFieldName As String = "CeleMeno"
        Public Const CeleMenoBezFunkcieFieldName As String = "CeleMenoBezFunkcie"
        Public Const PriezviskoMenoTitulFieldName As String = "PriezviskoMenoTitul"
        Public Const NarodnostFieldName As String = "Narodnost"
        Public Const PripadyFieldName As String = "Pripady"
        Public Const UlohyFieldName As String = "Ulohy"
        Public Const AdresyFieldName As String = "Adresy"
        Public Const Tag1FieldName As String = "Tag1"
        Public Const KomunikacnyZoznamFieldName As String = "KomunikacnyZoznam"
        Public Const PrilohyFieldName As String = "Prilohy"
        Public Const AktivityFieldName As String = "Aktivity"
        Public Const LogStringFieldName As String = "LogString"
        Public Const LogTextFieldName As String = "LogText"
        Public Const OsobaJeSkolenaFieldName As String = "OsobaJeSkolena"
        Public Const SkoleniaFieldName As String = "Skolenia"

        ''' <summary>
        ''' Parameterless form, used for the root instance returned by Fields.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Used when tOsoba is reached from another class's fields; propertyName becomes the prefix
        ''' for the nested names.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Paths into related classes return that class's own FieldsClass, so their members can be
        ''' chained further.
        ''' </summary>
        Public ReadOnly Property OsvedcenieOsoba() As tOsvedcenieOsoba.FieldsClass
            Get
                Return New tOsvedcenieOsoba.FieldsClass(GetNestedName("OsvedcenieOsoba"))
            End Get
        End Property

        ''' <summary>
        ''' Priloha is the alias property above, so criteria built on this operand use the
        ''' Prilohy.Count&gt;0 expression.
        ''' </summary>
        Public ReadOnly Property Priloha() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Priloha"))
            End Get
        End Property

        Public ReadOnly Property Organizacia() As tOrganizacia.FieldsClass
            Get
                Return New tOrganizacia.FieldsClass(GetNestedName("Organizacia"))
            End Get
        End Property

        Public ReadOnly Property Prevadzka() As tPrevadzka.FieldsClass
            Get
                Return New tPrevadzka.FieldsClass(GetNestedName("Prevadzka"))
            End Get
        End Property

        Public ReadOnly Property DatumVytvorenia() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("DatumVytvorenia"))
            End Get
        End Property

        Public ReadOnly Property Titul() As tTitul.FieldsClass
            Get
                Return New tTitul.FieldsClass(GetNestedName("Titul"))
            End Get
        End Property

        Public ReadOnly Property TitulZa() As tTitulZa.FieldsClass
            Get
                Return New tTitulZa.FieldsClass(GetNestedName("TitulZa"))
            End Get
        End Property


        Public ReadOnly Property Oslovenie() As tOslovenie.FieldsClass
            Get
                Return New tOslovenie.FieldsClass(GetNestedName("Oslovenie"))
            End Get
        End Property

        ''' <summary>
        ''' Meno, RodnePriezvisko, Priezvisko and similar scalars use the shared name constants
        ''' instead of repeating literals.
        ''' </summary>
        Public ReadOnly Property Meno() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(MenoFieldName))
            End Get
        End Property

        Public ReadOnly Property StatObcianstvo() As tStat.FieldsClass
            Get
                Return New tStat.FieldsClass(GetNestedName(StatObcianstvoFieldName))
            End Get
        End Property

        Public ReadOnly Property RodnePriezvisko() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(RodnePriezviskoFieldName))
            End Get
        End Property

        Public ReadOnly Property Priezvisko() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PriezviskoFieldName))
            End Get
        End Property

        Public ReadOnly Property Funkcia() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(FunkciaFieldName))
            End Get
        End Property

        Public ReadOnly Property DatumNastupu() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("DatumNastupu"))
            End Get
        End Property

        ''' <summary>
        ''' Lookup references without a typed FieldsClass here use the generic
        ''' XPObjectBase.FieldsClass, so only members defined by that base are reachable below this
        ''' path.
        ''' </summary>
        Public ReadOnly Property Zaradenie() As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName("Zaradenie"))
            End Get
        End Property

        Public ReadOnly Property Telefon() As tKomunikacneCislo.FieldsClass
            Get
                Return New tKomunikacneCislo.FieldsClass(GetNestedName("Telefon"))
            End Get
        End Property

        Public ReadOnly Property Mobil() As tKomunikacneCislo.FieldsClass
            Get
                Return New tKomunikacneCislo.FieldsClass(GetNestedName("Mobil"))
            End Get
        End Property

        Public ReadOnly Property Fax() As tKomunikacneCislo.FieldsClass
            Get
                Return New tKomunikacneCislo.FieldsClass(GetNestedName("Fax"))
            End Get
        End Property

        Public ReadOnly Property Mail() As tKomunikacneCislo.FieldsClass
            Get
                Return New tKomunikacneCislo.FieldsClass(GetNestedName("Mail"))
            End Get
        End Property

        Public ReadOnly Property DatumNarodenia() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("DatumNarodenia"))
            End Get
        End Property

        Public ReadOnly Property RodneCislo() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(RodneCisloFieldName))
            End Get
        End Property

        Public ReadOnly Property COP() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(COPFieldName))
            End Get
        End Property

        Public ReadOnly Property Kategoria1() As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName("Kategoria1"))
            End Get
        End Property

        Public ReadOnly Property Kategoria2() As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName("Kategoria2"))
            End Get
        End Property

        Public ReadOnly Property Kategoria3() As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName("Kategoria3"))
            End Get
        End Property

        Public ReadOnly Property Stav() As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName("Stav"))
            End Get
        End Property

        Public ReadOnly Property ZdrojKontaktu() As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName("ZdrojKontaktu"))
            End Get
        End Property

        Public ReadOnly Property Dolezitost() As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName("Dolezitost"))
            End Get
        End Property

        Public ReadOnly Property Priradeny() As tUzivatel.FieldsClass
            Get
                Return New tUzivatel.FieldsClass(GetNestedName("Priradeny"))
            End Get
        End Property

        Public ReadOnly Property Poznamka() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PoznamkaFieldName))
            End Get
        End Property

        Public ReadOnly Property Partner() As tOrganizacia.FieldsClass
            Get
                Return New tOrganizacia.FieldsClass(GetNestedName("Partner"))
            End Get
        End Property

        Public ReadOnly Property CeleMeno() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CeleMenoFieldName))
            End Get
        End Property

        Public ReadOnly Property CeleMenoBezFunkcie() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CeleMenoBezFunkcieFieldName))
            End Get
        End Property

        Public ReadOnly Property PriezviskoMenoTitul() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PriezviskoMenoTitulFieldName))
            End Get
        End Property

        Public ReadOnly Property Narodnost() As tNarodnost.FieldsClass
            Get
                Return New tNarodnost.FieldsClass(GetNestedName(NarodnostFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Collection members such as Pripady, Adresy and Prilohy are returned as plain
        ''' OperandProperty, without typed access to the fields of their items.
        ''' </summary>
        Public ReadOnly Property Pripady() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PripadyFieldName))
            End Get
        End Property

        Public ReadOnly Property Ulohy() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(UlohyFieldName))
            End Get
        End Property

        Public ReadOnly Property Adresy() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(AdresyFieldName))
            End Get
        End Property

        Public ReadOnly Property PostovaAdresa() As tAdresa.FieldsClass
            Get
                Return New tAdresa.FieldsClass(GetNestedName("PostovaAdresa"))
            End Get
        End Property

        Public ReadOnly Property DomacaAdresa() As tAdresa.FieldsClass
            Get
                Return New tAdresa.FieldsClass(GetNestedName("DomacaAdresa"))
            End Get
        End Property

        Public ReadOnly Property Tag1() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(Tag1FieldName))
            End Get
        End Property

        Public ReadOnly Property KomunikacnyZoznam() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(KomunikacnyZoznamFieldName))
            End Get
        End Property

        Public ReadOnly Property Prilohy() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PrilohyFieldName))
            End Get
        End Property

        Public ReadOnly Property Aktivity() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(AktivityFieldName))
            End Get
        End Property

        Public ReadOnly Property LogString() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property

        Public ReadOnly Property LogText() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogTextFieldName))
            End Get
        End Property

        Public ReadOnly Property OsobaJeSkolena() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(OsobaJeSkolenaFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Unlike the other collections, Skolenia returns the typed tSkolenieOpakovane.FieldsClass,
        ''' so its item members can be chained in criteria.
        ''' </summary>
        Public ReadOnly Property Skolenia() As tSkolenieOpakovane.FieldsClass
            Get
                Return New tSkolenieOpakovane.FieldsClass(GetNestedName(SkoleniaFieldName))
            End Get
        End Property
    End Class
End Class
