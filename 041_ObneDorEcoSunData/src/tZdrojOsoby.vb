' Defines tZdrojOsoby, an XPO persistent record with one Zdroj text of up to 50 characters,
' tracked through SetPropertyValue and reported as LogString; it has no order value or Fields
' helper.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.Systemova), NazovTabulky("Zdroj kontaktu na osobu", "Zdroje kontaktov na osoby")>
Public Class tZdrojOsoby
    Inherits XpoEcoSun

    Private _Zdroj As String

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <Size(50), ShowInGrid(InGrid.Show), DXDisplayName(GetType(tZdrojOsoby), "EcoSunDataRes", "Zdroj", "Zdroj")>
    Public Property Zdroj As String
        Get
            Return _Zdroj
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Zdroj", _Zdroj, value)
        End Set
    End Property

    ''' <summary>
    ''' Yields Nothing while Zdroj is unset.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Zdroj
        End Get
    End Property

End Class
