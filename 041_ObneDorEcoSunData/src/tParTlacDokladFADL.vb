' Holds one persistent set of FA/DL print parameters on the tParTlacDoklad base, bound to the unit
' of work passed to its constructor. TypParametrov, TlacKomponentyVyrobku, ZobrazSumar,
' ZrusitXPoTlaci and TlacitPrevzal are all written through SetPropertyValue. That call stores the
' new value in the backing field and raises XPO change notification, so the session tracks and
' saves the change. JeLikvidacny bypasses this and exists only in memory. Records are told apart
' by their eTypParamFADL value in TypParametrov.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.GlobalnyModul), NazovTabulky("Parametre tlače dodacieho listu", "Parametre tlače FA/DL")>
<ZachovatPriCisteni(eZachovat.Supermanager)>
Public Class tParTlacDokladFADL
    Inherits tParTlacDoklad

    Private _typParametrov As eTypParamFADL
    Private _TlacKomponentyVyrobku As Boolean
    Private _ZobrazSumar As Boolean
    Private _jeLikvidacny As Boolean
    Private _ZrusitXPoTlaci As Boolean
    Private _TlacitPrevzal As Boolean

    Public Property TypParametrov As eTypParamFADL
        Get
            Return _typParametrov
        End Get
        Set(value As eTypParamFADL)
            SetPropertyValue(NameOf(TypParametrov), _typParametrov, value)
        End Set
    End Property

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Supplies no identifying text: an empty string is returned for every record of this type.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    Public Property TlacKomponentyVyrobku As Boolean
        Get
            Return _TlacKomponentyVyrobku
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(TlacKomponentyVyrobku), _TlacKomponentyVyrobku, value)
        End Set
    End Property

    Public Property ZobrazSumar As Boolean
        Get
            Return _ZobrazSumar
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(ZobrazSumar), _ZobrazSumar, value)
        End Set
    End Property

    ''' <summary>
    ''' Because it is NonPersistent and set by plain assignment, this flag is never stored in the
    ''' database and raises no change notification. Every freshly loaded instance starts with it
    ''' False.
    ''' </summary>
    <NonPersistent>
    Public Property JeLikvidacny As Boolean
        Get
            Return _jeLikvidacny
        End Get
        Set(value As Boolean)
            _jeLikvidacny = value
        End Set
    End Property

    Public Property ZrusitXPoTlaci As Boolean
        Get
            Return _ZrusitXPoTlaci
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(ZrusitXPoTlaci), _ZrusitXPoTlaci, value)
        End Set
    End Property

    Public Property TlacitPrevzal As Boolean
        Get
            Return _TlacitPrevzal
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(TlacitPrevzal), _TlacitPrevzal, value)
        End Set
    End Property


  Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub

    Protected Overrides Sub OnSaving()
        MyBase.OnSaving()

    End Sub
End Class
