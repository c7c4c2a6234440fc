' Stores rows of messages about health-insurance notifications, one message per row, filed under a
' month and year exposed through the iObdobie interface. Each row also carries the employment
' relationship number and the employee as plain values rather than object references. A flag sets
' critical errors apart from ordinary messages.
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

'''<summary><para lang="sk">Iterne aktualizovaná tabuľka</para></summary>
<NazovTabulky("Prac. tab. oznámenia ZP", "Prac. tab. oznámenia ZP")>
<Aplikacia(eAplikaciaTyp.EcoSunMzdy)>
Public Class tPamOznameniaVypocet
    Inherits XpoEcoSun
    Implements iObdobie

    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    Private _mesiac As Integer
    Private _rok As Integer
    Private _pracPomerCislo As Integer
    Private _zamestnanec As String
    Private _oznam As String
    Private _kririckaChyba As Boolean
#Region "   Standard Funktionalita"
    ''' <summary>
    ''' Binds the row to the given unit of work, which saves or discards it with the session.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
#End Region
#Region "   Vlastnosti"
    ''' <summary>
    ''' Month and year are both indexed, so filtering rows by period can use database indexes.
    ''' </summary>
    <Indexed>
    <DXDisplayName(GetType(tPamOznameniaVypocet), "EcoSunDataRes", "Mesiac", "Mesiac")>
    Public Property iMesiac As Integer Implements iObdobie.iMesiac
        Get
            Return _mesiac
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("Mesiac", _mesiac, value)
        End Set
    End Property
    <Indexed>
    <DXDisplayName(GetType(tPamOznameniaVypocet), "EcoSunDataRes", "Rok", "Rok")>
    Public Property iRok As Integer Implements iObdobie.iRok
        Get
            Return _rok
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("Rok", _rok, value)
        End Set
    End Property
    ''' <summary>
    ''' Relationship and employee are kept as a number and text, so a row does not hold a reference
    ''' to their records.
    ''' </summary>
    <DXDisplayName(GetType(tPamOznameniaVypocet), "EcoSunDataRes", "PracPomerCislo", "Číslo PP")>
    Public Property PracPomerCislo As Integer
        Get
            Return _pracPomerCislo
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("PracPomerCislo", _pracPomerCislo, value)
        End Set
    End Property
    <DXDisplayName(GetType(tPamOznameniaVypocet), "EcoSunDataRes", "Zamestnanec", "Zamestnanec")>
    Public Property Zamestnanec As String
        Get
            Return _zamestnanec
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Zamestnanec", _zamestnanec, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(200) limits the stored message to 200 characters.
    ''' </summary>
    <Size(200)>
    <ShowInGrid(InGrid.Vzdy)>
    <DXDisplayName(GetType(tPamOznameniaVypocet), "EcoSunDataRes", "Oznam", "Oznam")>
    Public Property Oznam As String
        Get
            Return _oznam
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Oznam", _oznam, value)
        End Set
    End Property

    ''' <summary>
    ''' Default False on a new row; set to True to mark the message as a critical error.
    ''' </summary>
    <DXDisplayName(GetType(tPamOznameniaVypocet), "EcoSunDataRes", "KritickaChyba", "Kritická chyba")>
    Public Property KritickaChyba As Boolean
        Get
            Return _kririckaChyba
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("KritickaChyba", _kririckaChyba, value)
        End Set
    End Property
#End Region


End Class
