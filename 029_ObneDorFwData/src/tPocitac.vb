' Stores one computer record with a user-entered name and description, IPv4 and IPv6 text, and a
' computer id. Three non-persistent properties build display text from these values: NazovID joins
' name and id, NazovIDTento adds a marker for the current computer, and TentoPocitac produces that
' marker by comparing PocitacID with Systemove.VratPocitacID. Stored properties go through
' SetPropertyValue, and LogString logs the name.
Imports System
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base

<Aplikacia(eAplikaciaTyp.Lokalne)>
<NazovTabulky("Počítač", "Počítače")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.AnoJe)>
Public Class tPocitac
    Inherits XPObjectObneDor
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Private _popis As String
    Private _nazov As String
    Private _iPv4 As String
    Private _iPv6 As String
    Private _pocitacID As String

    '''  <summary>
    '''  Uživateľom zadaný krátky popis počitača 
    '''  </summary>
    <Size(30)>
    <ShowInGrid(InGrid.Visible)>
    <DXDisplayNameAttribute(GetType(tPocitac), "FwDataRes", "Popis", "Popis")>
    Public Property Popis() As String
        Get
            Return _popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Popis), _popis, value)
        End Set
    End Property

    '''  <summary>
    '''  Uživateľom zadaný názov stanice (počitača)
    '''  </summary>
    <Size(30)>
    <ShowInGrid(InGrid.Visible)>
    <DXDisplayNameAttribute(GetType(tPocitac), "FwDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Nazov), _nazov, value)
        End Set
    End Property

    '''  <summary>
    '''  IP adersa počitača V4
    '''  </summary>
    <Size(16)>
    <ShowInGrid(InGrid.Hidden)>
    <DXDisplayNameAttribute(GetType(tPocitac), "FwDataRes", "IPv4", "IP adresa")>
    Public Property IPv4() As String
        Get
            Return _iPv4
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(IPv4), _iPv4, value)
        End Set
    End Property

    '''  <summary>
    '''  IP adresa V6
    '''  </summary>
    <Size(50)>
    <ShowInGrid(InGrid.Hidden)>
    <DXDisplayNameAttribute(GetType(tPocitac), "FwDataRes", "IPv6", "IPv6 adresa")>
    Public Property IPv6() As String
        Get
            Return _iPv6
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(IPv6), _iPv6, value)
        End Set
    End Property

    ''' <summary>
    ''' Hidden in grids by default. TentoPocitac matches it against the id returned by
    ''' Systemove.VratPocitacID.
    ''' </summary>
    <Size(50)>
    <ShowInGrid(InGrid.Hidden)>
    <DXDisplayNameAttribute(GetType(tPocitac), "FwDataRes", "PocitacID", "ID počítača")>
    Public Property PocitacID() As String
        Get
            Return _pocitacID
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(PocitacID), _pocitacID, value)
        End Set
    End Property

    <NonPersistent()>
    Public ReadOnly Property NazovID() As String
        Get
            ' Example: Nazov Office and PocitacID X7 give Office | X7; a missing name gives | X7,
            ' with a leading separator.
            Dim result As String = $"{Nazov} | {PocitacID}"
            ' When both are non-empty and equal after trimming, the id is not repeated: Nazov PC1
            ' with PocitacID PC1 followed by a space gives just PC1.
            If ExtensionsString.IsNotEmpty(Nazov) AndAlso ExtensionsString.IsNotEmpty(PocitacID) AndAlso Nazov.Trim() = PocitacID.Trim() Then result = Nazov.Trim()
            Return result
        End Get
    End Property

    <NonPersistent()>
    Public ReadOnly Property NazovIDTento() As String
        Get
            ' Trimming spaces and pipes from both ends removes separators left by empty parts. For
            ' example, an empty name with id X7 on another computer turns | X7 | into X7, and on
            ' this computer it becomes X7 | •.
            Return $"{NazovID} | {TentoPocitac}".Trim(" "c, "|"c)
        End Get
    End Property

    <NonPersistent>
    <DXDisplayNameAttribute(GetType(tPocitac), "FwDataRes", "TentoPocitac", "Tento počítač")>
    Public ReadOnly Property TentoPocitac() As String
        Get
            ' Returns a bullet only when the ids match. VB's = treats Nothing as an empty string,
            ' so an unset PocitacID matches an empty current id.
            Return If(PocitacID = Systemove.VratPocitacID, "•", String.Empty)
        End Get
    End Property


    <DXDisplayNameAttribute(GetType(tPocitac), "FwDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Logs the user-entered name, not the computer id.
            Return Nazov
        End Get
    End Property
End Class
