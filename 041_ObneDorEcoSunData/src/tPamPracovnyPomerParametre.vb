' Stores one employment relationship's payroll parameters for a given Rok and Mesiac as an XPO
' persistent record, tied to its parent tPamPracovnyPomer through Rodic. Every property setter
' goes through SetPropertyValue, which reaches the OnChanged override. OnChanged may append the
' change to a per-user text file, then copy the new value into each later-period record of the
' same parent. OnSaving compares current values with GetOldValue and leaves one change code in
' lZmenaAnalytiky; OnSaved reads that code to have the parent type create a change record,
' optionally show a message, and commit the unit of work. FieldsClass turns property names into
' criteria operands for building queries.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Tools
Imports DevExpress.Xpo.DB.Helpers

Imports System.Runtime.CompilerServices
Imports DevExpress.Xpo.Metadata

''' <summary>
''' Tabuľka parametrov pracovného pomeru
''' </summary>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Uctovny_mzdovy), _
 NazovTabulky("Pracovný pomer parametre", "Pracovné pomery parametre"), _
 Aplikacia(eAplikaciaTyp.Mzdy)>
Public Class tPamPracovnyPomerParametre
    Inherits XpoEcoSunPlatnyOd


#Region "Aplikacne"

    ''' <summary>
    ''' Shared and NonPersistent, so this is one per-process value for the type and no database
    ''' column is created for it.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type

    ''' <summary>
    ''' Shared like EditForm; assigning it for one record changes it for every instance in the
    ''' process.
    ''' </summary>
    <NonPersistent()>
    Public Shared GridForm As Type


