' Defines tTypOrganizacie, an XPO persistent record holding an order value and a Typ text of up to
' 20 characters, with LogString reporting Typ.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Typy organizacií urcuju ucel založenia finančných, nákupných, predajných, skladových, trzných a pod. stredísk
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.Systemova), NazovTabulky("Typ organizácie", "Typy organizácie")>
Public Class tTypOrganizacie
    Inherits XpoEcoSun
    Implements iPoradie

    Private _PoradieRiadku As Decimal
    Private _Typ As String

    ''' <summary>
    ''' The session is passed on unchanged to XpoEcoSun.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Indexed gives the order column a database index. The setter goes through SetPropertyValue so
    ''' the session records the change.
    ''' </summary>
    <Indexed, DXDisplayName(GetType(tTypOrganizacie), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku"), GroupField("Systémové polia")>
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PoradieRiadku", _PoradieRiadku, value)
        End Set
    End Property

    <Size(20), ShowInGrid(InGrid.Show), DXDisplayName(GetType(tTypOrganizacie), "EcoSunDataRes", "Typ", "Typ")>
    Public Property Typ As String
        Get
            Return _Typ
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Typ", _Typ, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns Nothing until Typ has been assigned.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Typ
        End Get
    End Property

End Class
