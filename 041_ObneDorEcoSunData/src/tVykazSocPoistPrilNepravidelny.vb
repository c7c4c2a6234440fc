' Defines a persistent XPO record for one employee's entry in an irregular social insurance
' report. It holds the report month and year, a back-dated month and year, the employee and the
' employment relation, day counts, and for several insurance kinds an assessment base (the VZ
' fields) and an amount, split into an employee side and an employer side. Some employer amounts
' also have a Pot variant. Every stored value is written through SetPropertyValue so that XPO
' tracks the change. Computed values are PersistentAlias expressions, either repeated in VB
' getters or evaluated with EvaluateAlias, so the same formula works in database queries and on
' loaded objects. Each entry points to its parent tVykazSocialnaPoistovnaNepravidelny through
' Vykaz, and the nested FieldsClass builds typed criteria operands from the property names.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' repezentuje možnosť definovať ako posielať výkaz na príslušnú sociálnu poisťovňu za konkrétneho zamestnanca 
''' zmenný pomer za konkrétne obdobie
''' pre konkrétny prenos na príslušnú sociálnu poisťovňu.
''' </summary>
<NazovTabulky("Výkaz SP príloha nepravid.", "Výkazy SP prílohy nepravid.")> _
<Aplikacia(eAplikaciaTyp.EcoSun)> _
<TypTabulky(TypTabulkyAttribute.Ciselnik.Necielovy)> _
Public Class tVykazSocPoistPrilNepravidelny
    Inherits XpoEcoSun
    Implements iObdobie

    ''' <summary>
    ''' Form type used to edit entries of this class. NonPersistent keeps XPO from mapping it to a
    ''' column, and because it is Shared there is one value for all instances.
    ''' </summary>
    <NonPersistent()> _
    Public Shared EditForm As Type
    ''' <summary>
    ''' Form type used to list entries in a grid. Like EditForm, it is shared by all instances and
    ''' is never stored.
    ''' </summary>
    <NonPersistent()> _
    Public Shared GridForm As Type

    ''' <summary>
    ''' Backing field of the report month. Both iMesiac and its alias Mesiac read and write this one
    ''' field.
    ''' </summary>
    Private _mesiac As Integer
    ''' <summary>
    ''' The index lets lookups of entries by report period use the database. iRok is indexed the
    ''' same way.
    ''' </summary>
    <Indexed()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "Mesiac", "Mesiac")> _
    Public Property iMesiac() As Integer Implements iObdobie.iMesiac
        Get
            Return _mesiac
        End Get
        Set(ByVal value As Integer)
            ' Passes the name Mesiac, not iMesiac. XPO records the change and raises the
            ' notification under the alias name, so bindings and criteria that use Mesiac see the
            ' new value. If either property is renamed, this string must be changed with it.
            SetPropertyValue("Mesiac", _mesiac, value)
        End Set
    End Property

    ''' <summary>
    ''' Backing field of the report year, shared by iRok and its alias Rok in the same way as
    ''' _mesiac.
    ''' </summary>
    Private _rok As Integer
    <Indexed()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "Rok", "Rok")> _
    Public Property iRok() As Integer Implements iObdobie.iRok
        Get
            Return _rok
        End Get
        Set(ByVal value As Integer)
            ' Same pattern as the month: the change is reported under the alias name Rok, not
            ' under iRok.
            SetPropertyValue("Rok", _rok, value)
        End Set
    End Property

    ''' <summary>
    ''' iMesiac and iRok under the names that criteria, NameOf and SetPropertyValue use.
    ''' </summary>
    <PersistentAlias("iMesiac")>
    Public Property Mesiac As Integer
        Get
            ' Reads through iMesiac, so the alias has no storage of its own. Both properties
            ' always return the value held in _mesiac.
            Return iMesiac
        End Get
        Set(value As Integer) ' s15 g003h: EditVykazSP sets the period of a new attachment
            ' Goes through the iMesiac setter rather than writing _mesiac directly, so change
            ' tracking and notification still happen.
            iMesiac = value
        End Set
    End Property
    ''' <summary>
    ''' PersistentAlias maps Rok to iRok. Criteria written with Rok, including those built from
    ''' Fields.Rok, are translated to the iRok column when a query is sent to the database.
    ''' </summary>
    <PersistentAlias("iRok")>
    Public Property Rok As Integer
        Get
            ' Reads through iRok, so Rok and iRok can never differ.
            Return iRok
        End Get
        Set(value As Integer) ' s15 g003h: EditVykazSP sets the period of a new attachment
            ' Delegates to the iRok setter, so SetPropertyValue runs and the change is reported
            ' under the name Rok.
            iRok = value
        End Set
    End Property


    ''' <summary>
    ''' Back-dated month. Together with RokSpatne it decides in every Prikaz alias whether the Pot
    ''' amount or the regular employer amount is used. Unlike the report month it is not indexed.
    ''' </summary>
    Private _mesiacSpatne As Integer
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "MesiacSpatne", "Mesiac spätne")> _
    Public Property MesiacSpatne() As Integer
        Get
            Return _mesiacSpatne
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("MesiacSpatne", _mesiacSpatne, value)
        End Set
    End Property

    ''' <summary>
    ''' Back-dated year. It is compared only in pairs with MesiacSpatne inside the Prikaz aliases,
    ''' so a matching year on its own selects nothing.
    ''' </summary>
    Private _rokSpatne As Integer
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "RokSpatne", "Rok spätne")> _
    Public Property RokSpatne() As Integer
        Get
            Return _rokSpatne
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("RokSpatne", _rokSpatne, value)
        End Set
    End Property

    ''' <summary>
    ''' The employee this entry belongs to. The Persistent attribute stores the reference in the
    ''' column PamKmenKmen instead of a column named after the property. Criteria still use the
    ''' property name Zamestnanec, and XPO maps it to that column.
    ''' </summary>
    Private _zamestnanec As tPamKmen
    <Indexed()> _
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "Zamestnanec", "Zamestnanec")> _
    <Persistent("PamKmenKmen")> _
    Public Property Zamestnanec() As tPamKmen
        Get
            Return _zamestnanec
        End Get
        Set(ByVal value As tPamKmen)
            SetPropertyValue("Zamestnanec", _zamestnanec, value)
        End Set
    End Property

    ''' <summary>
    ''' Employment relation of the employee. It is indexed like Zamestnanec, so filtering entries by
    ''' employment can use an index.
    ''' </summary>
    Private _pracovnyPomer As tPamPracovnyPomer
    <Indexed()> _
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "PracovnyPomer", "Pracovný pomer zamestnanca")> _
    Public Property PracovnyPomer() As tPamPracovnyPomer
        Get
            Return _pracovnyPomer
        End Get
        Set(ByVal value As tPamPracovnyPomer)
            SetPropertyValue("PracovnyPomer", _pracovnyPomer, value)
        End Set
    End Property

    'zadavane uzivatelom v rozhrani personalistika
    Private _kalenarneDni As Integer
    ''' <summary>
    ''' Calendar day count for the period, stored as typed and not derived from the report month in
    ''' this class.
    ''' </summary>
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "KalenarneDni", "Kalendárne dni")> _
    Public Property KalenarneDni() As Integer
        Get
            Return _kalenarneDni
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("KalenarneDni", _kalenarneDni, value)
        End Set
    End Property

    ''' <summary>
    ''' Number of strike days, a plain stored integer. Nothing in this class checks it against
    ''' KalenarneDni.
    ''' </summary>
    Private _dniStrajku As Integer
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "DniStrajku", "Počet dní štrajku")> _
    Public Property DniStrajku() As Integer
        Get
            Return _dniStrajku
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("DniStrajku", _dniStrajku, value)
        End Set
    End Property

    'Aj výnimka vymeriavacieho základu
    Private _vynimkaVZ As String
    ''' <summary>
    ''' Stored as a String, which stays Nothing on a new record until it is assigned. Code that
    ''' reads it must allow for Nothing as well as text.
    ''' </summary>
    <ShowInGrid()>
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "VynimkaVZ", "Vynimka VZ")>
    Public Property VynimkaVZ() As String
        Get
            Return _vynimkaVZ
        End Get
        Set(ByVal value As String)
            SetPropertyValue("VynimkaVZ", _vynimkaVZ, value)
        End Set
    End Property

    ''' <summary>
    ''' Integer form of the scope value. RozsahSPstr is a separate column, and each setter writes
    ''' only its own field, so the two are kept in agreement only by the code that assigns them.
    ''' </summary>
    Private _rozsahSP As Integer
    <ShowInGrid(InGrid.Linq)> _
    <DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "RozsahSP", "RozsahSP")> _
    Public Property RozsahSP() As Integer
        Get
            Return _rozsahSP
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("RozsahSP", _rozsahSP, value)
        End Set
    End Property

    ''' <summary>
    ''' Text form of the scope value, stored independently of RozsahSP.
    ''' </summary>
    Private _rozsahSPstr As String
    <ShowInGrid(InGrid.Linq)> _
    <DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "RozsahSPstr", "RozsahSP")> _
    Public Property RozsahSPstr() As String
        Get
            Return _rozsahSPstr
        End Get
        Set(ByVal value As String)
            SetPropertyValue("RozsahSPstr", _rozsahSPstr, value)
        End Set
    End Property

    ''' <summary>
    ''' Assessment base for the employee's NP amount. The total aliases further down add up the
    ''' amounts only, never these VZ bases.
    ''' </summary>
    Private _vZNPZamestnanec As Decimal
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "VZNPZamestnanec", "VZ Nemocenské zamestnanec")> _
    Public Property VZNPZamestnanec() As Decimal
        Get
            Return _vZNPZamestnanec
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VZNPZamestnanec", _vZNPZamestnanec, value)
        End Set
    End Property

    ''' <summary>
    ''' Employee NP amount. It is one of the five terms of PoistneZamestnanec and one of the twelve
    ''' terms of PoistneSpolu.
    ''' </summary>
    Private _nPZamestnanec As Decimal
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "NPZamestnanec", "Nemocenské zamestnanec")> _
    Public Property NPZamestnanec() As Decimal
        Get
            Return _nPZamestnanec
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("NPZamestnanec", _nPZamestnanec, value)
        End Set
    End Property

    ''' <summary>
    ''' Employer assessment base for NP. It is stored only and not used by any alias in this class.
    ''' </summary>
    Private _vZNPZamestnavatel As Decimal
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "VZNPZamestnavatel", "VZ Nemocenské zamestnávateľ")> _
    Public Property VZNPZamestnavatel() As Decimal
        Get
            Return _vZNPZamestnavatel
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VZNPZamestnavatel", _vZNPZamestnavatel, value)
        End Set
    End Property

    ''' <summary>
    ''' Regular employer NP amount. It is summed into PoistneZamestnavatel and PoistneSpolu, and
    ''' NPZamestnavatelPrikaz returns it whenever the Pot branch does not apply.
    ''' </summary>
    Private _nPZamestnavatel As Decimal
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "NPZamestnavatel", "Nemocenské zamestnávateľ")> _
    Public Property NPZamestnavatel() As Decimal
        Get
            Return _nPZamestnavatel
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("NPZamestnavatel", _nPZamestnavatel, value)
        End Set
    End Property

    ''' <summary>
    ''' Alternative employer NP amount. NPZamestnavatelPrikaz picks it only when the parent insurer
    ''' is flagged PotravinovaSpolocnost and the back-dated period is in the alias list. It is also
    ''' a term of the three Potravin totals.
    ''' </summary>
    Private _nPZamestnavatelPot As Decimal
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "NPZamestnavatelPot", "Nemocenské zamestnávateľ potr.")> _
    Public Property NPZamestnavatelPot() As Decimal
        Get
            Return _nPZamestnavatelPot
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("NPZamestnavatelPot", _nPZamestnavatelPot, value)
        End Set
    End Property

    ''' <summary>
    ''' The alias can be evaluated in SQL or in memory. The outer Iif tests
    ''' Vykaz.SocPoistovna.PotravinovaSpolocnost, and the inner Iif tests whether MesiacSpatne and
    ''' RokSpatne equal one of the six fixed pairs written in the string. Only when both hold is
    ''' NPZamestnavatelPot returned; otherwise NPZamestnavatel is. Example: with NPZamestnavatel=100
    ''' and NPZamestnavatelPot=60, flag True and a listed pair give 60, while flag False gives 100
    ''' whatever the period.
    ''' </summary>
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "NPZamestnavatelPrikaz", "NP príkaz")> _
    <PersistentAlias("Iif(Vykaz.SocPoistovna.PotravinovaSpolocnost=True,iif((MesiacSpatne=8 And RokSpatne=2023) Or (MesiacSpatne=9 And RokSpatne=2023) Or (MesiacSpatne=10 And RokSpatne=2023) Or (MesiacSpatne=11 And RokSpatne=2023) Or (MesiacSpatne=12 And RokSpatne=2023) Or (MesiacSpatne=1 And RokSpatne=2024),NPZamestnavatelPot,NPZamestnavatel),NPZamestnavatel)")> _
    Public ReadOnly Property NPZamestnavatelPrikaz() As Decimal
        Get
            ' EvaluateAlias runs the alias above against this loaded object, following Vykaz and
            ' SocPoistovna in memory. The result comes back as an Object, and CType turns a
            ' Nothing result into 0.
            Return CType(EvaluateAlias("NPZamestnavatelPrikaz"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Employee assessment base for SP. It is stored for the report only; the totals use
    ''' SPZamestnanec.
    ''' </summary>
    Private _vZSPZamestnanec As Decimal
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "VZSPZamestnanec", "VZ Starobné zamestnanec")> _
    Public Property VZSPZamestnanec() As Decimal
        Get
            Return _vZSPZamestnanec
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VZSPZamestnanec", _vZSPZamestnanec, value)
        End Set
    End Property

    ''' <summary>
    ''' Employee SP amount. It is a term of PoistneZamestnanec and PoistneSpolu.
    ''' </summary>
    Private _sPZamestnanec As Decimal
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "SPZamestnanec", "Starobné zamestnanec")> _
    Public Property SPZamestnanec() As Decimal
        Get
            Return _sPZamestnanec
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SPZamestnanec", _sPZamestnanec, value)
        End Set
    End Property

    ''' <summary>
    ''' Employee assessment base for OSP. OSP exists only on the employee side; there is no employer
    ''' OSP field.
    ''' </summary>
    Private _vZOspZamestnanec As Decimal
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "VZOspZamestnanec", "VZ OSP zamestnanec")> _
    Public Property VZOspZamestnanec() As Decimal
        Get
            Return _vZOspZamestnanec
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VZOspZamestnanec", _vZOspZamestnanec, value)
        End Set
    End Property

    ''' <summary>
    ''' Employee OSP amount. It is counted in PoistneZamestnanec and PoistneSpolu but has no part in
    ''' any employer total or in any Prikaz alias.
    ''' </summary>
    Private _ospZamestnanec As Decimal
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "OSPZamestnanec", "OSP zamestnanec")> _
    Public Property OSPZamestnanec() As Decimal
        Get
            Return _ospZamestnanec
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("OSPZamestnanec", _ospZamestnanec, value)
        End Set
    End Property

    ''' <summary>
    ''' Employer assessment base for SP, stored only.
    ''' </summary>
    Private _vZSPZamestnavatel As Decimal
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "VZSPZamestnavatel", "VZ Starobné zamestnávateľ")> _
    Public Property VZSPZamestnavatel() As Decimal
        Get
            Return _vZSPZamestnavatel
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VZSPZamestnavatel", _vZSPZamestnavatel, value)
        End Set
    End Property

    ''' <summary>
    ''' Regular employer SP amount. It is summed into the employer total and the grand total, and it
    ''' is the fallback of SPZamestnavatelPrikaz.
    ''' </summary>
    Private _sPZamestnavatel As Decimal
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "SPZamestnavatel", "Starobné zamestnávateľ")> _
    Public Property SPZamestnavatel() As Decimal
        Get
            Return _sPZamestnavatel
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SPZamestnavatel", _sPZamestnavatel, value)
        End Set
    End Property

    ''' <summary>
    ''' Alternative employer SP amount, picked by SPZamestnavatelPrikaz under the same two
    ''' conditions as the NP variant and added into the Potravin totals.
    ''' </summary>
    Private _sPZamestnavatelPot As Decimal
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "SPZamestnavatelPot", "Starobné zamestnávateľ potr.")> _
    Public Property SPZamestnavatelPot() As Decimal
        Get
            Return _sPZamestnavatelPot
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SPZamestnavatelPot", _sPZamestnavatelPot, value)
        End Set
    End Property

    ''' <summary>
    ''' Same two-level choice as NPZamestnavatelPrikaz, applied to SPZamestnavatel and
    ''' SPZamestnavatelPot. The six pairs are repeated in the text here, so a change to the list
    ''' must be made in every Prikaz alias or they will disagree.
    ''' </summary>
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "SPZamestnavatelPrikaz", "SP príkaz")> _
    <PersistentAlias("Iif(Vykaz.SocPoistovna.PotravinovaSpolocnost=True,iif((MesiacSpatne=8 And RokSpatne=2023) Or (MesiacSpatne=9 And RokSpatne=2023) Or (MesiacSpatne=10 And RokSpatne=2023) Or (MesiacSpatne=11 And RokSpatne=2023) Or (MesiacSpatne=12 And RokSpatne=2023) Or (MesiacSpatne=1 And RokSpatne=2024),SPZamestnavatelPot,SPZamestnavatel),SPZamestnavatel)")> _
    Public ReadOnly Property SPZamestnavatelPrikaz() As Decimal
        Get
            ' Evaluates the SP alias on the loaded object; a Nothing result becomes 0 through
            ' CType.
            Return CType(EvaluateAlias("SPZamestnavatelPrikaz"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Employee assessment base for IP, stored only.
    ''' </summary>
    Private _vZiPZamestnanec As Decimal
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "VZIPZamestnanec", "VZ Invalidné zamestnanec")> _
    Public Property VZIPZamestnanec() As Decimal
        Get
            Return _vZiPZamestnanec
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VZIPZamestnanec", _vZiPZamestnanec, value)
        End Set
    End Property

    ''' <summary>
    ''' Employee IP amount, counted in PoistneZamestnanec and PoistneSpolu.
    ''' </summary>
    Private _iPZamestnanec As Decimal
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "IPZamestnanec", "Invalidné zamestnanec")> _
    Public Property IPZamestnanec() As Decimal
        Get
            Return _iPZamestnanec
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("IPZamestnanec", _iPZamestnanec, value)
        End Set
    End Property

    ''' <summary>
    ''' Employer assessment base for IP, stored only.
    ''' </summary>
    Private _vZIPZamestnavatel As Decimal
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "VZIPZamestnavatel", "VZ Invalidné zamestnávateľ")> _
    Public Property VZIPZamestnavatel() As Decimal
        Get
            Return _vZIPZamestnavatel
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VZIPZamestnavatel", _vZIPZamestnavatel, value)
        End Set
    End Property

    ''' <summary>
    ''' Regular employer IP amount. It is summed into the employer total and the grand total, and it
    ''' is the fallback of IPZamestnavatelPrikaz.
    ''' </summary>
    Private _iPZamestnavatel As Decimal
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "IPZamestnavatel", "Invalidné zamestnávateľ")> _
    Public Property IPZamestnavatel() As Decimal
        Get
            Return _iPZamestnavatel
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("IPZamestnavatel", _iPZamestnavatel, value)
        End Set
    End Property

    ''' <summary>
    ''' Alternative employer IP amount, used by IPZamestnavatelPrikaz and by the Potravin totals.
    ''' </summary>
    Private _iPZamestnavatelPot As Decimal
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "IPZamestnavatelPot", "Invalidné zamestnávateľ potr.")> _
    Public Property IPZamestnavatelPot() As Decimal
        Get
            Return _iPZamestnavatelPot
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("IPZamestnavatelPot", _iPZamestnavatelPot, value)
        End Set
    End Property

    ''' <summary>
    ''' Chooses IPZamestnavatelPot only when the parent insurer is flagged and
    ''' MesiacSpatne/RokSpatne match a listed pair; otherwise it returns IPZamestnavatel. Example:
    ''' IP 30 and IP Pot 18 with the flag False gives 30.
    ''' </summary>
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "IPZamestnavatelPrikaz", "IP príkaz")> _
    <PersistentAlias("Iif(Vykaz.SocPoistovna.PotravinovaSpolocnost=True,iif((MesiacSpatne=8 And RokSpatne=2023) Or (MesiacSpatne=9 And RokSpatne=2023) Or (MesiacSpatne=10 And RokSpatne=2023) Or (MesiacSpatne=11 And RokSpatne=2023) Or (MesiacSpatne=12 And RokSpatne=2023) Or (MesiacSpatne=1 And RokSpatne=2024),IPZamestnavatelPot,IPZamestnavatel),IPZamestnavatel)")> _
    Public ReadOnly Property IPZamestnavatelPrikaz() As Decimal
        Get
            ' Evaluates the IP alias in memory; CType turns a Nothing result into 0.
            Return CType(EvaluateAlias("IPZamestnavatelPrikaz"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Employee assessment base for PvN, stored only.
    ''' </summary>
    Private _vZPvNZamestnanec As Decimal
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "VZPvNZamestnanec", "VZ Poistenie v nezamestnanosti zamestnanec")> _
    Public Property VZPvNZamestnanec() As Decimal
        Get
            Return _vZPvNZamestnanec
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VZPvNZamestnanec", _vZPvNZamestnanec, value)
        End Set
    End Property

    ''' <summary>
    ''' Employee PvN amount, one of the employee-side terms of PoistneZamestnanec and PoistneSpolu.
    ''' </summary>
    Private _pvNZamestnanec As Decimal
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "PvNZamestnanec", "Poistenie v nezamestnanosti zamestnanec")> _
    Public Property PvNZamestnanec() As Decimal
        Get
            Return _pvNZamestnanec
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PvNZamestnanec", _pvNZamestnanec, value)
        End Set
    End Property

    ''' <summary>
    ''' Employer assessment base for PvN, stored only.
    ''' </summary>
    Private _vZPvNZamestnavatel As Decimal
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "VZPvNZamestnavatel", "VZ Poistenie v nezamestnanosti zamestnávateľ")> _
    Public Property VZPvNZamestnavatel() As Decimal
        Get
            Return _vZPvNZamestnavatel
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VZPvNZamestnavatel", _vZPvNZamestnavatel, value)
        End Set
    End Property

    ''' <summary>
    ''' Regular employer PvN amount. It is part of the employer total and the grand total, and it is
    ''' the fallback of PvNZamestnavatelPrikaz.
    ''' </summary>
    Private _pvNZamestnavatel As Decimal
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "PvNZamestnavatel", "Poistenie v nezamestnanosti zamestnávateľ")> _
    Public Property PvNZamestnavatel() As Decimal
        Get
            Return _pvNZamestnavatel
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PvNZamestnavatel", _pvNZamestnavatel, value)
        End Set
    End Property

    ''' <summary>
    ''' Alternative employer PvN amount, used by PvNZamestnavatelPrikaz and by the Potravin totals.
    ''' </summary>
    Private _pvNZamestnavatelPot As Decimal
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "PvNZamestnavatelPot", "Poistenie v nezam. zamestnávateľ potr.")> _
    Public Property PvNZamestnavatelPot() As Decimal
        Get
            Return _pvNZamestnavatelPot
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PvNZamestnavatelPot", _pvNZamestnavatelPot, value)
        End Set
    End Property

    ''' <summary>
    ''' Same flag-and-period choice as the other Prikaz aliases, here between PvNZamestnavatelPot
    ''' and PvNZamestnavatel.
    ''' </summary>
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "PvNZamestnavatelPrikaz", "PvN príkaz")> _
    <PersistentAlias("Iif(Vykaz.SocPoistovna.PotravinovaSpolocnost=True,iif((MesiacSpatne=8 And RokSpatne=2023) Or (MesiacSpatne=9 And RokSpatne=2023) Or (MesiacSpatne=10 And RokSpatne=2023) Or (MesiacSpatne=11 And RokSpatne=2023) Or (MesiacSpatne=12 And RokSpatne=2023) Or (MesiacSpatne=1 And RokSpatne=2024),PvNZamestnavatelPot,PvNZamestnavatel),PvNZamestnavatel)")> _
    Public ReadOnly Property PvNZamestnavatelPrikaz() As Decimal
        Get
            ' Evaluates the PvN alias on this object; a Nothing result becomes 0.
            Return CType(EvaluateAlias("PvNZamestnavatelPrikaz"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Employer assessment base for Pfp. Pfp exists only on the employer side.
    ''' </summary>
    Private _vZPfpZamestnavatel As Decimal
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "VZPfpZamestnavatel", "VZ PFP zamestnávateľ")> _
    Public Property VZPfpZamestnavatel() As Decimal
        Get
            Return _vZPfpZamestnavatel
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VZPfpZamestnavatel", _vZPfpZamestnavatel, value)
        End Set
    End Property

    ''' <summary>
    ''' Regular employer Pfp amount. It is left out of PoistneZamestnavatel and PoistneSpolu, which
    ''' sum only the NP, SP, IP, PvN, UP, GP and RFS employer amounts. It appears only as the
    ''' fallback in PfpZamestnavatelPrikaz.
    ''' </summary>
    Private _pfpZamestnavatel As Decimal
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "PfpZamestnavatel", "Pistenie fin. podpory zamestnávateľ")> _
    Public Property PfpZamestnavatel() As Decimal
        Get
            Return _pfpZamestnavatel
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PfpZamestnavatel", _pfpZamestnavatel, value)
        End Set
    End Property

    ''' <summary>
    ''' Alternative employer Pfp amount. It is a term of PoistneZtelIbaPotr, and it is wrapped in
    ''' IsNull in the two Potravin totals that also add UP and GP.
    ''' </summary>
    Private _pfpZamestnavatelPot As Decimal
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "PfpZamestnavatelPot", "Pistenie fin. podpory zamestnávateľ potr.")> _
    Public Property PfpZamestnavatelPot() As Decimal
        Get
            Return _pfpZamestnavatelPot
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PfpZamestnavatelPot", _pfpZamestnavatelPot, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns PfpZamestnavatelPot when the insurer flag and a listed back-dated pair both hold;
    ''' otherwise it returns PfpZamestnavatel.
    ''' </summary>
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "PfpZamestnavatelPrikaz", "Pfp príkaz")> _
    <PersistentAlias("Iif(Vykaz.SocPoistovna.PotravinovaSpolocnost=True,iif((MesiacSpatne=8 And RokSpatne=2023) Or (MesiacSpatne=9 And RokSpatne=2023) Or (MesiacSpatne=10 And RokSpatne=2023) Or (MesiacSpatne=11 And RokSpatne=2023) Or (MesiacSpatne=12 And RokSpatne=2023) Or (MesiacSpatne=1 And RokSpatne=2024),PfpZamestnavatelPot,PfpZamestnavatel),PfpZamestnavatel)")> _
    Public ReadOnly Property PfpZamestnavatelPrikaz() As Decimal
        Get
            ' Evaluates the Pfp alias on the loaded object; CType maps a Nothing result to 0.
            Return CType(EvaluateAlias("PfpZamestnavatelPrikaz"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Employer assessment base for UP, stored only.
    ''' </summary>
    Private _vZUPZamestnavatel As Decimal
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "VZUPZamestnavatel", "VZ Úrazové poistenie")> _
    Public Property VZUPZamestnavatel() As Decimal
        Get
            Return _vZUPZamestnavatel
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VZUPZamestnavatel", _vZUPZamestnavatel, value)
        End Set
    End Property

    ''' <summary>
    ''' Employer UP amount. UP and GP have no Pot variant, so the regular totals and the two
    ''' Potravin totals that include them take UPZamestnavatel and GPZamestnavatel as they are.
    ''' </summary>
    Private _uPZamestnavatel As Decimal
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "UPZamestnavatel", "Úrazové poistenie")> _
    Public Property UPZamestnavatel() As Decimal
        Get
            Return _uPZamestnavatel
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("UPZamestnavatel", _uPZamestnavatel, value)
        End Set
    End Property

    ''' <summary>
    ''' Employer assessment base for GP, stored only.
    ''' </summary>
    Private _vZGPZamestnavatel As Decimal
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "VZGPZamestnavatel", "VZ Garančné poistenie")> _
    Public Property VZGPZamestnavatel() As Decimal
        Get
            Return _vZGPZamestnavatel
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VZGPZamestnavatel", _vZGPZamestnavatel, value)
        End Set
    End Property

    ''' <summary>
    ''' Employer GP amount. It is part of PoistneZamestnavatel, PoistneSpolu, PoistneZamtelPotravin
    ''' and SocPoistneZamtelPotravin, but not of PoistneZtelIbaPotr.
    ''' </summary>
    Private _gPZamestnavatel As Decimal
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "GPZamestnavatel", "Garančné poistenie")> _
    Public Property GPZamestnavatel() As Decimal
        Get
            Return _gPZamestnavatel
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("GPZamestnavatel", _gPZamestnavatel, value)
        End Set
    End Property

    ''' <summary>
    ''' Employer assessment base for RFS, stored only.
    ''' </summary>
    Private _vZRFSZamestnavatel As Decimal
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "VZRFSZamestnavatel", "VZ Rezervný fond solidarity")> _
    Public Property VZRFSZamestnavatel() As Decimal
        Get
            Return _vZRFSZamestnavatel
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VZRFSZamestnavatel", _vZRFSZamestnavatel, value)
        End Set
    End Property

    ''' <summary>
    ''' Regular employer RFS amount, summed into the employer total and the grand total and used as
    ''' the fallback of RFSZamestnavatelPrikaz.
    ''' </summary>
    Private _rFSZamestnavatel As Decimal
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "RFSZamestnavatel", "Rezervný fond solidarity")> _
    Public Property RFSZamestnavatel() As Decimal
        Get
            Return _rFSZamestnavatel
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("RFSZamestnavatel", _rFSZamestnavatel, value)
        End Set
    End Property

    ''' <summary>
    ''' Alternative employer RFS amount, used by RFSZamestnavatelPrikaz and by all three Potravin
    ''' totals.
    ''' </summary>
    Private _rFSZamestnavatelPot As Decimal
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "RFSZamestnavatelPot", "Rezervný fond solidarity potr.")> _
    Public Property RFSZamestnavatelPot() As Decimal
        Get
            Return _rFSZamestnavatelPot
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("RFSZamestnavatelPot", _rFSZamestnavatelPot, value)
        End Set
    End Property

    ''' <summary>
    ''' Same two-level choice as the other Prikaz aliases, applied to RFSZamestnavatelPot and
    ''' RFSZamestnavatel.
    ''' </summary>
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "RFSZamestnavatelPrikaz", "Rfs príkaz")> _
    <PersistentAlias("Iif(Vykaz.SocPoistovna.PotravinovaSpolocnost=True,iif((MesiacSpatne=8 And RokSpatne=2023) Or (MesiacSpatne=9 And RokSpatne=2023) Or (MesiacSpatne=10 And RokSpatne=2023) Or (MesiacSpatne=11 And RokSpatne=2023) Or (MesiacSpatne=12 And RokSpatne=2023) Or (MesiacSpatne=1 And RokSpatne=2024),RFSZamestnavatelPot,RFSZamestnavatel),RFSZamestnavatel)")> _
    Public ReadOnly Property RFSZamestnavatelPrikaz() As Decimal
        Get
            ' Evaluates the RFS alias in memory; a Nothing result becomes 0.
            Return CType(EvaluateAlias("RFSZamestnavatelPrikaz"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Day count stored as given. Nothing in this class derives it from the period or checks it
    ''' against KalenarneDni.
    ''' </summary>
    Private _dniObdPar26 As Integer
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "DniObdPar26", "Počet dní obdobia podľa § 26")> _
    Public Property DniObdPar26() As Integer
        Get
            Return _dniObdPar26
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("DniObdPar26", _dniObdPar26, value)
        End Set
    End Property

    ''' <summary>
    ''' Start of the excluded-time period. Date is a value type, so on a new record it holds
    ''' Date.MinValue until it is assigned.
    ''' </summary>
    Private _vylucDobyObdobieOd As Date
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "VylucDobyObdobieOd", "VylucDobyObdobieOd")> _
    Public Property VylucDobyObdobieOd() As Date
        Get
            Return _vylucDobyObdobieOd
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("VylucDobyObdobieOd", _vylucDobyObdobieOd, value)
        End Set
    End Property

    ''' <summary>
    ''' End of the excluded-time period. No code here checks that it is not earlier than
    ''' VylucDobyObdobieOd.
    ''' </summary>
    Private _vylucDobyObdobieDo As Date
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "VylucDobyObdobieDo", "VylucDobyObdobieDo")> _
    Public Property VylucDobyObdobieDo() As Date
        Get
            Return _vylucDobyObdobieDo
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("VylucDobyObdobieDo", _vylucDobyObdobieDo, value)
        End Set
    End Property

    ''' <summary>
    ''' Duration of the excluded time, stored on its own and not computed from the two dates above.
    ''' </summary>
    Private _vylucDobyTrva As Integer
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "VylucDobyTrva", "VylucDobyTrva")> _
    Public Property VylucDobyTrva() As Integer
        Get
            Return _vylucDobyTrva
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("VylucDobyTrva", _vylucDobyTrva, value)
        End Set
    End Property


    ''' <summary>
    ''' InGrid.None keeps it out of the grid, but it is still a stored column and Fields.PoSkonceni
    ''' can use it in criteria.
    ''' </summary>
    Private _poSkonceni As Integer
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "PoSkonceni", "Po skončení")>
    Public Property PoSkonceni() As Integer
        Get
            Return _poSkonceni
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("PoSkonceni", _poSkonceni, value)
        End Set
    End Property

    'tieto su tu kvoli zobrazeniu v grido
    <PersistentAlias("NPZamestnanec + SPZamestnanec + IPZamestnanec + PvNZamestnanec + OSPZamestnanec")> _
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "PoistneZamestnanec", "Poistné zamestnanec")> _
    Public ReadOnly Property PoistneZamestnanec() As Decimal
        Get
            ' The getter repeats the alias formula in VB, so a loaded object returns the sum
            ' without evaluating the alias; the alias serves grid queries. Both lists must name
            ' the same five terms. Example: NP 10, SP 40, IP 15, PvN 5 and OSP 0 give 70.
            Return NPZamestnanec + SPZamestnanec + IPZamestnanec + PvNZamestnanec + OSPZamestnanec
        End Get
    End Property

    ''' <summary>
    ''' Sums seven employer amounts. Pfp and every Pot variant are left out, and OSP has no employer
    ''' side.
    ''' </summary>
    <PersistentAlias("NPZamestnavatel + SPZamestnavatel + IPZamestnavatel + PvNZamestnavatel + UPZamestnavatel + GPZamestnavatel + RFSZamestnavatel")> _
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "PoistneZamestnavatel", "Poistné zamestnávateľ")> _
    Public ReadOnly Property PoistneZamestnavatel() As Decimal
        Get
            ' Mirrors the alias term by term. Adding a term to only one of them makes grid and
            ' query results differ from the value of a loaded object.
            Return NPZamestnavatel + SPZamestnavatel + IPZamestnavatel + PvNZamestnavatel + UPZamestnavatel + GPZamestnavatel + RFSZamestnavatel
        End Get
    End Property

    ''' <summary>
    ''' The grand total lists all twelve amounts instead of adding the two subtotal aliases. A
    ''' change to either term list must therefore be repeated here and in the getter, which makes
    ''' four places to keep in step.
    ''' </summary>
    <PersistentAlias("NPZamestnanec + SPZamestnanec + IPZamestnanec + PvNZamestnanec + OSPZamestnanec + NPZamestnavatel + SPZamestnavatel + IPZamestnavatel + PvNZamestnavatel + UPZamestnavatel + GPZamestnavatel + RFSZamestnavatel")> _
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "PoistneSpolu", "Poistné spolu")> _
    Public ReadOnly Property PoistneSpolu() As Decimal
        Get
            ' Equals PoistneZamestnanec plus PoistneZamestnavatel. Example: an employee total of
            ' 70 and an employer total of 130 give 200.
            Return NPZamestnanec + SPZamestnanec + IPZamestnanec + PvNZamestnanec + OSPZamestnanec + NPZamestnavatel + SPZamestnavatel + IPZamestnavatel + PvNZamestnavatel + UPZamestnavatel + GPZamestnavatel + RFSZamestnavatel
        End Get
    End Property

    ''' <summary>
    ''' Stored as Decimal, so fractional hours are kept.
    ''' </summary>
    Private _odpracovaneHodiny As Decimal
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "OdpracovaneHodiny", "Odpracované hodiny")> _
    Public Property OdpracovaneHodiny() As Decimal
        Get
            Return _odpracovaneHodiny
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("OdpracovaneHodiny", _odpracovaneHodiny, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored amount shown through InGrid.Linq. No total or Prikaz alias in this class reads it.
    ''' </summary>
    Private _uplatneneOOP As Decimal
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "UplatneneOOP", "Uplatnené OOP")> _
    <ShowInGrid(InGrid.Linq)>
    Public Property UplatneneOOP() As Decimal
        Get
            Return _uplatneneOOP
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("UplatneneOOP", _uplatneneOOP, value)
        End Set
    End Property

    ''' <summary>
    ''' Base stored next to the Pot amounts. The Pot amounts are separate columns and are not
    ''' computed from it in this class.
    ''' </summary>
    Private _vZSocPoistZtelPotravin As Decimal
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "VZSocPoistZtelPotravin", "VZ do SP potr.")> _
    Public Property VZSocPoistZtelPotravin() As Decimal
        Get
            Return _vZSocPoistZtelPotravin
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VZSocPoistZtelPotravin", _vZSocPoistZtelPotravin, value)
        End Set
    End Property

    <PersistentAlias("NPZamestnavatelPot+
                        SPZamestnavatelPot+
                        IPZamestnavatelPot+
                        PvNZamestnavatelPot+
                        PfpZamestnavatelPot+
                        RFSZamestnavatelPot")> _
    <ShowInGrid()> _
    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "PoistneZtelIbaPotr", "Poistné iba potr.")> _
    Public ReadOnly Property PoistneZtelIbaPotr() As Decimal
        Get
            ' Sums only the six employer Pot amounts, with Pfp included and UP and GP left out
            ' because they have no Pot form. Example: Pot amounts 6, 24, 9, 3, 1 and 2 give 45.
            ' CType turns a Nothing result into 0.
            Return CType(EvaluateAlias("PoistneZtelIbaPotr"), Decimal)
        End Get
    End Property

    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "PoistneZamtelPotravin", "Poistné spolu potravinová")>
    <PersistentAlias("NPZamestnavatelPot+
                    SPZamestnavatelPot+
                    IPZamestnavatelPot+
                    PvNZamestnavatelPot+
                    GPZamestnavatel+
                    UPZamestnavatel+
                    RFSZamestnavatelPot+
                    IsNull(PfpZamestnavatelPot,0)")>
    <ShowInGrid()>
    Public ReadOnly Property PoistneZamtelPotravin() As Decimal
        Get
            ' Adds the regular UP and GP amounts to the Pot amounts, so it equals
            ' PoistneZtelIbaPotr plus UPZamestnavatel plus GPZamestnavatel whenever
            ' PfpZamestnavatelPot is not null. IsNull is applied to the Pfp term only, which
            ' counts as 0 when that column is NULL. Example: 45 from the Pot terms plus UP 4 and
            ' GP 1 gives 50.
            Return CType(EvaluateAlias("PoistneZamtelPotravin"), Decimal)
        End Get
    End Property

    <DXDisplayName(GetType(tVykazSocPoistPrilNepravidelny), "EcoSunDataRes", "SocPoistneZamtelPotravin", "Sociálne poistné potravinová")>
    <PersistentAlias("NPZamestnavatelPot+
                    SPZamestnavatelPot+
                    IPZamestnavatelPot+
                    PvNZamestnavatelPot+
                    GPZamestnavatel+
                    UPZamestnavatel+
                    RFSZamestnavatelPot+
                    IsNull(PfpZamestnavatelPot,0)")>
    <ShowInGrid(InGrid.None)>
    Public ReadOnly Property SocPoistneZamtelPotravin() As Decimal
        Get
            ' Uses the same expression as PoistneZamtelPotravin but is hidden from the grid by
            ' InGrid.None. The two formulas are separate strings, so editing one does not change
            ' the other.
            Return CType(EvaluateAlias("SocPoistneZamtelPotravin"), Decimal)
        End Get
    End Property


    Public Overrides ReadOnly Property LogString() As String
        Get
            ' Returns an empty string, so this entry supplies no text through LogString.
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Parent report of this entry. XPO pairs the two ends of an association by the name string, so
    ''' the collection on tVykazSocialnaPoistovnaNepravidelny must use exactly this name. All Prikaz
    ''' aliases read PotravinovaSpolocnost through this reference.
    ''' </summary>
    Private _vykaz As tVykazSocialnaPoistovnaNepravidelny
    <Association("SPVykazNepravidelny-SpVykazPrilohaNepravidelny", GetType(tVykazSocialnaPoistovnaNepravidelny))> _
    Public Property Vykaz() As tVykazSocialnaPoistovnaNepravidelny
        Get
            Return _vykaz
        End Get
        Set(ByVal value As tVykazSocialnaPoistovnaNepravidelny)
            SetPropertyValue("Vykaz", _vykaz, value)
        End Set
    End Property

    ''' <summary>
    ''' Creates the root FieldsClass on first access and returns that same instance on every later
    ''' call. Callers use it to build criteria such as Fields.Mesiac without writing property names
    ''' as strings.
    ''' </summary>
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            If _Fields Is Nothing Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass
    ''' <summary>
    ''' Typed criteria helper. Each property returns either an OperandProperty or another class's
    ''' FieldsClass whose name is the path from the root, so references can be chained into nested
    ''' property paths.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        ''' <summary>
        ''' Root instance, used by the shared Fields property. Names it produces carry no prefix,
        ''' for example just Mesiac.
        ''' </summary>
        Public Sub New()
        End Sub
        ''' <summary>
        ''' Nested instance. propertyName becomes the prefix that GetNestedName puts before each
        ''' field name, so an instance made with Prilohy gives Prilohy.Mesiac for Mesiac.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Mesiac names the alias property, which XPO resolves to the iMesiac column in queries.
        ''' </summary>
        Public Const MesiacFieldName As String = "Mesiac"
        Public ReadOnly Property Mesiac() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(MesiacFieldName))
            End Get
        End Property

        Public Const RokFieldName As String = "Rok"
        Public ReadOnly Property Rok() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(RokFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Operand for the back-dated month, which the Prikaz aliases compare against their listed
        ''' pairs.
        ''' </summary>
        Public Const MesiacSpatneFieldName As String = "MesiacSpatne"
        Public ReadOnly Property MesiacSpatne() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(MesiacSpatneFieldName))
            End Get
        End Property

        Public Const RokSpatneFieldName As String = "RokSpatne"
        Public ReadOnly Property RokSpatne() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(RokSpatneFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Returns tPamKmen's own FieldsClass rooted at Zamestnanec, so criteria reach the
        ''' employee's properties through the property name, not through the PamKmenKmen column
        ''' name.
        ''' </summary>
        Public Const ZamestnanecFieldName As String = "Zamestnanec"
        Public ReadOnly Property Zamestnanec() As tPamKmen.FieldsClass
            Get
                Return New tPamKmen.FieldsClass(GetNestedName(ZamestnanecFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Returns tPamPracovnyPomer's FieldsClass rooted at PracovnyPomer, giving paths such as
        ''' PracovnyPomer followed by a property of that class.
        ''' </summary>
        Public Const PracovnyPomerFieldName As String = "PracovnyPomer"
        Public ReadOnly Property PracovnyPomer() As tPamPracovnyPomer.FieldsClass
            Get
                Return New tPamPracovnyPomer.FieldsClass(GetNestedName(PracovnyPomerFieldName))
            End Get
        End Property

        Public Const KalenarneDniFieldName As String = "KalenarneDni"
        Public ReadOnly Property KalenarneDni() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(KalenarneDniFieldName))
            End Get
        End Property

        Public Const DniStrajkuFieldName As String = "DniStrajku"
        Public ReadOnly Property DniStrajku() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(DniStrajkuFieldName))
            End Get
        End Property

        Public Const TypZamestnancaFieldName As String = "TypZamestnanca"
        Public ReadOnly Property TypZamestnanca() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(TypZamestnancaFieldName))
            End Get
        End Property

        Public Const VZNPZamestnanecFieldName As String = "VZNPZamestnanec"
        Public ReadOnly Property VZNPZamestnanec() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(VZNPZamestnanecFieldName))
            End Get
        End Property

        Public Const VynimkaVZFieldName As String = "VynimkaVZ"
        Public ReadOnly Property VynimkaVZ() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(VynimkaVZFieldName))
            End Get
        End Property

        Public Const NPZamestnanecFieldName As String = "NPZamestnanec"
        Public ReadOnly Property NPZamestnanec() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NPZamestnanecFieldName))
            End Get
        End Property

        Public Const VZNPZamestnavatelFieldName As String = "VZNPZamestnavatel"
        Public ReadOnly Property VZNPZamestnavatel() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(VZNPZamestnavatelFieldName))
            End Get
        End Property

        Public Const NPZamestnavatelFieldName As String = "NPZamestnavatel"
        Public ReadOnly Property NPZamestnavatel() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NPZamestnavatelFieldName))
            End Get
        End Property

        Public Const VZSPZamestnanecFieldName As String = "VZSPZamestnanec"
        Public ReadOnly Property VZSPZamestnanec() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(VZSPZamestnanecFieldName))
            End Get
        End Property

        Public Const SPZamestnanecFieldName As String = "SPZamestnanec"
        Public ReadOnly Property SPZamestnanec() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(SPZamestnanecFieldName))
            End Get
        End Property

        Public Const VZSPZamestnavatelFieldName As String = "VZSPZamestnavatel"
        Public ReadOnly Property VZSPZamestnavatel() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(VZSPZamestnavatelFieldName))
            End Get
        End Property

        Public Const SPZamestnavatelFieldName As String = "SPZamestnavatel"
        Public ReadOnly Property SPZamestnavatel() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(SPZamestnavatelFieldName))
            End Get
        End Property

        Public Const VZIPZamestnanecFieldName As String = "VZIPZamestnanec"
        Public ReadOnly Property VZIPZamestnanec() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(VZIPZamestnanecFieldName))
            End Get
        End Property

        Public Const IPZamestnanecFieldName As String = "IPZamestnanec"
        Public ReadOnly Property IPZamestnanec() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(IPZamestnanecFieldName))
            End Get
        End Property

        Public Const VZIPZamestnavatelFieldName As String = "VZIPZamestnavatel"
        Public ReadOnly Property VZIPZamestnavatel() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(VZIPZamestnavatelFieldName))
            End Get
        End Property

        Public Const IPZamestnavatelFieldName As String = "IPZamestnavatel"
        Public ReadOnly Property IPZamestnavatel() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(IPZamestnavatelFieldName))
            End Get
        End Property

        Public Const VZPvNZamestnanecFieldName As String = "VZPvNZamestnanec"
        Public ReadOnly Property VZPvNZamestnanec() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(VZPvNZamestnanecFieldName))
            End Get
        End Property

        Public Const PvNZamestnanecFieldName As String = "PvNZamestnanec"
        Public ReadOnly Property PvNZamestnanec() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(PvNZamestnanecFieldName))
            End Get
        End Property

        Public Const VZPvNZamestnavatelFieldName As String = "VZPvNZamestnavatel"
        Public ReadOnly Property VZPvNZamestnavatel() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(VZPvNZamestnavatelFieldName))
            End Get
        End Property

        Public Const PvNZamestnavatelFieldName As String = "PvNZamestnavatel"
        Public ReadOnly Property PvNZamestnavatel() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(PvNZamestnavatelFieldName))
            End Get
        End Property

        Public Const VZUPZamestnavatelFieldName As String = "VZUPZamestnavatel"
        Public ReadOnly Property VZUPZamestnavatel() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(VZUPZamestnavatelFieldName))
            End Get
        End Property

        Public Const UPZamestnavatelFieldName As String = "UPZamestnavatel"
        Public ReadOnly Property UPZamestnavatel() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(UPZamestnavatelFieldName))
            End Get
        End Property

        Public Const VZGPZamestnavatelFieldName As String = "VZGPZamestnavatel"
        Public ReadOnly Property VZGPZamestnavatel() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(VZGPZamestnavatelFieldName))
            End Get
        End Property

        Public Const GPZamestnavatelFieldName As String = "GPZamestnavatel"
        Public ReadOnly Property GPZamestnavatel() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(GPZamestnavatelFieldName))
            End Get
        End Property

        Public Const VZRFSZamestnavatelFieldName As String = "VZRFSZamestnavatel"
        Public ReadOnly Property VZRFSZamestnavatel() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(VZRFSZamestnavatelFieldName))
            End Get
        End Property

        Public Const RFSZamestnavatelFieldName As String = "RFSZamestnavatel"
        Public ReadOnly Property RFSZamestnavatel() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(RFSZamestnavatelFieldName))
            End Get
        End Property

        Public Const VykazFieldName As String = "Vykaz"
        Public ReadOnly Property Vykaz() As tVykazSocialnaPoistovna.FieldsClass
            Get
                Return New tVykazSocialnaPoistovna.FieldsClass(GetNestedName(VykazFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Operands for the alias totals let criteria filter or sort on sums that exist only as
        ''' expressions; XPO expands each one to its alias formula.
        ''' </summary>
        Public Const PoistneZamestnanecFieldName As String = "PoistneZamestnanec"
        Public ReadOnly Property PoistneZamestnanec() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(PoistneZamestnanecFieldName))
            End Get
        End Property
        Public Const PoistneZamestnavatelFieldName As String = "PoistneZamestnavatel"
        Public ReadOnly Property PoistneZamestnavatel() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(PoistneZamestnavatelFieldName))
            End Get
        End Property
        Public Const PoistneSpoluFieldName As String = "PoistneSpolu"
        Public ReadOnly Property PoistneSpolu() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(PoistneSpoluFieldName))
            End Get
        End Property
        ''' <summary>
        ''' Operand for PoSkonceni, which can be used in criteria even though the column is hidden
        ''' from the grid.
        ''' </summary>
        Public Const PoSkonceniFieldName As String = "PoSkonceni"
        Public ReadOnly Property PoSkonceni() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(PoSkonceniFieldName))
            End Get
        End Property
        Public Const DniObdPar26FieldName As String = "DniObdPar26"
        Public ReadOnly Property DniObdPar26() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(DniObdPar26FieldName))
            End Get
        End Property
        Public Const VylucDobyObdobieOdFieldName As String = "VylucDobyObdobieOd"
        Public ReadOnly Property VylucDobyObdobieOd() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(VylucDobyObdobieOdFieldName))
            End Get
        End Property
        Public Const VylucDobyObdobieDoFieldName As String = "VylucDobyObdobieDo"
        Public ReadOnly Property VylucDobyObdobieDo() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(VylucDobyObdobieDoFieldName))
            End Get
        End Property
        Public Const VylucDobyTrvaFieldName As String = "VylucDobyTrva"
        Public ReadOnly Property VylucDobyTrva() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(VylucDobyTrvaFieldName))
            End Get
        End Property

    End Class
    ''' <summary>
    ''' Creates the entry inside the given UnitOfWorkEcoSun. It is saved when that unit of work
    ''' commits, and any objects it references must belong to the same session.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

End Class