#End Region


    ''' <summary>
    ''' Records are bound to the EcoSun unit of work given here; the base class handles session
    ''' binding and any default initialisation.
    ''' </summary>
    Sub New(session As EcoSun.Data.UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub


#Region "Logika a valid"


    ''' <summary>
    ''' With Mesiac and Rodic, Rok identifies which period a record belongs to; OnChanged and
    ''' PocetDuplicit both match on these three members.
    ''' </summary>
    Private _rok As Integer

    ''' <summary>
    ''' Rok
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "Rok", "Rok"), Indexed>
    Public Property Rok() As Integer
        Get
            Return _rok
        End Get
        Set(ByVal value As Integer)
            ' SetPropertyValue stores the value and raises the XPO change notification that runs
            ' OnChanged; "Rok" is on OnChanged's excluded list, so changing the period is never
            ' copied to other records.
            SetPropertyValue(Of Integer)("Rok", _rok, value)
        End Set
    End Property

    ''' <summary>
    ''' Compared numerically in OnChanged's criteria, so it is expected to be a month number whose
    ''' order matches calendar order within one Rok.
    ''' </summary>
    Private _mesiac As Integer

    ''' <summary>
    ''' Mesiac
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "Mesiac", "Mesiac"), Indexed>
    Public Property Mesiac() As Integer
        Get
            Return _mesiac
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("Mesiac", _mesiac, value)
        End Set
    End Property


    ''' <summary>
    ''' Parent employment relationship; OnChanged filters on it, PocetDuplicit matches on its Oid,
    ''' and OnSaving/OnSaved read its Koniec, Zaciatok, DruhZamestnania and Zamestnanec.
    ''' </summary>
    Private _rodic As tPamPracovnyPomer

    ''' <summary>
    ''' Príslušný pracovný pomer
    ''' </summary>
    <Indexed, ShowInGrid, Association("PracPomer-Parametre", GetType(tPamPracovnyPomer)),
     DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "Rodic", "Rodič")>
    Public Property Rodic() As tPamPracovnyPomer
        Get
            Return _rodic
        End Get
        Set(ByVal value As tPamPracovnyPomer)
            ' The Association attribute makes this the many side of "PracPomer-Parametre", so XPO
            ' keeps the parent's matching collection in step when this reference changes.
            SetPropertyValue(Of tPamPracovnyPomer)("Rodic", _rodic, value)
        End Set
    End Property

    ''' <summary>
    ''' Plain reference to a planning calendar; nothing in this class reads it, and FieldsClass
    ''' exposes it as a nested field set so queries can reach the calendar's own members.
    ''' </summary>
    Private _planovaciKalendar As tPlanovacieKalendare

    ''' <summary>
    ''' Odkaz na plánovací kalendár
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "PlanovaciKalendar", "Plánovací kalendár")>
    Public Property PlanovaciKalendar() As tPlanovacieKalendare
        Get
            Return _planovaciKalendar
        End Get
        Set(ByVal value As tPlanovacieKalendare)
            SetPropertyValue(Of tPlanovacieKalendare)("PlanovaciKalendar", _planovaciKalendar, value)
        End Set
    End Property

    ''' <summary>
    ''' Weekly hours; OnSaving compares this with its old value to raise change code 5, but only for
    ''' a non-zero value and a parent whose DruhZamestnania code is "000".
    ''' </summary>
    Private _uvazokHodin As Decimal

    ''' <summary>
    ''' Úväzok (v hodinách)
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "UvazokHodin", "Úväzok hodín")>
    Public Property UvazokHodin() As Decimal
        Get
            Return _uvazokHodin
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("UvazokHodin", _uvazokHodin, value)
        End Set
    End Property

    ''' <summary>
    ''' Separate decimal from UvazokHodin; no code here keeps the two values in step or checks one
    ''' against the other.
    ''' </summary>
    Private _uvazokHodinZP As Decimal

    ''' <summary>
    ''' Úväzok (v hodinách) podľa ZP
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "UvazokHodinZP", "Úväzok podľa ZP")>
    Public Property UvazokHodinZP() As Decimal
        Get
            Return _uvazokHodinZP
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("UvazokHodinZP", _uvazokHodinZP, value)
        End Set
    End Property

    ''' <summary>
    ''' Reference to a tcisDruhRLFO entry, stored as a foreign key to that table.
    ''' </summary>
    Private _druhRLFO As tcisDruhRLFO
    ''' <summary>
    ''' Druh RLFO
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "DruhRLFO", "Druh RLFO")>
    Public Property DruhRLFO() As tcisDruhRLFO
        Get
            Return _druhRLFO
        End Get
        Set(ByVal value As tcisDruhRLFO)
            SetPropertyValue(Of tcisDruhRLFO)("DruhRLFO", _druhRLFO, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(2) limits the column to two characters, enough for a two-letter country code; longer
    ''' values do not fit the column.
    ''' </summary>
    Private _vykonPraceStat As String

    ''' <summary>
    ''' Stat vykonu prace (ISO kod)
    ''' </summary>
    <Size(2), ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "VykonPraceStat", "Výkon práce v štáte")>
    Public Property VykonPraceStat() As String
        Get
            Return _vykonPraceStat
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("VykonPraceStat", _vykonPraceStat, value)
        End Set
    End Property

    ''' <summary>
    ''' OnSaving compares this flag with its old value; any toggle on an existing record of a
    ''' running employment yields change code 20.
    ''' </summary>
    Private _vynimkaStudent As Boolean

    ''' <summary>
    ''' vynimkaStudent
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "VynimkaStudent", "Výnimka študent")>
    Public Property VynimkaStudent() As Boolean
        Get
            Return _vynimkaStudent
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("VynimkaStudent", _vynimkaStudent, value)
        End Set
    End Property


    ''' <summary>
    ''' Toggling this on an existing record yields code 21, the last check in OnSaving, so it
    ''' overrides every other change code in the same save.
    ''' </summary>
    Private _oOPRodica As Boolean

    ''' <summary>
    ''' OOP rodiča
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "OOPRodica", "OOP Rodiča")>
    Public Property OOPRodica() As Boolean
        Get
            Return _oOPRodica
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("OOPRodica", _oOPRodica, value)
        End Set
    End Property


    ''' <summary>
    ''' This flag and the fund flags after it are independent Booleans; nothing in this class
    ''' derives one from another or checks them against FondyPevneNastavenie.
    ''' </summary>
    Private _zdravotne As Boolean

    ''' <summary>
    ''' Považuje sa zdravotné poistenie za platiteľa odvodov
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "Zdravotne", "Zdravotné")>
    Public Property Zdravotne() As Boolean
        Get
            Return _zdravotne
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("Zdravotne", _zdravotne, value)
        End Set
    End Property

    Private _nemocenske As Boolean

    ''' <summary>
    ''' Považuje sa nemocenské poistenie za platiteľa odvodov
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "Nemocenske", "Nemocenské")>
    Public Property Nemocenske() As Boolean
        Get
            Return _nemocenske
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("Nemocenske", _nemocenske, value)
        End Set
    End Property

    Private _starobne As Boolean

    ''' <summary>
    ''' Považuje sa starobné poistenie za platiteľa odvodov
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "Starobne", "Starobné")>
    Public Property Starobne() As Boolean
        Get
            Return _starobne
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("Starobne", _starobne, value)
        End Set
    End Property

    Private _invalidne As Boolean

    ''' <summary>
    ''' Považuje sa invalidné poistenie za platiteľa odvodov
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "Invalidne", "Invalidné")>
    Public Property Invalidne() As Boolean
        Get
            Return _invalidne
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("Invalidne", _invalidne, value)
        End Set
    End Property

    Private _vNezamestnanosti As Boolean

    ''' <summary>
    ''' Považuje sa poistenie v nezamestnanosti za platiteľa odvodov
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "VNezamestnanosti", "V nezamestnanosti")>
    Public Property VNezamestnanosti() As Boolean
        Get
            Return _vNezamestnanosti
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("VNezamestnanosti", _vNezamestnanosti, value)
        End Set
    End Property

    ''' <summary>
    ''' The field name differs in style from its siblings, but the property name passed to
    ''' SetPropertyValue is what change notification and OnChanged see.
    ''' </summary>
    Private _PfPodpory As Boolean

    ''' <summary>
    ''' Považuje sa fond finančnej podpory za platiteľa odvodov
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "PfPodpory", "Finančnej podpory")>
    Public Property PfPodpory() As Boolean
        Get
            Return _PfPodpory
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("PfPodpory", _PfPodpory, value)
        End Set
    End Property

    Private _urazove As Boolean

    ''' <summary>
    ''' Považuje sa poistenie proti pracovným úrazom a chorobám z povolania za platiteľa odvodov
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "Urazove", "Úrazové")>
    Public Property Urazove() As Boolean
        Get
            Return _urazove
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("Urazove", _urazove, value)
        End Set
    End Property

    Private _rezervnyFond As Boolean

    ''' <summary>
    ''' Považuje sa rezervný fond za platiteľa odvodov
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "RezervnyFond", "Rezervný fond")>
    Public Property RezervnyFond() As Boolean
        Get
            Return _rezervnyFond
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("RezervnyFond", _rezervnyFond, value)
        End Set
    End Property

    Private _garancne As Boolean

    ''' <summary>
    ''' Považuje sa garančné poistenie za platiteľa odvodov
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "Garancne", "Garančné")>
    Public Property Garancne() As Boolean
        Get
            Return _garancne
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("Garancne", _garancne, value)
        End Set
    End Property


    ''' <summary>
    ''' Použiť pevné nastavenie uvádzaných fondov pre platenie poistného
    ''' </summary>
    Private _fondyPevneNastavenie As Boolean

    ''' <summary>
    ''' Použiť pevné nastavenie uvádzaných fondov pre platenie poistného
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "FondyPevneNastavenie", "Pevné nastavenie poistenia")>
    Public Property FondyPevneNastavenie() As Boolean
        Get
            ' Nothing in this class checks the fund flags above against this flag; any link
            ' between them is made by the code that reads them.
            Return _fondyPevneNastavenie
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("FondyPevneNastavenie", _fondyPevneNastavenie, value)
        End Set
    End Property

    Private _uplatnitBonus As Boolean

    ''' <summary>
    ''' Existec možnosť vypnutia uplatňovania zamestnaneckého bonusu
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "UplatnitBonus", "Uplatniť daňový bónus")>
    Public Property UplatnitBonus() As Boolean
        Get
            ' Stored as given; any effect on the bonus depends on the code that reads this flag.
            Return _uplatnitBonus
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("UplatnitBonus", _uplatnitBonus, value)
        End Set
    End Property

    Private _uplatnitNezdanitelneMinimum As Boolean

    ''' <summary>
    ''' Existec možnosť vypnutia uplatňovania nezdaniteľného minimumu
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "UplatnitNezdanitelneMinimum", "Nezdaniteľné minimum")>
    Public Property UplatnitNezdanitelneMinimum() As Boolean
        Get
            Return _uplatnitNezdanitelneMinimum
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("UplatnitNezdanitelneMinimum", _uplatnitNezdanitelneMinimum, value)
        End Set
    End Property

    ''' <summary>
    ''' Integer with no range check in the setter, so any value the caller assigns is persisted.
    ''' </summary>
    Private _stupenNarocnosti As Integer

    ''' <summary>
    ''' Stupeň ťažkých intelekt., fyz.pracovn., nervových, zmyslových a psychických podmienok
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "StupenNarocnosti", "Stupeň náročnosti")>
    Public Property StupenNarocnosti() As Integer
        Get
            Return _stupenNarocnosti
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("StupenNarocnosti", _stupenNarocnosti, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as the underlying value of enumDruhPracovnehoPomeru.
    ''' </summary>
    Private _druhPracovnehoPomeru As enumDruhPracovnehoPomeru

    ''' <summary>
    ''' Druh pracovného pomeru
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "DruhPracovnehoPomeru", "Druh prac. pomeru")>
    Public Property DruhPracovnehoPomeru() As enumDruhPracovnehoPomeru
        Get
            Return _druhPracovnehoPomeru
        End Get
        Set(ByVal value As enumDruhPracovnehoPomeru)
            SetPropertyValue(Of enumDruhPracovnehoPomeru)("DruhPracovnehoPomeru", _druhPracovnehoPomeru, value)
        End Set
    End Property

    ''' <summary>
    ''' Reference object; the contract number and contribution amount below are stored separately
    ''' and are not checked against it.
    ''' </summary>
    Private _pamSOLLATRA As tSOLLATRA

    ''' <summary>
    ''' Identifikačné číselo DDS
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "PamSOLLATRA", "SOLLATRA")>
    Public Property PamSOLLATRA() As tSOLLATRA
        Get
            Return _pamSOLLATRA
        End Get
        Set(ByVal value As tSOLLATRA)
            SetPropertyValue(Of tSOLLATRA)("PamSOLLATRA", _pamSOLLATRA, value)
        End Set
    End Property

    Private _pamSOLLATRACisloZmluvy As String

    ''' <summary>
    ''' Číslo zmluvy pri dôchodkovom sporení
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "PamSOLLATRACisloZmluvy", "Číslo zmluvy SOLLATRA")>
    Public Property PamSOLLATRACisloZmluvy() As String
        Get
            Return _pamSOLLATRACisloZmluvy
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("PamSOLLATRACisloZmluvy", _pamSOLLATRACisloZmluvy, value)
        End Set
    End Property

    ''' <summary>
    ''' Decimal amount with no sign or range check.
    ''' </summary>
    Private _pamSOLLATRAVyskaPrispevku As Decimal

    ''' <summary>
    ''' Výška príspevku SOLLATRA
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "PamSOLLATRAVyskaPrispevku", "Výška príspevku SOLLATRA")>
    Public Property PamSOLLATRAVyskaPrispevku() As Decimal
        Get
            Return _pamSOLLATRAVyskaPrispevku
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PamSOLLATRAVyskaPrispevku", _pamSOLLATRAVyskaPrispevku, value)
        End Set
    End Property

    ''' <summary>
    ''' OnSaving compares this with its old value; a change on an existing record of a running
    ''' employment yields code 6.
    ''' </summary>
    Private _naUcet As Boolean

    ''' <summary>
    ''' Prenos mzdy na účet
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "NaUcet", "Zasielať mzdu na účet")>
    Public Property NaUcet() As Boolean
        Get
            Return _naUcet
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("NaUcet", _naUcet, value)
        End Set
    End Property

    Private _zalohaNaUcet As Boolean

    ''' <summary>
    ''' Zaslať zalohu mzdy na účet
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "ZalohaNaUcet", "Zasielať zálohu na účet")>
    Public Property ZalohaNaUcet() As Boolean
        Get
            Return _zalohaNaUcet
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("ZalohaNaUcet", _zalohaNaUcet, value)
        End Set
    End Property

    ''' <summary>
    ''' Also read by the HSVyplMiesto alias, which uses the referenced object's Cislo.
    ''' </summary>
    Private _hs As tHS

    ''' <summary>
    ''' Hospodárske stredisko
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "HS", "Hospodárske stredisko")>
    Public Property HS() As tHS
        Get
            Return _hs
        End Get
        Set(ByVal value As tHS)
            SetPropertyValue(Of tHS)("HS", _hs, value)
        End Set
    End Property

    ''' <summary>
    ''' Builds a label from the trimmed HS.Cislo, a slash and VyplatneMiesto padded on the left with
    ''' spaces to three characters; for Cislo " 12 " and VyplatneMiesto 5 the result is "12/  5".
    ''' PadLeft only pads, so 1234 appears whole.
    ''' </summary>
    <PersistentAlias("Concat(Trim(HS.Cislo),'/',PadLeft(ToStr(VyplatneMiesto),3,' '))"),
    DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "HSVyplMiesto", "HS a výplatné miesto"),
    ShowInGrid>
    ReadOnly Property HSVyplMiesto() As String
        Get
            ' EvaluateAlias runs the PersistentAlias expression against this object in memory; in
            ' server-side criteria the same alias can be used as a column.
            Return CType(EvaluateAlias("HSVyplMiesto"), String)
        End Get
    End Property

    Private _pripStazeneProstredieSadzba As Decimal

    ''' <summary>
    ''' Percento príplatku za sťažené prostredie
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "PripStazeneProstredieSadzba", "Príplatok sťažené prostredie")>
    Public Property PripStazeneProstredieSadzba() As Decimal
        Get
            Return _pripStazeneProstredieSadzba
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PripStazeneProstredieSadzba", _pripStazeneProstredieSadzba, value)
        End Set
    End Property

    ''' <summary>
    ''' The field name spelling differs from the property name, but only "PrispevokOdbody" is used
    ''' for notifications, criteria and FieldsClass.
    ''' </summary>
    Private _prispevokOdbory As Boolean

    ''' <summary>
    ''' Príplatok na odbory
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "PrispevokOdbody", "Príspevok odbody")>
    Public Property PrispevokOdbody() As Boolean
        Get
            Return _prispevokOdbory
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("PrispevokOdbody", _prispevokOdbory, value)
        End Set
    End Property

    ''' <summary>
    ''' Drives the 1/0 category properties such as Jednicovy and THP, which compare its Kategoria.
    ''' </summary>
    Private _pracovnaFunkcia As tCisPracFunkciaPam

    ''' <summary>
    ''' Pracovná funkcia
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "PracovnaFunkcia", "Pracovná funkcia")>
    Public Property PracovnaFunkcia() As tCisPracFunkciaPam
        Get
            Return _pracovnaFunkcia
        End Get
        Set(ByVal value As tCisPracFunkciaPam)
            SetPropertyValue(Of tCisPracFunkciaPam)("PracovnaFunkcia", _pracovnaFunkcia, value)
        End Set
    End Property

    ''' <summary>
    ''' Integer that HSVyplMiesto converts to text and left-pads to three characters.
    ''' </summary>
    Private _vyplatneMiesto As Integer

    ''' <summary>
    ''' Výplatné miesto
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "VyplatneMiesto", "Výplatné miesto")>
    Public Property VyplatneMiesto() As Integer
        Get
            Return _vyplatneMiesto
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("VyplatneMiesto", _vyplatneMiesto, value)
        End Set
    End Property


    ''' <summary>
    ''' Uplatniť odpočítateľnú položku pre ZP
    ''' </summary>
    Private _uplatOdpocPolozkaZP As Boolean

    ''' <summary>
    ''' Uplatniť odpočítateľnú položku pre ZP
    ''' </summary>
    <ShowInGrid,
     DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "UplatOdpocPolozkaZP", "Uplatniť OP pre ZP")>
    Public Property UplatOdpocPolozkaZP() As Boolean
        Get
            Return _uplatOdpocPolozkaZP
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("UplatOdpocPolozkaZP", _uplatOdpocPolozkaZP, value)
        End Set
    End Property

    ''' <summary>
    ''' OnSaving yields code 7 and sets OznamenieOZmeneUctu only when both the old and new account
    ''' references are non-null and their Oids differ.
    ''' </summary>
    Private _bankovyUcet As tBankovyUcet

    ''' <summary>
    ''' Bankový účet
    ''' </summary>
    <ShowInGridAttribute(Not (InGrid.NovaTabulka Or InGrid.PoLoadingIn)), DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "BankovyUcet", "Bankový účet")>
    Public Property BankovyUcet() As tBankovyUcet
        Get
            Return _bankovyUcet
        End Get
        Set(ByVal value As tBankovyUcet)
            SetPropertyValue(Of tBankovyUcet)("BankovyUcet", _bankovyUcet, value)
        End Set
    End Property

    ''' <summary>
    ''' String with no Size attribute, so its column length comes from the XPO default.
    ''' </summary>
    Private _bankovyUcetVS As String
    ''' <summary>
    ''' Variabilný symbol
    ''' </summary>
    <ShowInGridAttribute(Not (InGrid.NovaTabulka Or InGrid.PoLoadingIn)), DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "BankovyUcetVS", "Variabilný symbol")>
    Public Property BankovyUcetVS() As String
        Get
            Return _bankovyUcetVS
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("BankovyUcetVS", _bankovyUcetVS, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as the underlying value of enumDruhOdmenovaniaDohody.
    ''' </summary>
    Private _odmenovanieDohody As enumDruhOdmenovaniaDohody

    ''' <summary>
    ''' Spôsob odmeňovania dohody
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "OdmenovanieDohody", "Spôsob odmeňovania dohody")>
    Public Property OdmenovanieDohody() As enumDruhOdmenovaniaDohody
        Get
            Return _odmenovanieDohody
        End Get
        Set(ByVal value As enumDruhOdmenovaniaDohody)
            SetPropertyValue(Of enumDruhOdmenovaniaDohody)("OdmenovanieDohody", _odmenovanieDohody, value)
        End Set
    End Property

    Private _m1_090 As Decimal

    ''' <summary>
    ''' Percento z odmeny za celé obdobie výkonu práce
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "M1_090", "% odmeny za obdobie")>
    Public Property M1_090() As Decimal
        Get
            ' Decimal percentage with no range check; 10 means ten percent only if the readers
            ' treat it that way.
            Return _m1_090
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("M1_090", _m1_090, value)
        End Set
    End Property

    ''' <summary>
    ''' Boolean with no link in this class to VykonPraceStat.
    ''' </summary>
    Private _podlaZahrLegislativy As Boolean

    ''' <summary>
    ''' Výkon práce v zahraničí, podľa zahraničnej legislatívy
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "PodlaZahrLegislativy", "Podľa zahr. legislativy")>
    Public Property PodlaZahrLegislativy() As Boolean
        Get
            Return _podlaZahrLegislativy
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("PodlaZahrLegislativy", _podlaZahrLegislativy, value)
        End Set
    End Property


    ''' <summary>
    ''' Vracia počet duplicit
    ''' </summary>
    <ShowInGrid>
    <PersistentAlias("[<tPamPracovnyPomerParametre>][^.Rodic.Oid = Rodic.Oid And ^.Mesiac = Mesiac And ^.Rok = Rok].Count() - 1")>
    <DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "PocetDuplicit", "Počet duplicitných parametrov")>
    Public ReadOnly Property PocetDuplicit As Integer
        Get
            ' The alias counts every record of this type with the same Rodic Oid, Mesiac and Rok,
            ' where ^ refers to this record, then subtracts one for the record itself. If three
            ' records share those values, each shows 2; a unique record shows 0.
            Return CType(EvaluateAlias("PocetDuplicit"), Integer)
        End Get
    End Property

    ''' <summary>
    ''' Returns 1 or 0 instead of a Boolean, so summing this column over grid rows gives the number
    ''' of matching records.
    ''' </summary>
    <ShowInGrid>
    <DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "Jednicovy", "Jednicový zamestnanec")>
    Public ReadOnly Property Jednicovy As Integer
        Get
            ' A record with no PracovnaFunkcia gives 0 for every category property, so it is
            ' counted in none of them.
            If PracovnaFunkcia Is Nothing Then Return 0
            ' IIf evaluates both branches and returns Object; the 1 or 0 is converted to Integer
            ' on return.
            Return IIf(PracovnaFunkcia.Kategoria = enumKategoriaCinnostPam.Jednicoví_zamestnanci, 1, 0)
        End Get
    End Property

    ''' <summary>
    ''' Same 1/0 pattern as Jednicovy, for the Réžijní_zamestnanci category.
    ''' </summary>
    <ShowInGrid>
    <DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "Rezijny", "Režijny zamestnanec")>
    Public ReadOnly Property Rezijny As Integer
        Get
            If PracovnaFunkcia Is Nothing Then Return 0
            Return IIf(PracovnaFunkcia.Kategoria = enumKategoriaCinnostPam.Réžijní_zamestnanci, 1, 0)
        End Get
    End Property

    ''' <summary>
    ''' Same 1/0 pattern, for THP_zamestnanci; a record matches at most one category because
    ''' Kategoria holds one value.
    ''' </summary>
    <ShowInGrid>
    <DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "THP", "THP zamestnanec")>
    Public ReadOnly Property THP As Integer
        Get
            If PracovnaFunkcia Is Nothing Then Return 0
            Return IIf(PracovnaFunkcia.Kategoria = enumKategoriaCinnostPam.THP_zamestnanci, 1, 0)
        End Get
    End Property

    ''' <summary>
    ''' Same 1/0 pattern, for Pomocný_obslužný_personál.
    ''' </summary>
    <ShowInGrid>
    <DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "POP", "Pom. obsl. zamestnanec")>
    Public ReadOnly Property POP As Integer
        Get
            If PracovnaFunkcia Is Nothing Then Return 0
            Return IIf(PracovnaFunkcia.Kategoria = enumKategoriaCinnostPam.Pomocný_obslužný_personál, 1, 0)
        End Get
    End Property

    ''' <summary>
    ''' Same 1/0 pattern, for Réžijní_nevýrobná_činnosť; kept separate from Rezijny, so summing both
    ''' counts each category once.
    ''' </summary>
    <ShowInGrid>
    <DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "RezijnyNC", "Režijny NČ zamestnanec")>
    Public ReadOnly Property RezijnyNC As Integer
        Get
            If PracovnaFunkcia Is Nothing Then Return 0
            Return IIf(PracovnaFunkcia.Kategoria = enumKategoriaCinnostPam.Réžijní_nevýrobná_činnosť, 1, 0)
        End Get
    End Property

    ''' <summary>
    ''' Same 1/0 pattern, for THP_nevýrobná_činnosť.
    ''' </summary>
    <ShowInGrid>
    <DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "THP_NC", "THP NČ zamestnanec")>
    Public ReadOnly Property THP_NC As Integer
        Get
            If PracovnaFunkcia Is Nothing Then Return 0
            Return IIf(PracovnaFunkcia.Kategoria = enumKategoriaCinnostPam.THP_nevýrobná_činnosť, 1, 0)
        End Get
    End Property

    ''' <summary>
    ''' Same 1/0 pattern, for POP_nevýrobná_činnosť.
    ''' </summary>
    <ShowInGrid>
    <DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "POP_NC", "POP NČ zamestnanec")>
    Public ReadOnly Property POP_NC As Integer
        Get
            If PracovnaFunkcia Is Nothing Then Return 0
            Return IIf(PracovnaFunkcia.Kategoria = enumKategoriaCinnostPam.POP_nevýrobná_činnosť, 1, 0)
        End Get
    End Property

    ''' <summary>
    ''' Same 1/0 pattern, for the Učni category.
    ''' </summary>
    <ShowInGrid>
    <DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "Ucni", "Učen")>
    Public ReadOnly Property Ucni As Integer
        Get
            If PracovnaFunkcia Is Nothing Then Return 0
            Return IIf(PracovnaFunkcia.Kategoria = enumKategoriaCinnostPam.Učni, 1, 0)
        End Get
    End Property

    ''' <summary>
    ''' Policajt/príslušník obecnej/mestis. polície podľa § 51 zákona č. 564/2001 Z.z./Zamestnanie u fyzickej osoby
    ''' </summary>
    Private _obecPolicajt As Boolean

    ''' <summary>
    ''' Policajt/príslušník obecnej/mestis. polície podľa § 51 zákona č. 564/2001 Z.z./Zamestnanie u fyzickej osoby
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "ObecPolicajt", "Policajt obce/mesta")>
    Public Property ObecPolicajt() As Boolean
        Get
            ' Plain persisted flag; no logic in this class reads it.
            Return _obecPolicajt
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("ObecPolicajt", _obecPolicajt, value)
        End Set
    End Property

    ''' <summary>
    ''' Poberá finančný príspevok
    ''' </summary>
    Private _poberaFinancnyPrispevok As Boolean

    ''' <summary>
    ''' Poberá finančný príspevok
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "PoberaFinancnyPrispevok", "Poberá finančný príspevok")>
    Public Property PoberaFinancnyPrispevok() As Boolean
        Get
            Return _poberaFinancnyPrispevok
        End Get
        Set(ByVal value As Boolean)
            ' Like every persisted setter here, goes through OnChanged, so a change is also copied
            ' to later periods of the same parent.
            SetPropertyValue(Of Boolean)("PoberaFinancnyPrispevok", _poberaFinancnyPrispevok, value)
        End Set
    End Property

    ''' <summary>
    ''' Spôsob stravovania pre poberané príspevky na stravovanie
    ''' </summary>
    Private _prispevokNaStravuSposob As enumSposobStravovania

    ''' <summary>
    ''' Spôsob stravovania pre poberané príspevky na stravovanie
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "PrispevokNaStravuSposob", "Spôsob príspevku na stravu")>
    Public Property PrispevokNaStravuSposob() As enumSposobStravovania
        Get
            ' Stored as the underlying value of enumSposobStravovania.
            Return _prispevokNaStravuSposob
        End Get
        Set(ByVal value As enumSposobStravovania)
            SetPropertyValue(Of enumSposobStravovania)("PrispevokNaStravuSposob", _prispevokNaStravuSposob, value)
        End Set
    End Property

    Private _pozastavPredcasDoch As Boolean
    ''' <summary>
    ''' Pozastavené vyplácanie predčasného dôchodku
    ''' </summary>
    <ShowInGrid(Not (InGrid.NovaTabulka Or InGrid.PoLoadingIn)),
     DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "PozastavPredcasDoch", "Pozastavené vyplácanie predčasného dôchodku")>
    Public Property PozastavPredcasDoch() As Boolean
        Get
            ' Same ShowInGrid flag combination as BankovyUcet; this only affects grid display, not
            ' persistence.
            Return _pozastavPredcasDoch
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("PozastavPredcasDoch", _pozastavPredcasDoch, value)
        End Set
    End Property

    ''' <summary>
    ''' pracujePocasRD
    ''' </summary>
    Private _pracujePocasRD As Boolean
    ''' <summary>
    ''' pracujePocasRD
    ''' </summary>
    <ShowInGrid(Not (InGrid.NovaTabulka Or InGrid.PoLoadingIn)),
     DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "PracujePocasRD", "PP počas RD")>
    Public Property PracujePocasRD() As Boolean
        Get
            ' Plain persisted flag with no related logic in this class.
            Return _pracujePocasRD
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("PracujePocasRD", _pracujePocasRD, value)
        End Set
    End Property


    ''' <summary>
    ''' OnSaving raises code 4 when this differs from its old value, but only for a non-empty value
    ''' on an existing record; an empty value never produces the code.
    ''' </summary>
    Private _miestoVykonuPrace As String

    ''' <summary>
    ''' Miesto výkonu práce
    ''' </summary>
    <ShowInGrid(Not (InGrid.NovaTabulka Or InGrid.PoLoadingIn)),
     DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "MiestoVykonuPrace", "Miesto výkonu práce")>
    Public Property MiestoVykonuPrace() As String
        Get
            Return (_miestoVykonuPrace)
        End Get
        Set(ByVal value As String)
            ' The getter's parentheses have no effect; the value is returned exactly as stored.
            SetPropertyValue(Of String)("MiestoVykonuPrace", _miestoVykonuPrace, value)
        End Set
    End Property

    ''' <summary>
    ''' Krátenie náhrady mzdy pri NČ
    ''' </summary>
    Private _kratenieNCZD As Boolean

    ''' <summary>
    ''' Krátenie náhrady mzdy pri NČ
    ''' </summary>
    <ShowInGrid(Not (InGrid.NovaTabulka Or InGrid.PoLoadingIn)),
     DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "KratenieNCZD", "Krátenie NČZD")>
    Public Property KratenieNCZD() As Boolean
        Get
            Return _kratenieNCZD
        End Get

        Set(ByVal value As Boolean)
            ' Plain persisted flag; like the others, changes to it are copied to later periods by
            ' OnChanged.
            SetPropertyValue(Of Boolean)("KratenieNCZD", _kratenieNCZD, value)
        End Set
    End Property

    ''' <summary>
    ''' Osamelý rodič
    ''' </summary>
    Private _osamelyRodic As Boolean

    ''' <summary>
    ''' Osamelý rodič
    ''' </summary>
    <ShowInGrid(Not (InGrid.NovaTabulka Or InGrid.PoLoadingIn)),
     DXDisplayName(GetType(tPamPracovnyPomerParametre), "EcoSunDataRes", "OsamelyRodic", "Osamelý rodič")>
    Public Property OsamelyRodic() As Boolean
        Get
            Return _osamelyRodic
        End Get
        Set(ByVal value As Boolean)
            ' Plain persisted flag with no related logic in this class.
            SetPropertyValue(Of Boolean)("OsamelyRodic", _osamelyRodic, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns an empty string instead of the base class's text for this type.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Created lazily by Fields on first access and then shared by all callers.
    ''' </summary>
    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' Shadows hides the inherited Fields, so tPamPracovnyPomerParametre.Fields returns this type's
    ''' FieldsClass with the extra operands.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields() As FieldsClass
        Get
            If Object.ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Runs for every property change raised through SetPropertyValue, including changes to records
    ''' loaded by the loop below.
    ''' </summary>
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        ' The base call comes first so XPO change tracking is done before any of the early returns
        ' below.
        MyBase.OnChanged(propertyName, oldValue, newValue)

        ' When application logic is switched off, both the file log and the copying to later
        ' periods are skipped.
        If AplikacnaLogikaVypnuta Then Return

        ' This global flag gates the copying to later periods as well as the file log; with it
        ' off, a change stays on this record alone.
        If Not GlobalData.WriteLogGlobal Then Return

        ' Collects "month/year" labels of the later records the loop below changes.
        Dim lPrepocitaneMesiaceRoky As List(Of String) = New List(Of String)
        ' System, audit and key members that must not be logged or copied; copying Mesiac, Rok or
        ' Rodic would rewrite the identity of later records, and Oid or GCRecord would corrupt
        ' them.
        Dim columns = New List(Of String)
        columns.Add("OptimisticLockField")
        columns.Add("OptimisticLockFieldInDataLayer")
        columns.Add("LogDatumVytvorenia")
        columns.Add("LogDatumZmeny")
        columns.Add("LogVytvorilLogin")
        columns.Add("LogZmenilLogin")
        columns.Add("PlatnostOd")
        columns.Add("Oid")
        columns.Add("GCRecord")
        columns.Add("Mesiac")
        columns.Add("Rok")
        columns.Add("Rodic")
        ' A missing oAplikaciaData also ends the method here, so the copying below needs it even
        ' though it does not use it.
        If columns.Contains(propertyName) Or oAplikaciaData Is Nothing Then
            Return
        End If

        ' Only the file log needs a current user; without one, the method goes straight on to the
        ' copying below.
        If oAplikaciaData.AktualnyUzivatel IsNot Nothing Then

            ' Builds a per-user directory path named after the current login.
            Dim path = oAplikaciaData.Cesty.UsersDir("TimeParameters", False, oAplikaciaData.AktualnyUzivatel.LoginMeno, "", False)

            ' The log line is written only when AdresarKontrolaVytvor returns True for the
            ' directory.
            If Subory.AdresarKontrolaVytvor(path, True) Then
                ' The True argument opens the file in append mode, so each change adds a line.
                Dim writer As IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(IO.Path.Combine(path, "ZoznamPoliPoZmeneParametrov.txt"), True)
                ' Writes time, Oid, property name, old value and new value, separated by five
                ' spaces; a Nothing value adds nothing, so changing UvazokHodin from 40 to 37.5 on
                ' Oid 57 ends "57     UvazokHodin     40     37.5".
                writer.Write(Now.ToString + "     " + Oid.ToString + "     " + propertyName + "     " + If(oldValue Is Nothing, Nothing, oldValue.ToString) + "     " + If(newValue Is Nothing, Nothing, newValue.ToString))
                writer.WriteLine()
                writer.Close()
            End If
        End If


        ' Later records are visited newest first: descending by Rok, then by Mesiac within a year.
        Dim sortCollection As New SortingCollection
        sortCollection.Add(New SortProperty("Rok", DevExpress.Xpo.DB.SortingDirection.Descending))
        sortCollection.Add(New SortProperty("Mesiac", DevExpress.Xpo.DB.SortingDirection.Descending))

        ' Selects this parent's records from later periods: for Mesiac 4 in year Y, months 5 to 12
        ' of Y and every month of later years; month 4 itself and earlier periods are not touched.
        Dim xpcAll As New XPCollectionSun(CType(Uow, Session), GetType(tPamPracovnyPomerParametre), _
                                          CriteriaOperator.Parse("((Mesiac > ? And Rok = ?) Or Rok > ?) And Rodic = ?", Mesiac, Rok, Rok, Rodic))
        xpcAll.Sorting = sortCollection

        ' Items are loaded into the same Uow, so their changes stay in that session until it is
        ' committed, for example by OnSaved.
        For Each item As tPamPracovnyPomerParametre In xpcAll
            ' Compares string forms; VB treats a Nothing string as equal to "", so a change
            ' between Nothing and an empty value is not copied, while decimal 40 and 40.0 produce
            ' different strings and are copied.
            If item.GetMemberValue(propertyName)?.ToString <> newValue?.ToString Then
                ' SetMemberValue writes the new value into the later record by member name.
                item.SetMemberValue(propertyName, newValue)
                lPrepocitaneMesiaceRoky.Add(item.Mesiac.ToString + "/" + item.Rok.ToString)
            End If
        Next
    End Sub


#End Region

#Region "Save"
    ''' <summary>
    ''' Only OnSaving sets this, when the bank account reference changes, and nothing in this class
    ''' resets it.
    ''' </summary>
    Private OznamenieOZmeneUctu As Boolean = False
    ''' <summary>
    ''' First day of the current processing period; rebuilt on each OnSaving and used there and in
    ''' OnSaved.
    ''' </summary>
    Private lDatumZmenyAnalyt As Date
    ''' <summary>
    ''' Change code passed from OnSaving to OnSaved: 0 means no tracked change, otherwise 4, 5, 6,
    ''' 7, 20 or 21.
    ''' </summary>
    Private lZmenaAnalytiky As Integer = 0

    ''' <summary>
    ''' The checks run in a fixed order and each match overwrites the code, so only the last one
    ''' survives. If NaUcet and OOPRodica change in one save, the code is 21, not 6.
    ''' </summary>
    Protected Overrides Sub OnSaving()

#Region "Zmena analytiky"

        ' Built from ROT.AppRok.Rok and ROT.Obdobie as the month; an Obdobie outside 1 to 12 makes
        ' the Date constructor throw.
        lDatumZmenyAnalyt = New Date(CInt(Uow.AplikaciaData.ROT.AppRok.Rok), Uow.AplikaciaData.ROT.Obdobie, 1, 0, 0, 0)
        ' Reset on every save so a code from an earlier save cannot reach OnSaved.
        lZmenaAnalytiky = 0

        ' Uchovávam si či došlo
        '1. Zmene miesto výkonu práce                               4
        '2. Zmene skutočný úväzok hodin vo firme                    5
        '3. Zmene spôsobu výplateného mzdy                          6
        '4. Zmene bankového účtu                                    7
        '5. Zmene výnimky study stávnik pre pracovný pomer          20
        '6. Zmene výnimky OOP pre pracovný pomer pre rodiča         21


        ' Miesto vykonu prace
        If (Not NovyZaznam AndAlso Not String.IsNullOrEmpty(MiestoVykonuPrace)) AndAlso (Rodic?.Koniec Is Nothing OrElse Rodic?.Koniec = Date.MinValue OrElse Rodic?.Koniec >= lDatumZmenyAnalyt) Then
            'ak ešte nie je MiestoVykonuPrace stanovené, takže string je Empty, tak to nebudem posudzovať ako zmenu. Prvé nastavenie sa ignoruje
            If String.IsNullOrEmpty(MiestoVykonuPrace) OrElse CStr(GetOldValue("MiestoVykonuPrace")) <> MiestoVykonuPrace Then
                ' Reached only for an existing record whose parent has no end, a MinValue end, or
                ' an end on or after lDatumZmenyAnalyt, and whose value differs from the old one.
                lZmenaAnalytiky = 4
            End If
        End If


        'Studijná vynimka
        If Not NovyZaznam AndAlso UvazokHodin <> 0 AndAlso (Rodic?.Koniec Is Nothing OrElse Rodic?.Koniec = Date.MinValue OrElse Rodic?.Koniec >= lDatumZmenyAnalyt) Then
            ' Only parents whose DruhZamestnania code is the string "000" are checked; any other
            ' code, or a missing parent or employment type, skips the hours check.
            If Rodic?.DruhZamestnania?.DruhZamestnania = "000" Then
                If UvazokHodin = 0 OrElse CDec(GetOldValue("UvazokHodin")) <> UvazokHodin Then
                    ' For example, old hours 40 and new hours 20 give code 5; CDec turns a Nothing
                    ' old value into 0, so it also differs from any non-zero hours.
                    lZmenaAnalytiky = 5
                End If
            End If
        End If

        ' Spôsob výplaty mzdy
        If Not NovyZaznam AndAlso (Rodic?.Koniec Is Nothing OrElse Rodic?.Koniec = Date.MinValue OrElse Rodic?.Koniec >= lDatumZmenyAnalyt) Then
            ' CBool turns a Nothing old value into False, so in that case a record with NaUcet
            ' True counts as changed.
            If CBool(GetOldValue("NaUcet")) <> NaUcet Then
                lZmenaAnalytiky = 6
            End If
        End If

        ' zmena bankoveho účtu
        If Not NovyZaznam AndAlso (Rodic?.Koniec Is Nothing OrElse Rodic?.Koniec = Date.MinValue OrElse Rodic?.Koniec >= lDatumZmenyAnalyt) Then
            ' Setting an account for the first time or clearing it does not count as a change,
            ' because both old and new references must be present.
            If GetOldValue("BankovyUcet") IsNot Nothing AndAlso BankovyUcet IsNot Nothing Then
                ' Compared by Oid, not by reference, so a different object instance for the same
                ' stored account is not a change.
                If CType(GetOldValue("BankovyUcet"), tBankovyUcet).Oid <> BankovyUcet.Oid Then

                    lZmenaAnalytiky = 7
                    ' Set together with code 7; a later check in this method may still replace the
                    ' code with 20 or 21 while this flag stays True.
                    OznamenieOZmeneUctu = True

                End If
            End If
        End If

        'Studijná vynimka
        If Not NovyZaznam AndAlso (Rodic?.Koniec Is Nothing OrElse Rodic?.Koniec = Date.MinValue OrElse Rodic?.Koniec >= lDatumZmenyAnalyt) Then
            ' Any toggle counts; a Nothing old value becomes False through CBool.
            If VynimkaStudent <> CBool(GetOldValue("VynimkaStudent")) Then
                lZmenaAnalytiky = 20
            End If
        End If

        'OOP rodiča
        If Not NovyZaznam AndAlso (Rodic?.Koniec Is Nothing OrElse Rodic?.Koniec = Date.MinValue OrElse Rodic?.Koniec >= lDatumZmenyAnalyt) Then
            ' The last check in the method, so when it matches its code replaces any code set
            ' above.
            If OOPRodica <> CBool(GetOldValue("OOPRodica")) Then
                lZmenaAnalytiky = 21
            End If
        End If


#End Region

        ' The base saving logic runs after the change code is fixed and does not read it.
        MyBase.OnSaving()

    End Sub

    ''' <summary>
    ''' Po uložení záznamu
    ''' </summary>
    Protected Overrides Sub OnSaved()
        ' Base handling comes first; everything below acts on the record already saved.
        MyBase.OnSaved()

        ' With application logic off, no change record is created and the unit of work is not
        ' committed here.
        If AplikacnaLogikaVypnuta Then Return

        ' A parent without an employee ends editing and returns without creating a change record
        ' or committing.
        If CType(Rodic, tPamPracovnyPomer).Zamestnanec Is Nothing Then
            EndEdit()
            Return
        End If

        ' Requires a tracked change and a parent that started before the current period; Zaciatok
        ' equal to Nothing means the default Date value. A parent starting within the current
        ' period does not trigger the change record.
        If lZmenaAnalytiky > 0 AndAlso Rodic.Zaciatok <> Nothing AndAlso Rodic.Zaciatok < lDatumZmenyAnalyt Then
            Dim ZostavMzdu As Boolean
            Dim lHlaska As String = String.Empty
            Dim lRegList As tPamRegistracnyListFO = Nothing

            ' The parent type receives the period date, the unit of work, the registration-list
            ' variable, the parent and this record; its Boolean result decides whether a message
            ' is shown.
            ZostavMzdu = tPamPracovnyPomer.VytvorRlfoZmenaAnalytickeUdaje(lDatumZmenyAnalyt,
                                                                          Uow,
                                                                          lRegList,
                                                                          Rodic,
                                                                          Me)

            ' The message is built only when the parent supplies a message callback and the call
            ' above returned True.
            If Rodic.FuncZobrazVyskakovacieOknoZDat IsNot Nothing AndAlso ZostavMzdu Then
                lHlaska = "Vytvorený RLFO - zmena!"

                ' Adds one detail line per code after a line break; code 7 gives the header
                ' followed by "Zmena bankového účtu na PP.", and an unknown code leaves just the
                ' header.
                Select Case lZmenaAnalytiky
                    Case 4
                        lHlaska += vbCrLf + "Miesto výykonu práce."
                    Case 5
                        lHlaska += vbCrLf + "Skutočný týždenný úväzok hodin."
                    Case 6
                        lHlaska += vbCrLf + "Spôsob výplaty mzdy."
                    Case 7
                        lHlaska += vbCrLf + "Zmena bankového účtu na PP."
                    Case 20
                        lHlaska += vbCrLf + "Výnimka študent/dôchodca OOP."
                    Case 21
                        lHlaska += vbCrLf + "Výnimka, OOP rodič."
                    Case Else
                End Select
                ' Shows the assembled text through the parent's callback.
                Rodic.FuncZobrazVyskakovacieOknoZDat(False, lHlaska)
            End If
        End If

        ' Commits the whole Uow, including later-period records changed by OnChanged in the same
        ' session.
        Uow.CommitChanges()
        ' Ends edit mode on this object after the commit.
        EndEdit()

    End Sub
