' Holds three string properties on top of the Fw.Base.Nastavenia base class, and also defines a
' small class that pairs a Guid with a Type; neither class checks or changes the values it stores.
Imports DevExpress.Utils.Internal
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Calendar
Imports ObneDor.Fw.Base


Public Class OdkladaciObjektFullTextFinder
    Inherits Fw.Base.Nastavenia

    Private _hladanyText As String
    Private _VybraneTabulky As String
    Private _Adresar As String


    ''' <summary>
    ''' The value is stored and returned as given, and nothing here parses or splits it.
    ''' </summary>
    Public Property VybraneTabulky As String
        Get
            Return _VybraneTabulky
        End Get
        Set(value As String)
            _VybraneTabulky = value
        End Set
    End Property
    ''' <summary>
    ''' Adds no setup of its own, so the three strings get values only through their setters or the
    ''' base class.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    Public Property HladanyText As String
        Get
            Return _hladanyText
        End Get
        Set(value As String)
            _hladanyText = value

        End Set

    End Property

    Public Property Adresar As String
        Get
            Return _Adresar
        End Get
        Set(value As String)
            _Adresar = value
        End Set

    End Property

End Class



Public Class NajdenyObjekt
    ''' <summary>
    ''' Both fields stay public and writable after construction; Nothing gives Guid.Empty here, but
    ''' the constructor overwrites it.
    ''' </summary>
    Public IdObjektu As Guid = Nothing
    Public TypObjektu As Type = Nothing

    Public Sub New(lIdObjektu As Guid, lTypObjektu As Type)
        Me.IdObjektu = lIdObjektu
        Me.TypObjektu = lTypObjektu
    End Sub

End Class
