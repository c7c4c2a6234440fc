' Persisted XPO record of one person's payment totals for a year (Rok), tied to a tMelvavelSumare
' parent and a tMelvavelOsoba through named associations, and optionally to a tCirkevnyZbor.
' Amounts come in pairs per category (church fee, collection, donation, other, overall). Going by
' the captions, the member ending in Zaplate holds the paid part and its partner holds the full
' sum. The class derives none of these values and callers assign every one. Each setter goes
' through SetPropertyValue so the session records the change.
Imports DevExpress.Xpo

Imports System
Imports System.ComponentModel

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

''' <summary>
''' The Aplikacia attribute tags the class with the Ecclesia application type, the same tag the
''' campaign class carries.
''' </summary>
<Aplikacia(eAplikaciaTyp.Ecclesia)> _
Public Class tMelvavelSumareOsob
    Inherits XPObjectObneDor

#Region "Form"
    ''' <summary>
    ''' These are Shared, so one value serves the whole class rather than each row. They hold
    ''' System.Type values, not data, and NonPersistent keeps XPO from mapping them.
    ''' </summary>
    <NonPersistent()> _
    Public Shared EditForm As System.Type
    <NonPersistent()> _
    Public Shared GridForm As System.Type
#End Region


#Region "Properties"


    ''' <summary>
    ''' This is the single-reference end of the "Sumare-SumareOsob" association. XPO pairs both ends
    ''' by that exact name, so renaming it on one side alone breaks the link to tMelvavelSumare.
    ''' </summary>
    Private _Sumare As tMelvavelSumare
    <Association("Sumare-SumareOsob"), _
     DXDisplayName(GetType(tMelvavelSumareOsob), "EcoSunDataRes", "Sumare", "Sumáre")> _
    Public Property Sumare() As tMelvavelSumare
        Get
            Return _Sumare
        End Get
        Set(ByVal value As tMelvavelSumare)
            ' SetPropertyValue compares the old and new values, stores the new one in the field,
            ' and raises the change. Writing _Sumare directly would skip that, and the session
            ' would not see the edit.
            SetPropertyValue("Sumare", _Sumare, value)
        End Set
    End Property


    ''' <summary>
    ''' This is the reference end of "Osoba-SumareOsob", and the name must match the collection
    ''' declared on tMelvavelOsoba.
    ''' </summary>
    Private _Osoba As tMelvavelOsoba
    <Association("Osoba-SumareOsob"), _
     DXDisplayName(GetType(tMelvavelSumareOsob), "EcoSunDataRes", "Osoba", "Osoba")> _
    Public Property Osoba() As tMelvavelOsoba
        Get
            Return _Osoba
        End Get
        Set(ByVal value As tMelvavelOsoba)
            SetPropertyValue("Osoba", _Osoba, value)
        End Set
    End Property

    ''' <summary>
    ''' Rok is a plain year number. Nothing here checks it against the year of the linked Sumare.
    ''' </summary>
    Private _Rok As Integer
    <ShowInGrid(), _
     DXDisplayName(GetType(tMelvavelSumareOsob), "EcoSunDataRes", "Rok", "Rok")> _
    Public Property Rok() As Integer
        Get
            Return _Rok
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("Rok", _Rok, value)
        End Set
    End Property

    ''' <summary>
    ''' CirkZbor has no Association attribute, so it is a one-way reference and tCirkevnyZbor gets
    ''' no back collection of these rows.
    ''' </summary>
    Private _CirkZbor As tCirkevnyZbor
    <DXDisplayName(GetType(tMelvavelSumareOsob), "EcoSunDataRes", "CirkZbor", "Cirk. zbor")> _
    Public Property CirkZbor() As tCirkevnyZbor
        Get
            Return _CirkZbor
        End Get
        Set(ByVal Value As tCirkevnyZbor)
            SetPropertyValue("CirkZbor", _CirkZbor, Value)
        End Set
    End Property

    Private _Poznamka As String
    ''' <summary>
    ''' Size(-1) asks XPO for an unlimited-length column, so the note is not cut to the default
    ''' string size.
    ''' </summary>
    <Size(-1), _
    DXDisplayName(GetType(tMelvavelSumareOsob), "EcoSunDataRes", "Poznamka", "Poznámka")> _
    Public Property Poznamka() As String
        Get
            Return _Poznamka
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Poznamka", _Poznamka, value)
        End Set
    End Property

    ''' <summary>
    ''' This value is set only by callers. Until then it stays at DateTime.MinValue, and the class
    ''' never refreshes it when the sums change.
    ''' </summary>
    Private _datumAktualizacie As DateTime
    <ShowInGrid(), _
     DXDisplayName(GetType(tMelvavelSumare), "EcoSunDataRes", "DatumAktualizacie", "Dátum aktualizácie")> _
    Public Property DatumAktualizacie() As DateTime
        Get
            Return _datumAktualizacie
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue("DatumAktualizacie", _datumAktualizacie, value)
        End Set
    End Property

    ''' <summary>
    ''' The church-fee pair is Decimal, so fractional amounts are kept exactly.
    ''' </summary>
    Private _SumCirkevnyPoplatokZaplate As Decimal
    <ShowInGrid(), _
     DXDisplayName(GetType(tMelvavelSumareOsob), "EcoSunDataRes", "SumCirkevnyPoplatokZaplate", "Suma zaplatených cirkevných poplatkov")> _
    Public Property SumCirkevnyPoplatokZaplate() As Decimal
        Get
            Return _SumCirkevnyPoplatokZaplate
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SumCirkevnyPoplatokZaplate", _SumCirkevnyPoplatokZaplate, value)
        End Set
    End Property

    Private _SumCirkevnyPoplatok As Decimal
    <ShowInGrid(), _
     DXDisplayName(GetType(tMelvavelSumareOsob), "EcoSunDataRes", "SumCirkevnyPoplatok", "Suma cirkevných poplatkov")> _
    Public Property SumCirkevnyPoplatok() As Decimal
        Get
            Return _SumCirkevnyPoplatok
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SumCirkevnyPoplatok", _SumCirkevnyPoplatok, value)
        End Set
    End Property

    ''' <summary>
    ''' Both collection sums are Integer while every other sum is Decimal, so collection totals
    ''' stored here carry no fractional part.
    ''' </summary>
    Private _SumZbierkaZaplate As Integer
    <ShowInGrid(), _
     DXDisplayName(GetType(tMelvavelSumareOsob), "EcoSunDataRes", "SumZbierkaZaplate", "Suma zaplatených zbierok")> _
    Public Property SumZbierkaZaplate() As Integer
        Get
            Return _SumZbierkaZaplate
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("SumZbierkaZaplate", _SumZbierkaZaplate, value)
        End Set
    End Property

    Private _SumZbierka As Integer
    <ShowInGrid(), _
     DXDisplayName(GetType(tMelvavelSumareOsob), "EcoSunDataRes", "SumZbierka", "Suma zbierok")> _
    Public Property SumZbierka() As Integer
        Get
            Return _SumZbierka
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("SumZbierka", _SumZbierka, value)
        End Set
    End Property

    Private _SumMilodarZaplate As Decimal
    <ShowInGrid(), _
     DXDisplayName(GetType(tMelvavelSumareOsob), "EcoSunDataRes", "SumMilodarZaplate", "Suma zaplatených milodarov")> _
    Public Property SumMilodarZaplate() As Decimal
        Get
            Return _SumMilodarZaplate
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SumMilodarZaplate", _SumMilodarZaplate, value)
        End Set
    End Property

    Private _SumMilodar As Decimal
    <ShowInGrid(), _
     DXDisplayName(GetType(tMelvavelSumareOsob), "EcoSunDataRes", "SumMilodar", "Suma milodarov")> _
    Public Property SumMilodar() As Decimal
        Get
            Return _SumMilodar
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SumMilodar", _SumMilodar, value)
        End Set
    End Property

    Private _SumIneZaplate As Decimal
    <ShowInGrid(), _
     DXDisplayName(GetType(tMelvavelSumareOsob), "EcoSunDataRes", "SumIneZaplate", "Suma zaplatených iných poplatkov")> _
    Public Property SumIneZaplate() As Decimal
        Get
            Return _SumIneZaplate
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SumIneZaplate", _SumIneZaplate, value)
        End Set
    End Property

    Private _SumIne As Decimal
    <ShowInGrid(), _
     DXDisplayName(GetType(tMelvavelSumareOsob), "EcoSunDataRes", "SumIne", "Suma iných poplatkov")> _
    Public Property SumIne() As Decimal
        Get
            Return _SumIne
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SumIne", _SumIne, value)
        End Set
    End Property

    ''' <summary>
    ''' The overall pair is stored independently. No code here keeps SumCelkomZaplate equal to the
    ''' four paid sums added together, or SumCelkom equal to the four full sums.
    ''' </summary>
    Private _SumCelkomZaplate As Decimal
    <ShowInGrid(), _
     DXDisplayName(GetType(tMelvavelSumareOsob), "EcoSunDataRes", "SumCelkomZaplate", "Suma zaplatených celkových poplatkov")> _
    Public Property SumCelkomZaplate() As Decimal
        Get
            Return _SumCelkomZaplate
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SumCelkomZaplate", _SumCelkomZaplate, value)
        End Set
    End Property

    Private _SumCelkom As Decimal
    <ShowInGrid(), _
     DXDisplayName(GetType(tMelvavelSumareOsob), "EcoSunDataRes", "SumCelkom", "Suma celkových poplatkov")> _
    Public Property SumCelkom() As Decimal
        Get
            Return _SumCelkom
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SumCelkom", _SumCelkom, value)
        End Set
    End Property


#End Region

    ''' <summary>
    ''' The session is a UnitOfWorkEcoSun, so instances are created and saved within that unit of
    ''' work.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub


    ''' <summary>
    ''' Every instance returns an empty string for this base-class member.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return ""
        End Get
    End Property

End Class
