' Defines a persistent CP/CD state record whose only data is a description of at most 15
' characters, written through SetPropertyValue so that XPO tracks changes. The same description
' serves as LogString. The display caption for Popis comes from the EcoSunDataRes resources, with
' Popis as the fallback text.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<TypTabulky(TypTabulkyAttribute.Ciselnik.True), NazovTabulky("Stav CP/CD", "Stavy CP/CD")>
<Aplikacia(eAplikaciaTyp.GlobalnyModul), ZachovatPriCisteni(eZachovat.Vzdy)>
Public Class tStavCPCD
    Inherits XpoEcoSun

    Private _popis As String

    <Size(15), DXDisplayName(GetType(tStavCPCD), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis As String
        Get
            Return _popis
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Popis), _popis, value)
        End Set
    End Property

    Public Overrides Sub BeginEdit()
        MyBase.BeginEdit()

        If NovyZaznam Then
        End If
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Me.Popis
        End Get
    End Property

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
End Class
