' Defines a persistent XPO class whose records hold the settings of one document type: code and
' name, many flags, rounding, VAT and discount settings, number series, accounts, counterpart
' document types, template and report names and RTF texts. Most stored properties use a private
' backing field and a setter that goes through SetPropertyValue, so each real change reaches the
' OnChanged override. That override resets TextVrchny or TextSpodny to Nothing when DajRtfText of
' the new value is empty, unless application logic is switched off. The Je* functions and both
' DphPlnenia collections read TypPohybu, so it must be set before they are called. A shared
' FieldsClass turns property names into criteria operands.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports Microsoft.VisualBasic.CompilerServices
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel.DataAnnotations


''' <summary>
''' These attributes are read by reflection, not by anything in this class. Kod is the only property
''' named in KeyPropertyForImport and the only property here with an Indexed column, so lookups by
''' Kod can use that index. The import key is a string literal rather than NameOf, so renaming Kod
''' means editing this array by hand.
''' </summary>
<Aplikacia(eAplikaciaTyp.Doklady)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ano)>
<NazovTabulky("Typ dokladu", "Typy dokladov")>
<ZachovatPriCisteni(eZachovat.Vzdy)>
<KeyPropertyForImport(New String() {"Kod"})>
Public Class tDokladTyp
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' The session must be the project's unit of work type, not a plain XPO Session. MyBase.New
    ''' runs first, so the object is bound to its session before the validator is attached. Every
    ''' construction creates a new tDokladTypValidator, and InitValidator receives whatever
    ''' PridajValidator returns for it.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitValidator(ValidatorGlobal.PridajValidator(New tDokladTypValidator))
    End Sub

    ''' <summary>
    ''' EditForm and GridForm are Shared, so one Type value serves every instance and every session
    ''' in the process. NonPersistent keeps XPO from treating them as columns. Assigning either one
    ''' changes it for every caller that reads it.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type

#Region "Designer Props"
    Private _bezhotovostnaPlatba As Boolean
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "BezhotovostnaPlatba", "Bezhotovostná platba (typ 102)")>
    Public Property BezhotovostnaPlatba As Boolean
        Get
            Return _bezhotovostnaPlatba
        End Get
        Set(value As Boolean)
            ' SetPropertyValue writes the backing field and, only when the new value differs from
            ' the stored one, raises a change notification that ends in OnChanged with the name
            ' passed here. Most setters in this class pass that name as a literal, so the literal
            ' must match the property name exactly for OnChanged's name checks to work.
            SetPropertyValue(Of Boolean)("BezhotovostnaPlatba", _bezhotovostnaPlatba, value)
        End Set
    End Property

    Private _neplatny As Boolean
    ''' <summary>
    ''' Neplatny, CPvlastna and NepovolitDL carry HromadnaZmenaPovolenaAttribute with no argument.
    ''' The reference and enum properties that carry it pass a string argument such as "OdDo",
    ''' "Druh,Nazov", "Ucet,Nazov", "Percento" or "eDphVypocet".
    ''' </summary>
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "Neplatny", "Neplatný")>
    <HromadnaZmenaPovolenaAttribute>
    Public Property Neplatny As Boolean
        Get
            Return _neplatny
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Neplatny", _neplatny, value)
        End Set
    End Property

    Private _CPvlastna As Boolean
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "CPvlastna", "CP vlastná")>
    <HromadnaZmenaPovolenaAttribute>
    Public Property CPvlastna As Boolean
        Get
            Return _CPvlastna
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("CPvlastna", _CPvlastna, value)
        End Set
    End Property

    Private _par25ods6 As Boolean
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "par25ods6", "§ 25 ods. 6 zákona (neopravenie základu dane a dane pri znížení ceny)")>
    Public Property par25ods6 As Boolean
        Get
            Return _par25ods6
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("par25ods6", _par25ods6, value)
        End Set
    End Property

    ''' <summary>
    ''' ZaokruhlenieCienCM and ZaokruhlenieCien below are separate columns of the same enum type,
    ''' and setting one leaves the other unchanged. This class gives neither one a starting value.
    ''' </summary>
    Private _zaokruhlenieCienCM As eZaokruhlenieMena
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "ZaokruhlenieCienCM", "Zaokrúhlenie cien v CM")>
    Public Property ZaokruhlenieCienCM As eZaokruhlenieMena
        Get
            Return _zaokruhlenieCienCM
        End Get
        Set(value As eZaokruhlenieMena)
            SetPropertyValue(Of eZaokruhlenieMena)("ZaokruhlenieCienCM", _zaokruhlenieCienCM, value)
        End Set
    End Property

    Private _zaokruhlenieCien As eZaokruhlenieMena
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "ZaokruhlenieCien", "Zaokrúhlenie cien v CM")>
    Public Property ZaokruhlenieCien As eZaokruhlenieMena
        Get
            Return _zaokruhlenieCien
        End Get
        Set(value As eZaokruhlenieMena)
            SetPropertyValue(Of eZaokruhlenieMena)("ZaokruhlenieCien", _zaokruhlenieCien, value)
        End Set
    End Property

    ''' <summary>
    ''' Like the other enum properties here, FormaUhrady gets no starting value in this class, so a
    ''' new object holds the enum's numeric zero until it is assigned.
    ''' </summary>
    Private _formaUhrady As eFormaUhrady
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "FormaUhrady", "Forma úhrady")>
    Public Property FormaUhrady As eFormaUhrady
        Get
            Return _formaUhrady
        End Get
        Set(value As eFormaUhrady)
            SetPropertyValue(Of eFormaUhrady)("FormaUhrady", _formaUhrady, value)
        End Set
    End Property

    ''' <summary>
    ''' Kod is capped at 100 characters and indexed. It feeds KodNazov, and through KodNazov also
    ''' LogString, while ZmenaSkladovejPozicie compares Kod as a whole string. Changing how codes
    ''' are written therefore changes all three results.
    ''' </summary>
    Private _kod As String
    <Indexed>
    <Size(100)>
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod As String
        Get
            Return _kod
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Kod", _kod, value)
        End Set
    End Property

    ''' <summary>
    ''' VfpKod is limited to 6 characters, grouped under STR_Pomocne, and marked Nekopirovat, as
    ''' Nemenit below is. It is a separate column from Kod, and nothing in this class keeps the two
    ''' in step.
    ''' </summary>
    Private _vfpKod As String
    <Size(6)>
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "VfpKod", "Vfp Kód")>
    <GroupField(STR_Pomocne)>
    <Nekopirovat>
    Public Property VfpKod As String
        Get
            Return _vfpKod
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("VfpKod", _vfpKod, value)
        End Set
    End Property

    Private _nemenit As Boolean
    <Nekopirovat>
    Public Property Nemenit As Boolean
        Get
            Return _nemenit
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Nemenit", _nemenit, value)
        End Set
    End Property

    Private _neuplatnovatRezimDphKomodita As Boolean
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "NeuplatnovatRezimDphKomodita", "Neuplatňovať režim DPH komodita")>
    Public Property NeuplatnovatRezimDphKomodita As Boolean
        Get
            Return _neuplatnovatRezimDphKomodita
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("NeuplatnovatRezimDphKomodita", _neuplatnovatRezimDphKomodita, value)
        End Set
    End Property

    Private _uplatnitPrenosDP As Boolean
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "UplatnitPrenosDP", "Uplatniť prenos DP")>
    Public Property UplatnitPrenosDP As Boolean
        Get
            Return _uplatnitPrenosDP
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("UplatnitPrenosDP", _uplatnitPrenosDP, value)
        End Set
    End Property

