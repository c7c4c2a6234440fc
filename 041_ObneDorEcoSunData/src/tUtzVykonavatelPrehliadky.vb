' Lookup row naming who performs a UTZ inspection, as a full name of up to 100 characters and an
' abbreviation of up to 10. tUtzCisDefiniciaPrehliadky.VykonavatelPrehliadky references it. Unlike
' the other UTZ lookups it carries no DruhUtz, so a single performer is not tied to one UTZ kind.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data.Nastavenie
Imports ObneDor.Fw.Data
Imports System.ComponentModel

''' <summary>
''' trieda pre nastav ciselnikov - Vykonavatel prehliadky UTZ
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Vykonávateľ prehliadky UTZ", "Vykonávatelia prehliadok UTZ")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ano)>
Public Class tUtzVykonavatelPrehliadky
    Inherits XpoEcoSun


    <Size(100), ShowInGrid(), DXDisplayName(GetType(tUtzVykonavatelPrehliadky), "EcoSunDataRes", "Vykonavatel", "Vykonávateľ")>
    Public Property Vykonavatel As String
        Get
            Return _vykonavatel
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("Vykonavatel", _vykonavatel, Value)
        End Set
    End Property

    ''' <summary>
    ''' Size(10) limits the abbreviation to 10 characters, against 100 for the full name.
    ''' </summary>
    <Size(10), ShowInGrid(), DXDisplayName(GetType(tUtzVykonavatelPrehliadky), "EcoSunDataRes", "Skratka", "Skratka")>
    Public Property Skratka As String
        Get
            Return _skratka
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("Skratka", _skratka, Value)
        End Set
    End Property
    Private _vykonavatel As String
    Private _skratka As String

    <NonPersistent>
    Public Shared EditForm As System.Type
    <NonPersistent>
    Public Shared GridForm As System.Type


    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Empty, so the row adds no descriptive text wherever LogString is used.
            Return String.Empty
        End Get
    End Property
End Class
