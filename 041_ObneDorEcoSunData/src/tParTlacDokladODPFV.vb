' Holds one persistent set of OD/PFV print parameters on the tParTlacDoklad base. It has an
' eTypParamOPF kind plus two Boolean flags, all written through SetPropertyValue, so XPO tracks
' each change in the session passed to the constructor. LogString returns an empty string for
' every record.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.GlobalnyModul), NazovTabulky("Parametre tlače OD/PFV", "Parametre tlače OD/PFV")>
<ZachovatPriCisteni(eZachovat.Supermanager)>
Public Class tParTlacDokladODPFV
    Inherits tParTlacDoklad

    Private _typParametrov As eTypParamOPF
    Private _zjednodusenaOD As Boolean
    Private _tlacitBezCien As Boolean

    Public Property TypParametrov As eTypParamOPF
        Get
            Return _typParametrov
        End Get
        Set(value As eTypParamOPF)
            SetPropertyValue(NameOf(TypParametrov), _typParametrov, value)
        End Set
    End Property

    Public Property ZjednodusenaOD As Boolean
        Get
            Return _zjednodusenaOD
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(ZjednodusenaOD), _zjednodusenaOD, value)
        End Set
    End Property

    Public Property TlacitBezCien As Boolean
        Get
            Return _tlacitBezCien
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(TlacitBezCien), _tlacitBezCien, value)
        End Set
    End Property

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
