' Persistent lookup record holding a name and a reminder flag. Both setters go through
' SetPropertyValue, so XPO records each change and raises its property notifications. LogString
' returns the name for logging.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nomenklatura)>
<NazovTabulky("Stav norritec", "Stavy norritec")>
<ZachovatPriCisteni(eZachovat.Defaulty)>
Public Class tStavSaldo
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared Type fields belong to the class rather than to any record, and NonPersistent keeps
    ''' them out of the stored columns.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Private _nazov As String
    Private _neposielatUpomienky As Boolean

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)

        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
    End Sub


    ''' <summary>
    ''' The stored name is limited to 50 characters.
    ''' </summary>
    <Size(50)>
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Nazov", _nazov, value)
        End Set
    End Property

    <DXDisplayName(GetType(tStavSaldo), "EcoSunDataRes", "NeposielatUpomienky", "Neposielať upomienky")>
    Public Property NeposielatUpomienky() As Boolean
        Get
            Return _neposielatUpomienky
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("NeposielatUpomienky", _neposielatUpomienky, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns Nothing when no name has been set.
            Return Me.Nazov
        End Get
    End Property

End Class
