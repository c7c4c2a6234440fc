' Defines tZaradenieOsoby, an XPO persistent record with a single Funkcia text of up to 50
' characters, which LogString also reports. Unlike the classes that implement iPoradie, it has no
' order value.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Zaradenie osoby
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.Systemova), NazovTabulky("Zaradenie osoby", "Zaradenia osoby")>
Public Class tZaradenieOsoby
    Inherits XpoEcoSun

    Private _Funkcia As String

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <Size(50), ShowInGrid(InGrid.Show), DXDisplayName(GetType(tZaradenieOsoby), "EcoSunDataRes", "Funkcia", "Funkcia")>
    Public Property Funkcia As String
        Get
            Return _Funkcia
        End Get
        Set(ByVal value As String)
            ' SetPropertyValue both stores the value and raises the change notification the
            ' session uses to track edits.
            SetPropertyValue("Funkcia", _Funkcia, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZaradenieOsoby), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Funkcia
        End Get
    End Property

End Class
