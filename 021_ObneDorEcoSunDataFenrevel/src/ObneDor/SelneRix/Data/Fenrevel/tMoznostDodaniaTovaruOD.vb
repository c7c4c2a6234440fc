' Holds one in-memory row that ties a tDokladPE and an OrderDocument to a tKarta, together with
' two Decimal amounts, Dodane and Objednane. The class is marked NonPersistent for XPO, so the
' values live only as long as the object does. Every setter goes through SetPropertyValue, passing
' the public property name.
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data.Fenrevel
<NonPersistent>
Public Class tMoznostDodaniaTovaruOD
    Inherits XPObjectObneDor

    ''' <summary>
    ''' The only constructor takes a UnitOfWorkSun, so an instance must be created inside a session.
    ''' Declaring it also removes the implicit parameterless constructor.
    ''' </summary>
    Public Sub New(session As UnitOfWorkSun)
        MyBase.New(session)
    End Sub

    Private _doklad As tDokladPE
    Public Property Doklad() As tDokladPE
        Get
            Return _doklad
        End Get
        Set(ByVal value As tDokladPE)
            SetPropertyValue("Doklad", _doklad, value)
        End Set
    End Property

    Private _objednavka As OrderDocument
    ''' <summary>
    ''' The backing field is _objednavka, but SetPropertyValue receives the property name "Order";
    ''' if the property is renamed, that string must be renamed with it.
    ''' </summary>
    Public Property Order() As OrderDocument
        Get
            Return _objednavka
        End Get
        Set(ByVal value As OrderDocument)
            SetPropertyValue("Order", _objednavka, value)
        End Set
    End Property

    Private _dodane As Decimal
    Public Property Dodane() As Decimal
        Get
            Return _dodane
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Dodane", _dodane, value)
        End Set
    End Property

    Private _objednane As Decimal
    Public Property Objednane() As Decimal
        Get
            Return _objednane
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Objednane", _objednane, value)
        End Set
    End Property

    Private _karta As tKarta
    Public Property Karta() As tKarta
        Get
            Return _karta
        End Get
        Set(ByVal value As tKarta)
            SetPropertyValue("Karta", _karta, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' ak je to iba docasna property treba dat aby to vzdy davalo prazdny retazec
            Return String.Empty
        End Get
    End Property

End Class
End Namespace