#End Region

    ''' <summary>
    ''' The alias is an XPO criteria expression, so KodNazov can be used in filters and sorting as
    ''' well as read here. EvaluateAlias evaluates the same expression against this object, and CStr
    ''' turns the object result into a String. For Kod "FA" and Nazov "Faktúra" the result is "FA
    ''' Faktúra", with a single space between the two parts.
    ''' </summary>
    <PersistentAlias("Kod+' '+Nazov")>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "KodNazov", "Kód+Názov")>
    Public ReadOnly Property KodNazov As String
        Get
            Return CStr(EvaluateAlias(NameOf(KodNazov)))
        End Get
    End Property

    ''' <summary>
    ''' Returns True when the linked movement type's Kod is one of seven values: 153, 253, 154, 155,
    ''' 254, 255 or 251. Or does not short-circuit, so every comparison runs and TypPohybu is read
    ''' seven times. If TypPohybu is Nothing, the first access throws NullReferenceException. For
    ''' Kod 251 this returns True while JeCistyPrevod returns False.
    ''' </summary>
    Function JePrevod() As Boolean
        Return TypPohybu.Kod = 153 _
            Or TypPohybu.Kod = 253 _
            Or TypPohybu.Kod = 154 _
            Or TypPohybu.Kod = 155 _
            Or TypPohybu.Kod = 254 _
            Or TypPohybu.Kod = 255 _
            Or TypPohybu.Kod = 251
    End Function

    ''' <summary>
    ''' Tests a subset of JePrevod's codes, only 153 and 253. Any type that passes here also passes
    ''' JePrevod, but not the other way round: Kod 154 passes JePrevod only.
    ''' </summary>
    Function JeCistyPrevod() As Boolean
        Return TypPohybu.Kod = 153 _
            Or TypPohybu.Kod = 253
    End Function


    ''' <summary>
    ''' Tests for 152, 252 or 257. None of these codes is in JePrevod's set, so no movement type
    ''' satisfies both JePrevod and JePrevodVyroba.
    ''' </summary>
    Function JePrevodVyroba() As Boolean
        Return TypPohybu.Kod = 152 _
            Or TypPohybu.Kod = 252 _
            Or TypPohybu.Kod = 257
    End Function

    ''' <summary>
    ''' Tests only Kod 257, which is also in JePrevodVyroba's set. Every type that passes here
    ''' therefore passes JePrevodVyroba too, while 152 and 252 pass JePrevodVyroba only. Like the
    ''' other Je* tests, it throws when TypPohybu is Nothing.
    ''' </summary>
    Function JePrevodRozpad() As Boolean
        Return TypPohybu.Kod = 257
    End Function


    ''' <summary>
    ''' A single-value test on Kod 425. That code appears in none of the other Je* sets, so this
    ''' result never overlaps theirs.
    ''' </summary>
    Function JeInternaObj() As Boolean
        Return TypPohybu.Kod = 425
    End Function


#Region "konstanty"
    ''' <summary>
    ''' The GroupField attribute of eight properties refers to this constant: VfpKod,
    ''' ZakazUhradyCezShop, NepovolitDL, ZaraditDoMajetku, VyraditZMajetku, NapocitatDoBilancie,
    ''' VfpUcetDphZakladna and VfpUcetDphZnizena. Changing the string renames the group for all
    ''' eight at once. The properties grouped under the literal "Príznaky" are not affected.
    ''' </summary>
    Public Const STR_Pomocne As String = "VFP"
#End Region

#Region "Cache event handlers"
    ''' <summary>
    ''' Runs after each property change reported through SetPropertyValue. The base call comes
    ''' first, so its own handling sees the change before the RTF reset below, which may change the
    ''' property a second time.
    ''' </summary>
    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)

        ' When application logic is switched off, TextVrchny and TextSpodny are kept exactly as
        ' assigned, even when DajRtfText of them would be empty.
        If AplikacnaLogikaVypnuta Then
            Exit Sub
        End If

        ' The new value is passed to DajRtfText, and when the result equals an empty string,
        ' TextVrchny is set to Nothing. That assignment runs the setter again and re-enters
        ' OnChanged with newValue Nothing. Whatever DajRtfText returns for Nothing, the recursion
        ' ends: assigning Nothing over a stored Nothing is no change, so SetPropertyValue raises
        ' no further notification.
        If propertyName = NameOf(TextVrchny) Then
            If ObneDor.Fw.Data.DataSpolFun.DajRtfText(newValue?.ToString()) = "" Then TextVrchny = Nothing
        End If

        ' Applies the same rule to TextSpodny, independently of TextVrchny. Text1 is also marked
        ' RtfObsah, but it gets no such reset here.
        If propertyName = NameOf(TextSpodny) Then
            If ObneDor.Fw.Data.DataSpolFun.DajRtfText(newValue?.ToString()) = "" Then TextSpodny = Nothing
        End If

    End Sub
#End Region