#End Region

    ''' <summary>
    ''' Criteria helper whose operands are built with GetNestedName, so an instance created with a
    ''' prefix yields prefixed paths for queries through references.
    ''' </summary>
    Public Shadows Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        ''' <summary>
        ''' These constants are the member names the operands resolve against, so each must match
        ''' its property name exactly.
        ''' </summary>
        Public Const DruhPracovnehoPomeruFieldName As String = "DruhPracovnehoPomeru"
        Public Const StupenNarocnostiFieldName As String = "StupenNarocnosti"
        Public Const UvazokHodinFieldName As String = "UvazokHodin"
        Public Const UvazokHodinZPFieldName As String = "UvazokHodinZp"
        Public Const PlanovaciKalendarFieldName As String = "PlanovaciKalendar"
        Public Const DruhRLFOFieldName As String = "DruhRLFO"
        Public Const VykonPraceStatFieldName As String = "VykonPraceStat"
        Public Const VynimkaStudentFieldName As String = "VynimkaStudent"
        Public Const ZdravotneFieldName As String = "Zdravotne"
        Public Const NemocenskeFieldName As String = "Nemocenske"
        Public Const StarobneFieldName As String = "Starobne"
        Public Const InvalidneFieldName As String = "Invalidne"
        Public Const VNezamestnanostiFieldName As String = "VNezamestnanosti"
        Public Const UrazoveFieldName As String = "Urazove"
        Public Const GarancneFieldName As String = "Garancne"
        Public Const RezervnyFondFieldName As String = "RezervnyFond"
        Public Const UplatnitBonusFieldName As String = "UplatnitBonus"
        Public Const FondyPevneNastavenieFieldName As String = "FondyPevneNastavenie"
        Public Const PamSOLLATRAFieldName As String = "PamSOLLATRA"
        Public Const PamSOLLATRACisloZmluvyFieldName As String = "PamSOLLATRACisloZmluvy"
        Public Const PamSOLLATRAVyskaPrispevkuFieldName As String = "PamSOLLATRAVyskaPrispevku"
        Public Const UplatnitNezdanitelneMinimumFieldName As String = "UplatnitNezdanitelneMinimum"
        Public Const NaUcetFieldName As String = "NaUcet"
        Public Const PripStazeneProstredieSadzbaFieldName As String = "PripStazeneProstredieSadzba"
        Public Const HSFieldName As String = "HS"
        Public Const PrispevokOdbodyFieldName As String = "PrispevokOdbody"
        Public Const PracovnaFunkciaFieldName As String = "PracovnaFunkcia"
        Public Const VyplatneMiestoFieldName As String = "VyplatneMiesto"
        Public Const UplatOdpocPolozkaZPFieldName As String = "UplatOdpocPolozkaZP"
        Public Const BankovyUcetFieldName As String = "BankovyUcet"

        ''' <summary>
        ''' Without a prefix, operands resolve against this class directly, as used by the shared
        ''' Fields instance.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The given name becomes the path prefix for every operand this instance returns.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property DruhPracovnehoPomeru() As OperandProperty
            Get
                ' From Fields this yields the operand "DruhPracovnehoPomeru"; from an instance
                ' built with prefix "X" it yields "X.DruhPracovnehoPomeru".
                Return New OperandProperty(GetNestedName(DruhPracovnehoPomeruFieldName))
            End Get
        End Property

        Public ReadOnly Property StupenNarocnosti() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(StupenNarocnostiFieldName))
            End Get
        End Property

        Public ReadOnly Property UvazokHodin() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(UvazokHodinFieldName))
            End Get
        End Property

        Public ReadOnly Property UvazokHodinZP() As OperandProperty
            Get
                ' Builds its path from a literal string instead of UvazokHodinZPFieldName, so
                ' changing the constant does not affect this operand.
                Return New OperandProperty(GetNestedName("UvazokHodinZP"))
            End Get
        End Property

        Public ReadOnly Property PlanovaciKalendar() As tPlanovacieKalendare.FieldsClass
            Get
                ' Returns the calendar type's own field set with this path as prefix, so callers
                ' can chain into the calendar's members.
                Return New tPlanovacieKalendare.FieldsClass(GetNestedName(PlanovaciKalendarFieldName))
            End Get
        End Property

        Public ReadOnly Property DruhRLFO() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DruhRLFOFieldName))
            End Get
        End Property

        Public ReadOnly Property VykonPraceStat() As tPamPracovnyPomerParametre.FieldsClass
            Get
                ' Returns a nested FieldsClass of this type instead of a plain OperandProperty,
                ' with the member name as prefix.
                Return New tPamPracovnyPomerParametre.FieldsClass(GetNestedName(VykonPraceStatFieldName))
            End Get
        End Property

        Public ReadOnly Property VynimkaStudent() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VynimkaStudentFieldName))
            End Get
        End Property

        Public ReadOnly Property Zdravotne() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(ZdravotneFieldName))
            End Get
        End Property

        Public ReadOnly Property Nemocenske() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NemocenskeFieldName))
            End Get
        End Property

        Public ReadOnly Property Starobne() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(StarobneFieldName))
            End Get
        End Property

        Public ReadOnly Property Invalidne() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(InvalidneFieldName))
            End Get
        End Property

        Public ReadOnly Property VNezamestnanosti() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VNezamestnanostiFieldName))
            End Get
        End Property

        Public ReadOnly Property Urazove() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(UrazoveFieldName))
            End Get
        End Property

        Public ReadOnly Property Garancne() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(GarancneFieldName))
            End Get
        End Property

        Public ReadOnly Property RezervnyFond() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(RezervnyFondFieldName))
            End Get
        End Property

        Public ReadOnly Property UplatnitBonus() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(UplatnitBonusFieldName))
            End Get
        End Property

        Public ReadOnly Property FondyPevneNastavenie() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(FondyPevneNastavenieFieldName))
            End Get
        End Property

        Public ReadOnly Property PamSOLLATRA() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PamSOLLATRAFieldName))
            End Get
        End Property

        Public ReadOnly Property PamSOLLATRACisloZmluvy() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PamSOLLATRACisloZmluvyFieldName))
            End Get
        End Property

        Public ReadOnly Property PamSOLLATRAVyskaPrispevku() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PamSOLLATRAVyskaPrispevkuFieldName))
            End Get
        End Property

        Public ReadOnly Property UplatnitNezdanitelneMinimum() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(UplatnitNezdanitelneMinimumFieldName))
            End Get
        End Property

        Public ReadOnly Property NaUcet() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NaUcetFieldName))
            End Get
        End Property

        Public ReadOnly Property PripStazeneProstredieSadzba() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PripStazeneProstredieSadzbaFieldName))
            End Get
        End Property

        Public ReadOnly Property HS() As OperandProperty
            Get
                ' Declared as OperandProperty but returns a nested FieldsClass of this type built
                ' with the HS path.
                Return New tPamPracovnyPomerParametre.FieldsClass(GetNestedName(HSFieldName))
            End Get
        End Property

        Public ReadOnly Property PrispevokOdbody() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PrispevokOdbodyFieldName))
            End Get
        End Property

        Public ReadOnly Property PracovnaFunkcia() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PracovnaFunkciaFieldName))
            End Get
        End Property

        Public ReadOnly Property VyplatneMiesto() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VyplatneMiestoFieldName))
            End Get
        End Property

        Public ReadOnly Property UplatOdpocPolozkaZP() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(UplatOdpocPolozkaZPFieldName))
            End Get
        End Property

        Public ReadOnly Property BankovyUcet() As OperandProperty
            Get
                ' Yields the BankovyUcet reference path, which criteria compare against account
                ' objects or their keys.
                Return New OperandProperty(GetNestedName(BankovyUcetFieldName))
            End Get
        End Property
    End Class

End Class
