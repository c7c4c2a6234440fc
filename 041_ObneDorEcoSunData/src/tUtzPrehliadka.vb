' Defines two persisted records: an inspection of a technical device (tUtzPrehliadka) and a
' transport device (tUtzZariadenieDopravne). An inspection points to its device through one of six
' typed references. GetZariadenie picks the first one that is set, and OnSaving copies that device
' into the generic Zariadenie and ZariadenieUtzPrehliadky links. OnSaving also fills the kind,
' type and performer from the attached definition, or from the device when there is no definition.
' The transport device lists its inspections through the association it shares with
' ZariadenieDopravne, and computes overdue and upcoming flags as criteria over that list. Both
' OnSaving overrides skip their own rules and only call the base when AplikacnaLogikaVypnuta is
' set.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' An inspection is a task (it inherits tUloha), so it also carries the task fields that OnSaving
''' sets, such as Zariadenie, Organizacia, Charakter and PopisAktivity.
''' </summary>
<Aplikacia(eAplikaciaTyp.MaKartu)>
<NazovTabulky("Prehliadka UTZ", "Prehliadky UTZ")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tUtzPrehliadka
    Inherits tUloha

    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' A value entered here survives saving only when there is neither a definition nor a resolved
    ''' device, because OnSaving overwrites it from one of them.
    ''' </summary>
    <Persistent>
    <ShowInGrid(InGrid.ViewNacitatelne)>
    <DXDisplayName(GetType(tUtzPrehliadka), "EcoSunDataRes", "DruhUtz", "Druh UTZ")>
    Public Property DruhUtz As EnumDruhUTZ
        Get
            Return _druhUtz
        End Get
        Set(value As EnumDruhUTZ)
            SetPropertyValue(NameOf(DruhUtz), _druhUtz, value)
        End Set
    End Property

    ''' <summary>
    ''' OnSaving overwrites this from DefiniciaPrehliadky.Definicia whenever a definition is
    ''' attached.
    ''' </summary>
    <Persistent>
    <ShowInGrid(InGrid.Vsetko)>
    <DXDisplayName(GetType(tUtzPrehliadka), "EcoSunDataRes", "DruhPrehliadky", "Druh prehliadky")>
    Public Property DruhPrehliadky As tUtzDruhPrehliadky
        Get
            Return _druhPrehliadky
        End Get
        Set(value As tUtzDruhPrehliadky)
            SetPropertyValue(NameOf(DruhPrehliadky), _druhPrehliadky, value)
        End Set
    End Property

    ''' <summary>
    ''' Like DruhPrehliadky, this is replaced from the definition on save when DefiniciaPrehliadky
    ''' is set.
    ''' </summary>
    <Persistent>
    <ShowInGrid(InGrid.Vsetko)>
    <DXDisplayName(GetType(tUtzPrehliadka), "EcoSunDataRes", "Vykonavatelprehliadky", "Vykonávateľ prehliadky")>
    Public Property VykonavatelPrehliadky As tUtzVykonavatelPrehliadky
        Get
            Return _vykonavatelPrehliadky
        End Get
        Set(value As tUtzVykonavatelPrehliadky)
            SetPropertyValue(NameOf(VykonavatelPrehliadky), _vykonavatelPrehliadky, value)
        End Set
    End Property

    ''' <summary>
    ''' Decides which branch OnSaving takes. When it is set, the kind, the inspection type, the
    ''' performer and an empty description are taken from its Definicia. When it is Nothing, the
    ''' organization and kind come from the device instead.
    ''' </summary>
    <Persistent>
    <ShowInGrid(InGrid.Vsetko)>
    <DXDisplayName(GetType(tUtzPrehliadka), "EcoSunDataRes", "DefiniciaPrehliadky", "Definícia prehliadky")>
    Public Property DefiniciaPrehliadky As tUtzDefiniciaPrehliadky
        Get
            Return _definiciaPrehliadky
        End Get
        Set(value As tUtzDefiniciaPrehliadky)
            SetPropertyValue(NameOf(DefiniciaPrehliadky), _definiciaPrehliadky, value)
        End Set
    End Property

    <Persistent>
    <Size(200)>
    <ShowInGrid(InGrid.Vsetko)>
    <DXDisplayName(GetType(tUtzPrehliadka), "EcoSunDataRes", "Pritomny", "Prítomný")>
    Public Property Pritomny As String
        Get
            Return _pritomny
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Pritomny), _pritomny, value)
        End Set
    End Property

    ''' <summary>
    ''' OnSaving fills this from the definition only when it is Nothing or empty, so text the user
    ''' typed is kept.
    ''' </summary>
    <Persistent>
    <Size(500)>
    <ShowInGrid(InGrid.Vsetko)>
    <DXDisplayName(GetType(tUtzPrehliadka), "EcoSunDataRes", "PopisPrehliadky", "Popis prehliadky")>
    Public Property PopisPrehliadky As String
        Get
            Return _popisPrehliadky
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(PopisPrehliadky), _popisPrehliadky, value)
        End Set
    End Property

    <Persistent>
    <ShowInGrid(InGrid.Vsetko)>
    <DXDisplayName(GetType(tUtzPrehliadka), "EcoSunDataRes", "StavZariadenia", "Stav zariadenia")>
    Public Property StavZariadenia As tStavZariadenia
        Get
            Return _stavZariadenia
        End Get
        Set(value As tStavZariadenia)
            SetPropertyValue(NameOf(StavZariadenia), _stavZariadenia, value)
        End Set
    End Property

    <Persistent>
    <ShowInGrid(InGrid.Vsetko)>
    <DXDisplayName(GetType(tUtzPrehliadka), "EcoSunDataRes", "PopisStavu", "Popis stavu")>
    Public Property PopisStavu As String
        Get
            Return _popisStavu
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(PopisStavu), _popisStavu, value)
        End Set
    End Property

    <Persistent>
    <ShowInGrid(InGrid.Vsetko)>
    <DXDisplayName(GetType(tUtzPrehliadka), "EcoSunDataRes", "VyhovujePrevadzke", "Vyhovuje prevádzke")>
    Public Property VyhovujePrevadzke As Boolean
        Get
            Return _vyhovujePrevadzke
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(VyhovujePrevadzke), _vyhovujePrevadzke, value)
        End Set
    End Property

    ''' <summary>
    ''' The Iif expression is evaluated by XPO, so the text can also be used in criteria and
    ''' sorting. True gives 'Vyhovuje' and False gives 'Nevyhovuje'.
    ''' </summary>
    <PersistentAlias("Iif(" & NameOf(VyhovujePrevadzke) & " = True, 'Vyhovuje', 'Nevyhovuje')")>
    <DXDisplayName(GetType(tUtzPrehliadka), "EcoSunDataRes", "VyhovujePrevadzkeText", "Vyhovuje prevádzke - text")>
    Public ReadOnly Property VyhovujePrevadzkeText As String
        Get
            Return EvaluateAlias(NameOf(VyhovujePrevadzkeText))
        End Get
    End Property

    <Persistent>
    <ShowInGrid(InGrid.Vsetko)>
    <DXDisplayName(GetType(tUtzPrehliadka), "EcoSunDataRes", "Vyradene", "Vyradené z prevádzky")>
    Public Property Vyradene As Boolean
        Get
            Return _vyradene
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(Vyradene), _vyradene, value)
        End Set
    End Property

    ''' <summary>
    ''' Not stored; each read resolves the device again through GetZariadenie, so it always agrees
    ''' with the typed references currently set.
    ''' </summary>
    <ShowInGrid(InGrid.Vsetko)>
    <DXDisplayName(GetType(tUtzPrehliadka), "EcoSunDataRes", "UtzZariadenie", "UTZ zariadenie")>
    Public ReadOnly Property UtzZariadenie As tZariadenie
        Get
            Return GetZariadenie()
        End Get
    End Property

    <Size(12)>
    <ShowInGrid(InGrid.Vsetko)>
    <DXDisplayName(GetType(tUtzPrehliadka), "EcoSunDataRes", "TypZariadenia", "Typ zariadenia")>
    Public ReadOnly Property TypZariadenia As String
        Get
            ' Checks the references in the same order as GetZariadenie, so the label names the
            ' device that GetZariadenie returns. If both ZariadenieDopravne and
            ' ZariadenieElektricke are set, the result is "Dopravné". If none is set, it is an
            ' empty string.
            If ZariadenieDopravne IsNot Nothing Then
                Return "Dopravné"
            ElseIf ZariadenieElektricke IsNot Nothing Then
                Return "Elektrické"
            ElseIf ZariadeniePlynove IsNot Nothing Then
                Return "Plynové"
            ElseIf ZariadenieTlakove IsNot Nothing Then
                Return "Tlakové"
            ElseIf ZariadenieZdvihacie IsNot Nothing Then
                Return "Zdvíhacie"
            ElseIf Kontajner IsNot Nothing Then
                Return "Kontajner"
            Else
                Return String.Empty
            End If
        End Get
    End Property

    <Persistent>
    <ShowInGrid(InGrid.Vsetko)>
    <DXDisplayName(GetType(tUtzPrehliadka), "EcoSunDataRes", "OdoslanyMailBliziSaPrehliadka", "OdoslanyMailBliziSaPrehliadka")>
    Public Property OdoslanyMailBliziSaPrehliadka As Boolean
        Get
            Return _odoslanyMailBliziSaPrehliadka
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(OdoslanyMailBliziSaPrehliadka), _odoslanyMailBliziSaPrehliadka, value)
        End Set
    End Property

    ''' <summary>
    ''' The rich-text note. Its setter also keeps the plain-text PoznamkaText in step.
    ''' </summary>
    <RtfObsah>
    <Persistent>
    <Size(SizeAttribute.Unlimited)>
    <ShowInGrid(InGrid.Vsetko)>
    <DXDisplayName(GetType(tUtzPrehliadka), "EcoSunDataRes", "Poznamka", "Poznámka ku prehliadke")>
    Public Property Poznamka As String
        Get
            Return _poznamka
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Poznamka), _poznamka, value)
            ' Runs after the stored value changes, so every assignment of the rich text also
            ' refreshes the PoznamkaText companion through SetRtfText.
            SetRtfText(NameOf(PoznamkaText), value)
        End Set
    End Property

    ''' <summary>
    ''' Delayed loading keeps this unlimited text out of normal object loads. It is fetched through
    ''' the PoznamkaDataText holder only when first read.
    ''' </summary>
    <Delayed(NameOf(PoznamkaDataText))>
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tUtzPrehliadka), "EcoSunDataRes", "PoznamkaText", "Poznámka text")>
    Public Property PoznamkaText As String
        Get
            Return PoznamkaDataText.Value
        End Get
        Set(value As String)
            PoznamkaDataText.Value = value
        End Set
    End Property

    ''' <summary>
    ''' A free join to tNastaveniaEcoSunGlobal that reads UpozornovatDni from the settings object.
    ''' The BliziSaPrehliadka criteria on the transport device refer to this per-inspection value.
    ''' </summary>
    <ShowInGrid(InGrid.Vsetko)>
    <PersistentAlias("[<tNastaveniaEcoSunGlobal>][].Single(UpozornovatDni)")>
    Public ReadOnly Property UpozornovatDni As Integer
        Get
            Return EvaluateAlias(NameOf(UpozornovatDni))
        End Get
    End Property
    ''' <summary>
    ''' The generic device link. OnSaving sets it to the same object as Zariadenie, so it mirrors
    ''' whichever typed reference wins in GetZariadenie.
    ''' </summary>
    <Association("Zariadenie-UtzPrehliadky", GetType(tZariadenie))>
    Public Property ZariadenieUtzPrehliadky As tZariadenie
        Get
            Return _zariadenieUtzPrehliadky
        End Get
        Set
            SetPropertyValue("ZariadenieUtzPrehliadky", _zariadenieUtzPrehliadky, Value)
        End Set
    End Property


    ''' <summary>
    ''' Its association name matches tUtzZariadenieDopravne.Prehliadky, so setting this adds the
    ''' inspection to that device's Prehliadky collection.
    ''' </summary>
    <Association("ZariadenieDopravne-UtzPrehliadky", GetType(tUtzZariadenieDopravne))>
    Public Property ZariadenieDopravne As tUtzZariadenieDopravne
        Get
            Return _zariadenieDopravne
        End Get
        Set
            SetPropertyValue("ZariadenieDopravne", _zariadenieDopravne, Value)
        End Set
    End Property

    <Association("ZariadenieElektricke-UtzPrehliadky", GetType(tUtzZariadenieElektricke))>
    Public Property ZariadenieElektricke As tUtzZariadenieElektricke
        Get
            Return _zariadenieElektricke
        End Get
        Set
            SetPropertyValue("ZariadenieElektricke", _zariadenieElektricke, Value)
        End Set
    End Property

    <Association("ZariadeniePlynove-UtzPrehliadky", GetType(tUtzZariadeniePlynove))>
    Public Property ZariadeniePlynove As tUtzZariadeniePlynove
        Get
            Return _zariadeniePlynove
        End Get
        Set
            SetPropertyValue("ZariadeniePlynove", _zariadeniePlynove, Value)
        End Set
    End Property

    <Association("ZariadenieTlakove-UtzPrehliadky", GetType(tUtzZariadenieTlakove))>
    Public Property ZariadenieTlakove As tUtzZariadenieTlakove
        Get
            Return _zariadenieTlakove
        End Get
        Set
            SetPropertyValue("ZariadenieTlakove", _zariadenieTlakove, Value)
        End Set
    End Property

    <Association("ZariadenieZdvihacie-UtzPrehliadky", GetType(tUtzZariadenieZdvihacie))>
    Public Property ZariadenieZdvihacie As tUtzZariadenieZdvihacie
        Get
            Return _zariadenieZdvihacie
        End Get
        Set
            SetPropertyValue("ZariadenieZdvihacie", _zariadenieZdvihacie, Value)
        End Set
    End Property

    ''' <summary>
    ''' Backed by _kontajnery. The name passed to SetPropertyValue must stay equal to the property
    ''' name for change notification.
    ''' </summary>
    <Association("Kontajner-UtzPrehliadky", GetType(tUtzKontajner))>
    Public Property Kontajner As tUtzKontajner
        Get
            Return _kontajnery
        End Get
        Set
            SetPropertyValue("Kontajner", _kontajnery, Value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated makes the deficiencies part of the inspection, so XPO deletes them together with
    ''' it.
    ''' </summary>
    <Aggregated>
    <Association("UtzPrehliadka-Nedostatky", GetType(tNedostatok))>
    <DXDisplayName(GetType(tUtzPrehliadka), "EcoSunDataRes", "Nedostatky", "Nedostatky")>
    Public ReadOnly Property Nedostatky As XPCollectionSun
        Get
            Return GetCollection("Nedostatky")
        End Get
    End Property

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Fills derived fields before the base save runs. The order matters: the device must be
    ''' resolved before the fallback branch reads its Organizacia and DruhUtz.
    ''' </summary>
    Protected Overrides Sub OnSaving()

        ' With application logic switched off, none of the rules below run and only the base save
        ' happens.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Exit Sub
        End If


        Dim akt As tUtzPrehliadka = Me

        ' A finished inspection whose activity description still equals its assignment text gets
        ' the standard inspection description instead. Any other description is left alone.
        If akt.Dokoncene Then
            If akt.PopisAktivity = akt.Zadanie Then
                akt.PopisAktivity = Konstanty.STR_PopisAktivityPrehliadkyUtz
            End If
        End If

        ' Resolved again on every save, so clearing all typed references also clears Zariadenie
        ' and ZariadenieUtzPrehliadky.
        akt.Zariadenie = GetZariadenie()
        akt.ZariadenieUtzPrehliadky = akt.Zariadenie
        akt.Utz = True

        ' In the definition branch Organizacia is not touched. Only the fallback branch copies it
        ' from the device.
        If akt.DefiniciaPrehliadky IsNot Nothing Then
            If String.IsNullOrEmpty(akt.PopisPrehliadky) Then
                akt.PopisPrehliadky = akt.DefiniciaPrehliadky.Definicia.Popis
            End If

            akt.DruhUtz = akt.DefiniciaPrehliadky.Definicia.DruhUtz
            akt.DruhPrehliadky = akt.DefiniciaPrehliadky.Definicia.DruhPrehliadky
            akt.VykonavatelPrehliadky = akt.DefiniciaPrehliadky.Definicia.VykonavatelPrehliadky
        Else
            ' Without a definition, the organization and kind are taken from the device. For a
            ' transport device, its own OnSaving forces DruhUtz to Dopravné, so the inspection
            ' gets that kind.
            If akt.Zariadenie IsNot Nothing Then
                akt.Organizacia = akt.Zariadenie.Organizacia
                akt.DruhUtz = akt.Zariadenie.DruhUtz
            End If

        End If


        ' Every inspection is saved with the inspection character, whatever value was set before.
        akt.Charakter = eCharakterUlohy.Prehliadka

        ' Called last so the base logic sees the values filled in above.
        MyBase.OnSaving()
    End Sub

    ''' <summary>
    ''' Applies the same activity-description rule again after the save, unless application logic is
    ''' off.
    ''' </summary>
    Protected Overrides Sub OnSaved()
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaved()
            Exit Sub
        End If
        Dim akt As tUtzPrehliadka = Me
        If akt.Dokoncene Then
            If akt.PopisAktivity = akt.Zadanie Then
                akt.PopisAktivity = Konstanty.STR_PopisAktivityPrehliadkyUtz
            End If
        End If
        MyBase.OnSaved()
    End Sub

    ''' <summary>
    ''' Returns the first typed reference that is not Nothing, in a fixed order: transport,
    ''' electrical, gas, pressure, lifting, container. For example, with only ZariadeniePlynove and
    ''' Kontajner set, the result is ZariadeniePlynove. With none set, it is Nothing.
    ''' </summary>
    Public Function GetZariadenie() As tZariadenie
        If ZariadenieDopravne IsNot Nothing Then
            Return ZariadenieDopravne
        ElseIf ZariadenieElektricke IsNot Nothing Then
            Return ZariadenieElektricke
        ElseIf ZariadeniePlynove IsNot Nothing Then
            Return ZariadeniePlynove
        ElseIf ZariadenieTlakove IsNot Nothing Then
            Return ZariadenieTlakove
        ElseIf ZariadenieZdvihacie IsNot Nothing Then
            Return ZariadenieZdvihacie
        ElseIf Kontajner IsNot Nothing Then
            Return Kontajner
        Else
            Return Nothing
        End If
    End Function


    Private _druhUtz As EnumDruhUTZ
    Private _druhPrehliadky As tUtzDruhPrehliadky
    Private _vykonavatelPrehliadky As tUtzVykonavatelPrehliadky
    Private _definiciaPrehliadky As tUtzDefiniciaPrehliadky
    Private _pritomny As String
    Private _popisPrehliadky As String
    Private _stavZariadenia As tStavZariadenia
    Private _popisStavu As String
    Private _vyhovujePrevadzke As Boolean
    Private _vyradene As Boolean
    Private _utz As Boolean = False
    Private _odoslanyMailBliziSaPrehliadka As Boolean
    Private _poznamka As String
    Private PoznamkaDataText As New DevExpress.Xpo.XPDelayedProperty
    Private _zariadenieUtzPrehliadky As tZariadenie
    Private _zariadenieDopravne As tUtzZariadenieDopravne
    Private _zariadenieElektricke As tUtzZariadenieElektricke
    Private _zariadeniePlynove As tUtzZariadeniePlynove
    Private _zariadenieTlakove As tUtzZariadenieTlakove
    Private _zariadenieZdvihacie As tUtzZariadenieZdvihacie
    Private _kontajnery As tUtzKontajner


    ''' <summary>
    ''' For a tNedostatok or tPriloha object, clears the member value and switches off reference
    ''' checking on that object before the base clearing runs. The property is set through late
    ''' binding because theObject is typed Object.
    ''' </summary>
    Public Overrides Function ClearReferences(theObject As Object, member As DevExpress.Xpo.Metadata.XPMemberInfo) As Object
        If TypeOf theObject Is tNedostatok OrElse TypeOf theObject Is tPriloha Then
            XPObjectObneDor.ClearMemberValue(theObject, member)
            theObject.KontrolovatReferencie = False
        End If
        Return MyBase.ClearReferences(theObject, member)
    End Function
End Class


''' <summary>
''' A transport device. Its inspections reach it through the ZariadenieDopravne reference on
''' tUtzPrehliadka.
''' </summary>
<Aplikacia(eAplikaciaTyp.MaKartu)>
<NazovTabulky("Dopravné zariadenie", "Dopravné zariadenia")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tUtzZariadenieDopravne
    Inherits tZariadenie

    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' Only new records default to fit for operation. Records loaded from the database keep
        ' their stored value.
        If NovyZaznam Then
            VyhovujePrevadzke = True
        End If

    End Sub

    <ShowInGrid(InGrid.Vsetko)>
    <DXDisplayName(GetType(tUtzZariadenieDopravne), "EcoSunDataRes", "VyhovujePrevadzke", "Vyhovuje prevádzke")>
    <Persistent>
    Public Property VyhovujePrevadzke As Boolean
        Get
            Return _vyhovujePrevadzke
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(VyhovujePrevadzke), _vyhovujePrevadzke, value)
        End Set
    End Property

    ''' <summary>
    ''' True when at least one inspection in Prehliadky has a Termin already past and no Datum,
    ''' meaning it is overdue and not carried out.
    ''' </summary>
    <ShowInGrid(InGrid.Vsetko)>
    <PersistentAlias("Prehliadky[Termin<Now() and Isnull(Datum)].Exists()")>
    <DXDisplayName(GetType(tUtzZariadenieDopravne), "EcoSunDataRes", "TrebaPrehliadku", "Treba prehliadku")>
    Public ReadOnly Property TrebaPrehliadku As Boolean
        Get
            Return DirectCast(EvaluateAlias(NameOf(TrebaPrehliadku)), Boolean)
        End Get
    End Property

    ''' <summary>
    ''' True only when there is no overdue, unperformed inspection and VyhovujePrevadzke is set. For
    ''' example, a device marked fit but with one past-due inspection without Datum gives False.
    ''' </summary>
    <ShowInGrid(InGrid.Vsetko)>
    <PersistentAlias("iif(not Prehliadky[Termin<Now() and Isnull(Datum)].Exists() and VyhovujePrevadzke,True,False)")>
    <DXDisplayName(GetType(tUtzZariadenieDopravne), "EcoSunDataRes", "PrevadzkySchopne", "Prevádzky schopné")>
    Public ReadOnly Property PrevadzkySchopne As Boolean
        Get
            Return DirectCast(EvaluateAlias(NameOf(PrevadzkySchopne)), Boolean)
        End Get
    End Property

    ''' <summary>
    ''' Uses each inspection's UpozornovatDni as the warning window. If it is 14, an inspection
    ''' without Datum that is due in 10 days makes this True, while TrebaPrehliadku stays False
    ''' until the Termin passes.
    ''' </summary>
    <ShowInGrid(InGrid.Nenacitatelne)>
    <PersistentAlias("Prehliadky[Termin<AddDays(Now(),UpozornovatDni) and Isnull(Datum)].Exists()")>
    <DXDisplayName(GetType(tUtzZariadenieDopravne), "EcoSunDataRes", "BliziSaPrehliadka", "Blíži sa prehliadka")>
    Public ReadOnly Property BliziSaPrehliadka As Boolean
        Get
            Return DirectCast(EvaluateAlias(NameOf(BliziSaPrehliadka)), Boolean)
        End Get
    End Property


    <ShowInGrid(InGrid.Vsetko)>
    <DXDisplayName(GetType(tUtzZariadenieDopravne), "EcoSunDataRes", "PopisStavu", "Popis stavu")>
    Public Property PopisStavu As String
        Get
            Return _popisStavu
        End Get
        Set
            SetPropertyValue(NameOf(PopisStavu), _popisStavu, Value)
        End Set
    End Property

    <ShowInGrid(InGrid.Vsetko)>
    <DXDisplayName(GetType(tUtzZariadenieDopravne), "EcoSunDataRes", "Nosnost", "Nosnosť (kg)")>
    Public Property Nosnost As Decimal
        Get
            Return _nosnost
        End Get
        Set
            SetPropertyValue(NameOf(Nosnost), _nosnost, Value)
        End Set
    End Property

    <ShowInGrid(InGrid.Vsetko)>
    <DXDisplayName(GetType(tUtzZariadenieDopravne), "EcoSunDataRes", "Zdvih", "Zdvih (m)")>
    Public Property Zdvih As Decimal
        Get
            Return _zdvih
        End Get
        Set
            SetPropertyValue(NameOf(Zdvih), _zdvih, Value)
        End Set
    End Property

    <ShowInGrid(InGrid.Vsetko)>
    <DXDisplayName(GetType(tUtzZariadenieDopravne), "EcoSunDataRes", "MenovitaRychlost", "Menovitá rýchlosť (m/s)")>
    Public Property MenovitaRychlost As Decimal
        Get
            Return _menovitaRychlost
        End Get
        Set
            SetPropertyValue(NameOf(MenovitaRychlost), _menovitaRychlost, Value)
        End Set
    End Property

    <ShowInGrid(InGrid.Vsetko)>
    <DXDisplayName(GetType(tUtzZariadenieDopravne), "EcoSunDataRes", "RozpatieVylozenie", "Rozpätie/vyloženie (m)")>
    Public Property RozpatieVylozenie As Decimal
        Get
            Return _rozpatieVylozenie
        End Get
        Set
            SetPropertyValue(NameOf(RozpatieVylozenie), _rozpatieVylozenie, Value)
        End Set
    End Property

    <Size(150)>
    <ShowInGrid(InGrid.Vsetko)>
    <DXDisplayName(GetType(tUtzZariadenieDopravne), "EcoSunDataRes", "Ovladanie", "Ovládanie")>
    Public Property Ovladanie As String
        Get
            Return _ovladanie
        End Get
        Set
            SetPropertyValue(NameOf(Ovladanie), _ovladanie, Value)
        End Set
    End Property

    <Size(150)>
    <ShowInGrid(InGrid.Vsetko)>
    <DXDisplayName(GetType(tUtzZariadenieDopravne), "EcoSunDataRes", "DruhPohonu", "Druh pohonu")>
    Public Property DruhPohonu As String
        Get
            Return _druhPohonu
        End Get
        Set
            SetPropertyValue(NameOf(DruhPohonu), _druhPohonu, Value)
        End Set
    End Property

    ''' <summary>
    ''' The reverse side of tUtzPrehliadka.ZariadenieDopravne. Aggregated means the inspections are
    ''' deleted with the device.
    ''' </summary>
    <Aggregated>
    <Association("ZariadenieDopravne-UtzPrehliadky", GetType(tUtzPrehliadka))>
    Public ReadOnly Property Prehliadky As XPCollectionSun
        Get
            Return GetCollection("Prehliadky")
        End Get
    End Property

    ''' <summary>
    ''' Inspection definitions attached to this device. The association name pairs with a reference
    ''' on tUtzDefiniciaPrehliadky.
    ''' </summary>
    <Aggregated>
    <Association("ZariadenieDopravne-UtzPeriodicita", GetType(tUtzDefiniciaPrehliadky))>
    Public ReadOnly Property DefiniciePrehliadok As XPCollectionSun
        Get
            Return GetCollection("DefiniciePrehliadok")
        End Get
    End Property

    Private _vyhovujePrevadzke As Boolean
    Private _popisStavu As String
    Dim _nosnost, _zdvih, _menovitaRychlost, _rozpatieVylozenie As Decimal
    Dim _ovladanie, _druhPohonu As String
    Public Property UmiestnenieObjekt As tUmiestnenie
        Get
            Return _UmiestnenieObjekt
        End Get
        Set
            SetPropertyValue("UmiestnenieObjekt", _UmiestnenieObjekt, Value)
        End Set
    End Property
    Private _UmiestnenieObjekt As tUmiestnenie


    ''' <summary>
    ''' Before the base save, marks the device as a UTZ device and forces its kind to Dopravné.
    ''' Inspections without a definition copy that kind on their own save.
    ''' </summary>
    Protected Overrides Sub OnSaving()


        ' With application logic off, Utz and DruhUtz are left as they are and only the base save
        ' runs.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Exit Sub
        End If


        Dim akt As tUtzZariadenieDopravne = Me

        akt.Utz = True
        akt.DruhUtz = EnumDruhUTZ.Dopravné

        MyBase.OnSaving()
    End Sub

End Class