#Region "Data"
    ''' <summary>
    ''' The six template, report and sender strings from here on carry Persistent and
    ''' ShowInGrid(InGrid.Default) but no Size attribute, so their column length is XPO's default
    ''' for strings rather than a value chosen here.
    ''' </summary>
    Private _MailSablona As String
    <Persistent, ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "MailSablona", "Názov súboru šablóny 1")>
    Public Property MailSablona As String
        Get
            Return _MailSablona
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("MailSablona", _MailSablona, value)
        End Set
    End Property

    Private _MailSablona2 As String
    <Persistent, ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "MailSablona2", "Názov súboru šablóny 2")>
    Public Property MailSablona2 As String
        Get
            Return _MailSablona2
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("MailSablona2", _MailSablona2, value)
        End Set
    End Property

    Private _Report As String
    <Persistent, ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "Report", "Report 1")>
    Public Property Report As String
        Get
            Return _Report
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Report", _Report, value)
        End Set
    End Property

    Private _Report2 As String
    <Persistent, ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "Report2", "Report 2")>
    Public Property Report2 As String
        Get
            Return _Report2
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Report2", _Report2, value)
        End Set
    End Property

    Private _odosielatelMailuMeno As String
    <Persistent, ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "OdosielatelMailuMeno", "Meno odosielateľa mailu")>
    Public Property OdosielatelMailuMeno As String
        Get
            Return _odosielatelMailuMeno
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("OdosielatelMailuMeno", _odosielatelMailuMeno, value)
        End Set
    End Property

    Private _odosielatelMailuAdresa As String
    <Persistent, ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "OdosielatelMailuAdresa", "Mailová adresa odosielateľa mailu")>
    Public Property OdosielatelMailuAdresa As String
        Get
            Return _odosielatelMailuAdresa
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("OdosielatelMailuAdresa", _odosielatelMailuAdresa, value)
        End Set
    End Property

    ''' <summary>
    ''' Its backing field _akaCena is declared further down, next to the number-series fields.
    ''' Visual Basic allows a field to be declared after the property that uses it.
    ''' </summary>
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "AkaCena", "Aká cena")>
    Public Property AkaCena As eAkaCenaTyp
        Get
            Return _akaCena
        End Get
        Set(value As eAkaCenaTyp)
            SetPropertyValue(Of eAkaCenaTyp)("AkaCena", _akaCena, value)
        End Set
    End Property

    ''' <summary>
    ''' CiselnyRad and CiselnyRad2 carry the bulk-change mark with "OdDo", while CiselnyRad3 carries
    ''' none. All three are independent references to tCiselnyRad, and no setter prevents them from
    ''' pointing to the same series.
    ''' </summary>
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "CiselnyRad", "Číselný rad")>
    <HromadnaZmenaPovolenaAttribute("OdDo")>
    Public Property CiselnyRad As tCiselnyRad
        Get
            Return _ciselnyRad
        End Get
        Set(value As tCiselnyRad)
            SetPropertyValue(Of tCiselnyRad)("CiselnyRad", _ciselnyRad, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "CiselnyRad2", "Číselný rad 2")>
    <HromadnaZmenaPovolenaAttribute("OdDo")>
    Public Property CiselnyRad2 As tCiselnyRad
        Get
            Return _ciselnyRad2
        End Get
        Set(value As tCiselnyRad)
            SetPropertyValue(Of tCiselnyRad)("CiselnyRad2", _ciselnyRad2, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "CiselnyRad3", "Číselný rad 3")>
    Public Property CiselnyRad3 As tCiselnyRad
        Get
            Return _ciselnyRad3
        End Get
        Set(value As tCiselnyRad)
            SetPropertyValue(Of tCiselnyRad)("CiselnyRad3", _ciselnyRad3, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlike Kod, Nazov has no Size attribute. It supplies the part of KodNazov after the space.
    ''' </summary>
    Private _nazov As String
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Nazov", _nazov, value)
        End Set
    End Property

    Private _dphVykazovat As Boolean
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "DphVykazovat", "Dph vykazovať")>
    Public Property DphVykazovat As Boolean
        Get
            Return _dphVykazovat
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("DphVykazovat", _dphVykazovat, value)
        End Set
    End Property

    Private _neulozitDokBezNapojeniaNaObj As Boolean
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "NeulozitDokBezNapojeniaNaObj", "Neuložiť doklad bez napojenia na objednávku")>
    Public Property NeulozitDokBezNapojeniaNaObj As Boolean
        Get
            Return _neulozitDokBezNapojeniaNaObj
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("NeulozitDokBezNapojeniaNaObj", _neulozitDokBezNapojeniaNaObj, value)
        End Set
    End Property

    ''' <summary>
    ''' A reference to another persistent object, stored by XPO as that object's key. The setter
    ''' accepts Nothing without any check.
    ''' </summary>
    Private _pokladna As tPokladna
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "Pokladna", "Pokladňa")>
    Public Property Pokladna As tPokladna
        Get
            Return _pokladna
        End Get
        Set(value As tPokladna)
            SetPropertyValue(Of tPokladna)("Pokladna", _pokladna, value)
        End Set
    End Property

    Private _agendaPenaznyDennik As tAgendaPenaznyDennik
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "AgendaPenaznyDennik", "Agenda peňažného denníka")>
    Public Property AgendaPenaznyDennik As tAgendaPenaznyDennik
        Get
            Return _agendaPenaznyDennik
        End Get
        Set(value As tAgendaPenaznyDennik)
            SetPropertyValue(Of tAgendaPenaznyDennik)("AgendaPenaznyDennik", _agendaPenaznyDennik, value)
        End Set
    End Property


    ''' <summary>
    ''' DphPlnenieNulova holds one chosen tDphPlneniePreTyp entry, while DphPlneniaNulove further
    ''' down lists the entries that match TypPohybu and the Nulová type. The setter does not check
    ''' that the chosen entry is in that list.
    ''' </summary>
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "DphPlnenieNulova", "DPH plnenie nulová")>
    Public Property DphPlnenieNulova As tDphPlneniePreTyp
        Get
            Return _DphPlnenieNulova
        End Get
        Set(value As tDphPlneniePreTyp)
            SetPropertyValue(Of tDphPlneniePreTyp)("DphPlnenieNulova", _DphPlnenieNulova, value)
        End Set
    End Property

    Private _zakazUhradyCezShop As Boolean
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "ZakazUhradyCezShop", "Zakázaná hotovostná úhrada cez SHOP")>
    <GroupField(STR_Pomocne)>
    Public Property ZakazUhradyCezShop As Boolean
        Get
            Return _zakazUhradyCezShop
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("ZakazUhradyCezShop", _zakazUhradyCezShop, value)
        End Set
    End Property

    Private _nepovolitDL As Boolean
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "NepovolitDL", "Nepovoliť DL")>
    <GroupField(STR_Pomocne)>
    <HromadnaZmenaPovolenaAttribute>
    Public Property NepovolitDL As Boolean
        Get
            Return _nepovolitDL
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("NepovolitDL", _nepovolitDL, value)
        End Set
    End Property

    Private _trvalaObjednavka As Boolean
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "TrvalaObjednavka", "Trvalá objednávka")>
    Public Property TrvalaObjednavka As Boolean
        Get
            Return _trvalaObjednavka
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("TrvalaObjednavka", _trvalaObjednavka, value)
        End Set
    End Property

    Private _nerobitRezervaciuKontrahovane As Boolean
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "NerobitRezervaciuKontrahovane", "Nerobiť rezerváciu/kontrahované na karte")>
    Public Property NerobitRezervaciuKontrahovane As Boolean
        Get
            Return _nerobitRezervaciuKontrahovane
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("NerobitRezervaciuKontrahovane", _nerobitRezervaciuKontrahovane, value)
        End Set
    End Property

    Private _zaraditDoMajetku As Boolean
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "ZaraditDoMajetku", "Zaradiť do majetku")>
    <GroupField(STR_Pomocne)>
    Public Property ZaraditDoMajetku As Boolean
        Get
            Return _zaraditDoMajetku
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("ZaraditDoMajetku", _zaraditDoMajetku, value)
        End Set
    End Property

    Private _vyraditZMajetku As Boolean
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "VyraditZMajetku", "Vyradiť z majetku")>
    <GroupField(STR_Pomocne)>
    Public Property VyraditZMajetku As Boolean
        Get
            Return _vyraditZMajetku
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("VyraditZMajetku", _vyraditZMajetku, value)
        End Set
    End Property

    Private _napocitatDoBilancie As Boolean
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "NapocitatDoBilancie", "Napočítať do bilancie")>
    <GroupField(STR_Pomocne)>
    Public Property NapocitatDoBilancie As Boolean
        Get
            Return _napocitatDoBilancie
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("NapocitatDoBilancie", _napocitatDoBilancie, value)
        End Set
    End Property

    ''' <summary>
    ''' DphPlnenieZakladZnizen and DphPlnenieZakladZnizen2 are two separate entries for the
    ''' Základná_Znížená case. DphPlneniaZakladneZnizene below lists the candidates for both, and
    ''' neither setter checks against it.
    ''' </summary>
    Private _DphPlnenieZakladZnizen As tDphPlneniePreTyp
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "DphPlnenieZakladZnizen", "DPH plnenie zákl.a zníž.")>
    Public Property DphPlnenieZakladZnizen As tDphPlneniePreTyp
        Get
            Return _DphPlnenieZakladZnizen
        End Get
        Set(value As tDphPlneniePreTyp)
            SetPropertyValue(Of tDphPlneniePreTyp)("DphPlnenieZakladZnizen", _DphPlnenieZakladZnizen, value)
        End Set
    End Property

    Private _DphPlnenieZakladZnizen2 As tDphPlneniePreTyp
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "DphPlnenieZakladZnizen2", "DPH plnenie zákl.a zníž.2")>
    Public Property DphPlnenieZakladZnizen2 As tDphPlneniePreTyp
        Get
            Return _DphPlnenieZakladZnizen2
        End Get
        Set(value As tDphPlneniePreTyp)
            SetPropertyValue(Of tDphPlneniePreTyp)("DphPlnenieZakladZnizen2", _DphPlnenieZakladZnizen2, value)
        End Set
    End Property

    Private _dphVypocet As eDphVypocet
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "DphVypocet", "DPH výpočet")>
    <HromadnaZmenaPovolenaAttribute("eDphVypocet")>
    Public Property DphVypocet As eDphVypocet
        Get
            Return _dphVypocet
        End Get
        Set(value As eDphVypocet)
            SetPropertyValue(Of eDphVypocet)("DphVypocet", _dphVypocet, value)
        End Set
    End Property

    Private _lenNajcastejsiePlnenieDph As Boolean

    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "LenNajcastejsiePlenenieDph", "Len najčastejšie plenie DPH")>
    Public Property LenNajcastejsiePlenenieDph As Boolean
        Get
            Return _lenNajcastejsiePlnenieDph
        End Get
        Set(value As Boolean)
            ' The notification name comes from NameOf, so it follows the property if the property
            ' is renamed. The private field keeps its own spelling, _lenNajcastejsiePlnenieDph,
            ' which does not match the property name and does not need to.
            SetPropertyValue(NameOf(LenNajcastejsiePlenenieDph), _lenNajcastejsiePlnenieDph, value)
        End Set
    End Property


    ''' <summary>
    ''' These are the backing fields for AkaCena and the three CiselnyRad properties declared
    ''' earlier. Their values are written only through those properties' setters.
    ''' </summary>
    Private _akaCena As eAkaCenaTyp

    Private _ciselnyRad As tCiselnyRad

    Private _ciselnyRad2 As tCiselnyRad

    Private _ciselnyRad3 As tCiselnyRad

    ''' <summary>
    ''' The ten properties from here through ZakazGenerovatDLFA share the literal group "Príznaky"
    ''' in GroupField, which is separate from the STR_Pomocne group.
    ''' </summary>
    Private _zadavatZamestnanca As Boolean
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "ZadavatZamestnanca", "Zadávať zamestnanca")>
    <GroupField("Príznaky")>
    Public Property ZadavatZamestnanca As Boolean
        Get
            Return _zadavatZamestnanca
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("ZadavatZamestnanca", _zadavatZamestnanca, value)
        End Set
    End Property

    Private _zadavatOrganizaciu As Boolean
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "ZadavatOrganizaciu", "Zadávať organizaciu")>
    <GroupField("Príznaky")>
    Public Property ZadavatOrganizaciu As Boolean
        Get
            Return _zadavatOrganizaciu
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("ZadavatOrganizaciu", _zadavatOrganizaciu, value)
        End Set
    End Property

    Private _zadavatZariadenie As Boolean
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "ZadavatZariadenie", "Zadávať zariadenie")>
    <GroupField("Príznaky")>
    Public Property ZadavatZariadenie As Boolean
        Get
            Return _zadavatZariadenie
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("ZadavatZariadenie", _zadavatZariadenie, value)
        End Set
    End Property

    Private _dobropis As Boolean
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "Dobropis", "Dobropis")>
    <GroupField("Príznaky")>
    Public Property Dobropis As Boolean
        Get
            Return _dobropis
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Dobropis", _dobropis, value)
        End Set
    End Property

    Private _zjednodusenyDoklad As Boolean
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "ZjednodusenyDoklad", "Zjednodušený doklad")>
    <GroupField("Príznaky")>
    Public Property ZjednodusenyDoklad As Boolean
        Get
            Return _zjednodusenyDoklad
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("ZjednodusenyDoklad", _zjednodusenyDoklad, value)
        End Set
    End Property

    Private _eRP As Boolean
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "ERP", "Doklad z ERP")>
    <GroupField("Príznaky")>
    Public Property ERP As Boolean
        Get
            Return _eRP
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("ERP", _eRP, value)
        End Set
    End Property

    Private _NeponukatDoPreddavkov As Boolean
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "NeponukatDoPreddavkov", "Neponúkať do preddavkov")>
    <GroupField("Príznaky")>
    Public Property NeponukatDoPreddavkov As Boolean
        Get
            Return _NeponukatDoPreddavkov
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("NeponukatDoPreddavkov", _NeponukatDoPreddavkov, value)
        End Set
    End Property

    Private _priUhradeGenerovatZavazok As Boolean
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "PriUhradeGenerovatZavazok", "Pri úhrade generovať záväzok")>
    <GroupField("Príznaky")>
    Public Property PriUhradeGenerovatZavazok As Boolean
        Get
            Return _priUhradeGenerovatZavazok
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("PriUhradeGenerovatZavazok", _priUhradeGenerovatZavazok, value)
        End Set
    End Property

    Private _ZakazGenerovatDL As Boolean
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "ZakazGenerovatDL", "Zákaz generovať dodací list")>
    <GroupField("Príznaky")>
    Public Property ZakazGenerovatDL As Boolean
        Get
            Return _ZakazGenerovatDL
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("ZakazGenerovatDL", _ZakazGenerovatDL, value)
        End Set
    End Property

    ''' <summary>
    ''' ZakazGenerovatDL and ZakazGenerovatDLFA are two independent flags; setting one leaves the
    ''' other as it was.
    ''' </summary>
    Private _ZakazGenerovatDLFA As Boolean
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "ZakazGenerovatDLFA", "Zákaz generovať faktúru+dodací list")>
    <GroupField("Príznaky")>
    Public Property ZakazGenerovatDLFA As Boolean
        Get
            Return _ZakazGenerovatDLFA
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("ZakazGenerovatDLFA", _ZakazGenerovatDLFA, value)
        End Set
    End Property

    ''' <summary>
    ''' Every Je* function and both DphPlnenia collections read this reference. While it is Nothing,
    ''' those members throw NullReferenceException, so TypPohybu has to be assigned before any of
    ''' them is used.
    ''' </summary>
    Private _typPohybu As tTypPohybu
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "TypPohybu", "Typ pohybu")>
    Public Property TypPohybu As tTypPohybu
        Get
            Return _typPohybu
        End Get
        Set(value As tTypPohybu)
            SetPropertyValue(Of tTypPohybu)("TypPohybu", _typPohybu, value)
        End Set
    End Property

    ''' <summary>
    ''' DruhUctDokladuFA, DruhUctDokladuSkl and DruhUctDokladuSpecial are three independent
    ''' references to tDruhUctDokladu, each carrying the bulk-change argument "Druh,Nazov". Any two
    ''' of them may point to the same record.
    ''' </summary>
    Private _druhUctDokladuFA As tDruhUctDokladu
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "DruhUctDokladuFA", "Druh FA účt. dokladu")>
    <HromadnaZmenaPovolenaAttribute("Druh,Nazov")>
    Public Property DruhUctDokladuFA As tDruhUctDokladu
        Get
            Return _druhUctDokladuFA
        End Get
        Set(value As tDruhUctDokladu)
            SetPropertyValue(Of tDruhUctDokladu)("DruhUctDokladuFA", _druhUctDokladuFA, value)
        End Set
    End Property

    Private _DruhUctDokladuSkl As tDruhUctDokladu
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "DruhUctDokladuSkl", "Druh skl. účt. dokladu")>
    <HromadnaZmenaPovolenaAttribute("Druh,Nazov")>
    Public Property DruhUctDokladuSkl As tDruhUctDokladu
        Get
            Return _DruhUctDokladuSkl
        End Get
        Set(value As tDruhUctDokladu)
            SetPropertyValue(Of tDruhUctDokladu)("DruhUctDokladuSkl", _DruhUctDokladuSkl, value)
        End Set
    End Property

    Private _druhUctDokladuSpecial As tDruhUctDokladu
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "DruhUctDokladuSpecial", "Druh špeciálneho účt. dokladu")>
    <HromadnaZmenaPovolenaAttribute("Druh,Nazov")>
    Public Property DruhUctDokladuSpecial As tDruhUctDokladu
        Get
            Return _druhUctDokladuSpecial
        End Get
        Set(value As tDruhUctDokladu)
            SetPropertyValue(Of tDruhUctDokladu)("DruhUctDokladuSpecial", _druhUctDokladuSpecial, value)
        End Set
    End Property


    ''' <summary>
    ''' Ucet and SpecialnyUcet are both tUcetAnalytika references with the same bulk-change
    ''' argument. Nothing here ties them together or requires them to differ.
    ''' </summary>
    Private _ucet As tUcetAnalytika
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "Ucet", "Účet")>
    <HromadnaZmenaPovolenaAttribute("Ucet,Nazov")>
    Public Property Ucet As tUcetAnalytika
        Get
            Return _ucet
        End Get
        Set(value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)("Ucet", _ucet, value)
        End Set
    End Property

    Private _specialnyUcet As tUcetAnalytika
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "SpecialnyUcet", "Špeciálny účet")>
    <HromadnaZmenaPovolenaAttribute("Ucet,Nazov")>
    Public Property SpecialnyUcet As tUcetAnalytika
        Get
            Return _specialnyUcet
        End Get
        Set(value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)("SpecialnyUcet", _specialnyUcet, value)
        End Set
    End Property

    ''' <summary>
    ''' ProtiTyp, the three counterpart properties after it, and DokladPreFV all point back to
    ''' tDokladTyp. Their setters accept any value, including this same object or a chain that
    ''' loops. Code that walks from one type to its counterpart and onward needs its own stop
    ''' condition.
    ''' </summary>
    Private _protiTyp As tDokladTyp
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "ProtiTyp", "Proti typ")>
    Public Property ProtiTyp As tDokladTyp
        Get
            Return _protiTyp
        End Get
        Set(value As tDokladTyp)
            SetPropertyValue(Of tDokladTyp)("ProtiTyp", _protiTyp, value)
        End Set
    End Property

    Private _protiTypObjFa As tDokladTyp
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "ProtiTypObjFa", "Proti typ OBJ-FA")>
    Public Property ProtiTypObjFa As tDokladTyp
        Get
            Return _protiTypObjFa
        End Get
        Set(value As tDokladTyp)
            SetPropertyValue(Of tDokladTyp)("ProtiTypObjFa", _protiTypObjFa, value)
        End Set
    End Property

    Private _protiTypCP_Fa As tDokladTyp
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "ProtiTypCPFa", "Proti typ CP-FA")>
    Public Property ProtiTypCP_Fa As tDokladTyp
        Get
            Return _protiTypCP_Fa
        End Get
        Set(value As tDokladTyp)
            SetPropertyValue(Of tDokladTyp)("ProtiTypCP_Fa", _protiTypCP_Fa, value)
        End Set
    End Property

    Private _protiTypCP_Obj As tDokladTyp
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "protiTypCPObj", "Proti typ CP-OBJ")>
    Public Property protiTypCP_Obj As tDokladTyp
        Get
            Return _protiTypCP_Obj
        End Get
        Set(value As tDokladTyp)
            SetPropertyValue(Of tDokladTyp)("protiTypCP_Obj", _protiTypCP_Obj, value)
        End Set
    End Property

    Private _nemenitVydajPodlaKomponentara As Boolean
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "NemenitVydajPodlaKomponentara", "Nemeniť výdaj z výroby podľa komponentára")>
    Public Property NemenitVydajPodlaKomponentara As Boolean
        Get
            Return _nemenitVydajPodlaKomponentara
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("NemenitVydajPodlaKomponentara", _nemenitVydajPodlaKomponentara, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(18) caps the stored string at 18 characters.
    ''' </summary>
    Private _ICDPH As String
    <Size(18)>
    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "ICDPH", "IČ DPH")>
    Public Property ICDPH As String
        Get
            Return _ICDPH
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("ICDPH", _ICDPH, value)
        End Set
    End Property

    ''' <summary>
    ''' DphSadzbaZakladna and DphSadzbaZnizena are independent references to tDphSadzba, and the
    ''' setters accept the same rate in both.
    ''' </summary>
    Private _dphSadzbaZakladna As tDphSadzba
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "DphSadzbaZakladna", "DPH sadzba základná")>
    <HromadnaZmenaPovolenaAttribute("Percento")>
    Public Property DphSadzbaZakladna As tDphSadzba
        Get
            Return _dphSadzbaZakladna
        End Get
        Set(value As tDphSadzba)
            SetPropertyValue(Of tDphSadzba)("DphSadzbaZakladna", _dphSadzbaZakladna, value)
        End Set
    End Property

    Private _dphSadzbaZnizena As tDphSadzba
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "DphSadzbaZnizena", "DPH sadzba znížená")>
    <HromadnaZmenaPovolenaAttribute("Percento")>
    Public Property DphSadzbaZnizena As tDphSadzba
        Get
            Return _dphSadzbaZnizena
        End Get
        Set(value As tDphSadzba)
            SetPropertyValue(Of tDphSadzba)("DphSadzbaZnizena", _dphSadzbaZnizena, value)
        End Set
    End Property


    ''' <summary>
    ''' An Integer with no range check, so zero and negative values are stored exactly as given.
    ''' </summary>
    Private _splatnost As Integer
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "Splatnost", "Splatnosť")>
    Public Property Splatnost As Integer
        Get
            Return _splatnost
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("Splatnost", _splatnost, value)
        End Set
    End Property

    Private _mena As tMena
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "Mena", "Mena")>
    Public Property Mena As tMena
        Get
            Return _mena
        End Get
        Set(value As tMena)
            SetPropertyValue(Of tMena)("Mena", _mena, value)
        End Set
    End Property


    Private _stat As tStat
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "Stat", "Stat")>
    Public Property Stat As tStat
        Get
            Return _stat
        End Get
        Set(value As tStat)
            SetPropertyValue(Of tStat)("Stat", _stat, value)
        End Set
    End Property

    ''' <summary>
    ''' TextVrchny holds the RTF content in an unlimited column, and TextVrchnyText below holds the
    ''' companion value that the setter passes through SetRtfText. The getter returns the field
    ''' without touching the delayed property.
    ''' </summary>
    Private _textVrchny As String
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "TextVrchny", "Text vrchný")>
    <RtfObsah>
    Public Property TextVrchny As String
        Set(value As String)
            ' This literal must stay equal to the property name, because OnChanged recognises this
            ' property through NameOf(TextVrchny). If the two differ, the empty-RTF reset no
            ' longer runs for this property.
            SetPropertyValue("TextVrchny", _textVrchny, value)
            ' SetRtfText runs after SetPropertyValue, and so after OnChanged. When OnChanged
            ' resets TextVrchny to Nothing, the nested set calls SetRtfText with Nothing first,
            ' and this outer call then runs with the original value. The last value handed to
            ' SetRtfText is therefore the one the caller assigned.
            SetRtfText(NameOf(TextVrchnyText), value)
        End Set
        Get
            Return _textVrchny
        End Get
    End Property
    ''' <summary>
    ''' Delayed names the XPDelayedProperty field that holds the value, so XPO reads this unlimited
    ''' column when Value is first accessed rather than together with the rest of the row.
    ''' </summary>
    <Delayed(NameOf(TextVrchnyDataText)), Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "TextVrchnyText", "Text vrchný text")>
    Public Property TextVrchnyText As String
        Get
            Return CStr(TextVrchnyDataText.Value)
        End Get
        Set(value As String)
            TextVrchnyDataText.Value = value
        End Set
    End Property
    ''' <summary>
    ''' Created at declaration, because both accessors of TextVrchnyText dereference it directly.
    ''' </summary>
    Private TextVrchnyDataText As New XPDelayedProperty

    ''' <summary>
    ''' TextSpodny follows the TextVrchny pattern: the same RTF setter, the same OnChanged reset,
    ''' and the same need for the setter's literal to match the property name.
    ''' </summary>
    Private _textSpodny As String
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "TextSpodny", "Text spodný")>
    <RtfObsah>
    Public Property TextSpodny As String
        Set(value As String)
            SetPropertyValue("TextSpodny", _textSpodny, value)
            SetRtfText(NameOf(TextSpodnyText), value)
        End Set
        Get
            Return _textSpodny
        End Get
    End Property

    <Delayed(NameOf(TextSpodnyDataText)), Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "TextSpodnyText", "Text spodný text")>
    Public Property TextSpodnyText As String
        Get
            Return CStr(TextSpodnyDataText.Value)
        End Get
        Set(value As String)
            TextSpodnyDataText.Value = value
        End Set
    End Property
    Private TextSpodnyDataText As New XPDelayedProperty


    ''' <summary>
    ''' VfpUcetDphZakladna and VfpUcetDphZnizena are free-text strings of at most 10 characters,
    ''' grouped under STR_Pomocne, not references to account objects. Their backing fields are
    ''' declared after the second property.
    ''' </summary>
    <DXDisplayName(GetType(tDphPlnenie), "EcoSunDataRes", "VfpUcetDphZakladna", "VfpUcetDphZakladna")>
    <GroupField(STR_Pomocne)>
    <Size(10)>
    Public Property VfpUcetDphZakladna As String
        Get
            Return _VfpucetDphZakladna
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("VfpUcetDphZakladna", _VfpucetDphZakladna, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDphPlnenie), "EcoSunDataRes", "VfpUcetDphZnizena", "VfpUcetDphZnizena")>
    <GroupField(STR_Pomocne)>
    <Size(10)>
    Public Property VfpUcetDphZnizena As String
        Get
            Return _VfpucetDphZnizena
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("VfpUcetDphZnizena", _VfpucetDphZnizena, value)
        End Set
    End Property

    Private _VfpucetDphZakladna As String

    Private _VfpucetDphZnizena As String

    ''' <summary>
    ''' A new collection is built on every read. It is filtered to entries whose PohybTyp has the
    ''' same Oid as this type's TypPohybu and whose PlnenieDph.TypDph is Nulová. A caller that
    ''' enumerates it more than once has to keep one instance, or it gets a fresh collection each
    ''' time.
    ''' </summary>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "DphPlneniaNulove", "DphPlneniaNulove")>
    <ShowInGrid(InGrid.No)>
    Public ReadOnly Property DphPlneniaNulove As XPCollectionSun(Of tDphPlneniePreTyp)
        Get
            ' The ? placeholders are filled in order: TypPohybu.Oid first, then the enum value.
            ' Reading TypPohybu.Oid throws when TypPohybu is Nothing, before any criteria are
            ' parsed.
            Return New XPCollectionSun(Of tDphPlneniePreTyp)(Session, CriteriaOperator.Parse("PohybTyp.Oid = ? and PlnenieDph.TypDph=?", TypPohybu.Oid, eDphTyp1.Nulová))
        End Get
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "DphPlneniaZakladneZnizene", "DphPlneniaZakladneZnizene")>
    <ShowInGrid(InGrid.No)>
    Public ReadOnly Property DphPlneniaZakladneZnizene As XPCollectionSun(Of tDphPlneniePreTyp)
        Get
            ' Uses the same filter as DphPlneniaNulove except for the enum value. With a TypPohybu
            ' whose Oid is X, it returns entries whose PohybTyp.Oid is X and whose
            ' PlnenieDph.TypDph is Základná_Znížená.
            Return New XPCollectionSun(Of tDphPlneniePreTyp)(Session, CriteriaOperator.Parse("PohybTyp.Oid = ? and PlnenieDph.TypDph=?", TypPohybu.Oid, eDphTyp1.Základná_Znížená))
        End Get
    End Property

    Private _DphPlnenieNulova As tDphPlneniePreTyp
    ''' <summary>
    ''' NeuctovatSkl and NeuctovatFA are Boolean? values with three states: Nothing, True and False.
    ''' In Visual Basic an If on a Nothing Boolean? takes the False branch, and so does If Not on
    ''' it, because Not Nothing is still Nothing. Code that tests them must therefore handle Nothing
    ''' explicitly.
    ''' </summary>
    Private _NeuctovatSkl As Boolean?
    Private _NeuctovatFA As Boolean?

    Public Property NeuctovatSkl As Boolean?
        Get
            Return _NeuctovatSkl
        End Get
        Set(value As Boolean?)
            SetPropertyValue(Of Boolean?)("NeuctovatSkl", _NeuctovatSkl, value)
        End Set
    End Property

    Public Property NeuctovatFA As Boolean?
        Get
            Return _NeuctovatFA
        End Get
        Set(value As Boolean?)
            SetPropertyValue(Of Boolean?)("NeuctovatFA", _NeuctovatFA, value)
        End Set
    End Property

    Private _neuctovatUhradyFA As Boolean
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "NeuctovatUhradyFA", "Neúčtovať úhrady faktúr")>
    Public Property NeuctovatUhradyFA As Boolean
        Get
            Return _neuctovatUhradyFA
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("NeuctovatUhradyFA", _neuctovatUhradyFA, value)
        End Set
    End Property

    Private _prenasatPoznamkuOrganizacie As Boolean
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "PrenasatPoznamkuOrganizacie", "Prenášať poznámku z organizácie")>
    Public Property PrenasatPoznamkuOrganizacie As Boolean
        Get
            Return _prenasatPoznamkuOrganizacie
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("PrenasatPoznamkuOrganizacie", _prenasatPoznamkuOrganizacie, value)
        End Set
    End Property

    ''' <summary>
    ''' Text1 follows the RTF pattern of TextVrchny, with its own delayed companion Text1Text.
    ''' OnChanged has no check for Text1, so an RTF value that yields no text is stored as given.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "Text1", "Text1")>
    <RtfObsah>
    Public Property Text1 As String
        Set(value As String)
            SetPropertyValue("Text1", _Text1, value)
            SetRtfText(NameOf(Text1Text), value)
        End Set
        Get
            Return _Text1
        End Get
    End Property
    ''' <summary>
    ''' The backing field for Text1, declared after its property.
    ''' </summary>
    Private _Text1 As String
    <Delayed(NameOf(Text1DataText)), Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "Text1Text", "Text 1 text")>
    Public Property Text1Text As String
        Get
            Return CStr(Text1DataText.Value)
        End Get
        Set(value As String)
            Text1DataText.Value = value
        End Set
    End Property
    ''' <summary>
    ''' Created at declaration, because both accessors of Text1Text dereference it directly.
    ''' </summary>
    Private Text1DataText As New XPDelayedProperty

    Private _neuplatnitSpotrebnuDan As Boolean
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "NeuplatnitSpotrebnuDan", "Neuplatniť spotrebnú daň")>
    Public Property NeuplatnitSpotrebnuDan As Boolean
        Get
            Return _neuplatnitSpotrebnuDan
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("NeuplatnitSpotrebnuDan", _neuplatnitSpotrebnuDan, value)
        End Set
    End Property

    Private _inaPohladavkaZavazok As Boolean
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "InaPohladavkaZavazok", "V salde ako iná pohľadávka/záväzok")>
    Public Property InaPohladavkaZavazok As Boolean
        Get
            Return _inaPohladavkaZavazok
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("InaPohladavkaZavazok", _inaPohladavkaZavazok, value)
        End Set
    End Property

    Private _vlastnyBU As tBankovyUcet
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "VlastnyBU", "Vlastný BÚ")>
    Public Property VlastnyBU As tBankovyUcet
        Get
            Return _vlastnyBU
        End Get
        Set(value As tBankovyUcet)
            SetPropertyValue(Of tBankovyUcet)("VlastnyBU", _vlastnyBU, value)
        End Set
    End Property

    Private _HS As tHS
    Public Property HS As tHS
        Get
            Return _HS
        End Get
        Set(value As tHS)
            SetPropertyValue(Of tHS)("HS", _HS, value)
        End Set
    End Property

    ''' <summary>
    ''' SkladOid and ProtiSkladOid store raw Guid values rather than object references, so XPO maps
    ''' them as plain value columns and nothing here checks that the Guid points to an existing
    ''' record. An unassigned value is Guid.Empty.
    ''' </summary>
    Private _skladOid As Guid
    Public Property SkladOid As Guid
        Get
            Return _skladOid
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("SkladOid", _skladOid, value)
        End Set
    End Property

    Private _ProtiSkladOid As Guid
    Public Property ProtiSkladOid As Guid
        Get
            Return _ProtiSkladOid
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("ProtiSkladOid", _ProtiSkladOid, value)
        End Set
    End Property

    Private _novyVyraditZoSkladu As Boolean
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "NovyVyraditZoSkladu", "Po vytvorení vyradiť zo skladu")>
    Public Property NovyVyraditZoSkladu As Boolean
        Get
            Return _novyVyraditZoSkladu
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("NovyVyraditZoSkladu", _novyVyraditZoSkladu, value)
        End Set
    End Property

    Private _virtualnyDoklad As Boolean
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "VirtualnyDoklad", "Virtuálny doklad")>
    Public Property VirtualnyDoklad As Boolean
        Get
            Return _virtualnyDoklad
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("VirtualnyDoklad", _virtualnyDoklad, value)
        End Set
    End Property

    Private _povinneHS As Boolean

    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "PovinneHS", "Povinné HS")>
    Public Property PovinneHS As Boolean
        Get
            Return _povinneHS
        End Get
        Set(value As Boolean)
            ' Like the LenNajcastejsiePlenenieDph setter, this one passes NameOf, so renaming the
            ' property keeps the notification name in step.
            SetPropertyValue(NameOf(PovinneHS), _povinneHS, value)
        End Set
    End Property

    Private _typWfs As tWfsTyp
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "TypWfs", "Typ schvaľovania")>
    Public Property TypWfs As tWfsTyp
        Get
            Return _typWfs
        End Get
        Set(value As tWfsTyp)
            SetPropertyValue(Of tWfsTyp)("TypWfs", _typWfs, value)
        End Set
    End Property

    ''' <summary>
    ''' ZaokruhlenieDokladu and ZaokruhlenieDokladuCM are separate settings of one enum, alongside
    ''' the two eZaokruhlenieMena properties near the top. None of these four setters changes any of
    ''' the others.
    ''' </summary>
    Private _zaokruhlenieDokladu As eSposobZaokruhleniaDokladu
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "ZaokruhlenieDokladu", "Zaokrúhlenie dokladu")>
    Public Property ZaokruhlenieDokladu As eSposobZaokruhleniaDokladu
        Get
            Return _zaokruhlenieDokladu
        End Get
        Set(value As eSposobZaokruhleniaDokladu)
            SetPropertyValue(Of eSposobZaokruhleniaDokladu)("ZaokruhlenieDokladu", _zaokruhlenieDokladu, value)
        End Set
    End Property

    Private _zaokruhlenieDokladuCM As eSposobZaokruhleniaDokladu
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "ZaokruhlenieDokladuCM", "Zaokrúhlenie CM")>
    Public Property ZaokruhlenieDokladuCM As eSposobZaokruhleniaDokladu
        Get
            Return _zaokruhlenieDokladuCM
        End Get
        Set(value As eSposobZaokruhleniaDokladu)
            SetPropertyValue(Of eSposobZaokruhleniaDokladu)("ZaokruhlenieDokladuCM", _zaokruhlenieDokladuCM, value)
        End Set
    End Property

    ''' <summary>
    ''' SkontoPercento, SkontoDni and SkontoDatum are stored independently with no range checks.
    ''' This class does not require SkontoDni to be set when SkontoPercento is non-zero.
    ''' </summary>
    Private _skontoPercento As Decimal
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "SkontoPercento", "Skonto percento")>
    Public Property SkontoPercento As Decimal
        Get
            Return _skontoPercento
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("SkontoPercento", _skontoPercento, value)
        End Set
    End Property

    Private _skontoDni As Integer
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "SkontoDni", "Skonto dní")>
    Public Property SkontoDni As Integer
        Get
            Return _skontoDni
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("SkontoDni", _skontoDni, value)
        End Set
    End Property

    Private _skontoDatum As eSkontoDatum
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "SkontoDatum", "Skonto – podľa dátumu")>
    <ShowInGrid(InGrid.Default)>
    Public Property SkontoDatum As eSkontoDatum
        Get
            Return _skontoDatum
        End Get
        Set(value As eSkontoDatum)
            SetPropertyValue(Of eSkontoDatum)("SkontoDatum", _skontoDatum, value)
        End Set
    End Property

    Private _poVybaveniObjMoznostZmenitOrg As Boolean
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "PoVybaveniObjMoznostZmenitOrg", "Po vybavení OBJ možnosť zmeniť organizáciu")>
    Public Property PoVybaveniObjMoznostZmenitOrg As Boolean
        Get
            Return _poVybaveniObjMoznostZmenitOrg
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("PoVybaveniObjMoznostZmenitOrg", _poVybaveniObjMoznostZmenitOrg, value)
        End Set
    End Property

    Private _vlastnaAdresa As tAdresa
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "VlastnaAdresa", "Vlastná adresa")>
    Public Property VlastnaAdresa As tAdresa
        Get
            Return _vlastnaAdresa
        End Get
        Set(value As tAdresa)
            SetPropertyValue(Of tAdresa)("VlastnaAdresa", _vlastnaAdresa, value)
        End Set
    End Property

    Private _KartaSkenovanieBlockov As tKarta
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "KartaSkenovanieBlockov", "Karta pre skenovanie bločkov")>
    Public Property KartaSkenovanieBlockov As tKarta
        Get
            Return _KartaSkenovanieBlockov
        End Get
        Set(value As tKarta)
            SetPropertyValue(Of tKarta)("KartaSkenovanieBlockov", _KartaSkenovanieBlockov, value)
        End Set
    End Property

    ''' <summary>
    ''' Another reference back to tDokladTyp; the setter accepts any value, including this same
    ''' object.
    ''' </summary>
    Private _dokladPreFV As tDokladTyp
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "DokladPreFV", "Doklad pre vytvorenie FV z FD")>
    Public Property DokladPreFV As tDokladTyp
        Get
            Return _dokladPreFV
        End Get
        Set(value As tDokladTyp)
            SetPropertyValue(Of tDokladTyp)("DokladPreFV", _dokladPreFV, value)
        End Set
    End Property

    Private _priUkladaniDokladuNerobitPrepocetSkladu As Boolean
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "PriUkladaniDokladuNerobitPrepocetSkladu", "Pri ukladaní dokladu nerobiť prepočet skladu")>
    Public Property PriUkladaniDokladuNerobitPrepocetSkladu As Boolean
        Get
            Return _priUkladaniDokladuNerobitPrepocetSkladu
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("PriUkladaniDokladuNerobitPrepocetSkladu", _priUkladaniDokladuNerobitPrepocetSkladu, value)
        End Set
    End Property

    Private _zaokruhlitBlocekPodlaFenrevelDokladu As Boolean
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "ZaokruhlitBlocekPodlaFenrevelDokladu", "Zaokrúhliť SHOP bloček podľa zdrojového FENREVEL dokladu")>
    Public Property ZaokruhlitBlocekPodlaFenrevelDokladu As Boolean
        Get
            Return _zaokruhlitBlocekPodlaFenrevelDokladu
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("ZaokruhlitBlocekPodlaFenrevelDokladu", _zaokruhlitBlocekPodlaFenrevelDokladu, value)
        End Set
    End Property

#End Region

#Region "Logika"
    ''' <summary>
    ''' Returns KodNazov, so for Kod "FA" and Nazov "Faktúra" the result is "FA Faktúra".
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return KodNazov
        End Get
    End Property

    ''' <summary>
    ''' The flag is read through Uow on every call, so the result follows the current shared
    ''' application data and nothing is cached on this object.
    ''' </summary>
    Public ReadOnly Property ZmenaSkladovejPozicie As Boolean
        Get
            ' The Kod test runs only when LorreRex is set; otherwise the result is always
            ' False. The comparison is exact, so a Kod with leading or trailing spaces does not
            ' match "250-ZSP".
            If Uow.AplikaciaData.SpolocneAppData.LorreRex Then
                Return Kod = "250-ZSP"
            Else
                Return False
            End If
        End Get
    End Property


#End Region

#Region "field-names interface"
    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' The instance is built on the first read and reused afterwards. Two first reads at
            ' the same moment can each build one, and the last assignment is the one kept.
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
    ''' <summary>
    ''' Shadows hides the base FieldsClass of the same name, so tDokladTyp.FieldsClass resolves to
    ''' this class. The no-argument constructor serves the root set returned by Fields. The String
    ''' constructor lets another type's FieldsClass nest this set under its own property path.
    ''' </summary>
    Public Shadows Class FieldsClass
        Inherits XpoEcoSunPlatnyOdDo.FieldsClass
        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
        ''' <summary>
        ''' Each member builds a new OperandProperty on every read, from GetNestedName and the
        ''' member's own name via NameOf. The criteria name therefore follows a rename of the member
        ''' here, not a rename of the persistent property it stands for.
        ''' </summary>
        Public ReadOnly Property EditForm() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(EditForm)))
            End Get
        End Property
        Public ReadOnly Property Kod() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(Kod)))
            End Get
        End Property
        Public ReadOnly Property Nazov() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(Nazov)))
            End Get
        End Property
        Public ReadOnly Property DPH() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(DPH)))
            End Get
        End Property
        Public ReadOnly Property DphVypocet() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(DphVypocet)))
            End Get
        End Property
        Public ReadOnly Property Zberna() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(Zberna)))
            End Get
        End Property
        ''' <summary>
        ''' Returns the related type's FieldsClass, built with this nested name, so members read
        ''' from it continue the path into tTypPohybu.
        ''' </summary>
        Public ReadOnly Property TypPohybu() As tTypPohybu.FieldsClass
            Get
                Return New tTypPohybu.FieldsClass(GetNestedName(NameOf(TypPohybu)))
            End Get
        End Property
        Public ReadOnly Property DruhUctDokladu() As tDruhUctDokladu.FieldsClass
            Get
                Return New tDruhUctDokladu.FieldsClass(GetNestedName(NameOf(DruhUctDokladu)))
            End Get
        End Property
        ''' <summary>
        ''' Typed as XPObjectBase.FieldsClass, so chaining after Ucet offers only the members that
        ''' class defines, not any that belong to tUcetAnalytika alone.
        ''' </summary>
        Public ReadOnly Property Ucet() As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName(NameOf(Ucet)))
            End Get
        End Property
        Public ReadOnly Property LogString() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(LogString)))
            End Get
        End Property
    End Class

#End Region


End Class
