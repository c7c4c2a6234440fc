' A persisted record that links one organization to another as its partner and stores their
' relationship type as an enum. Each setter goes through SetPropertyValue, so the base class sees
' every change. The constructor casts the session to UnitOfWorkEcoSun, so instances must be
' created inside that unit-of-work type.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

''' <summary>
''' Organizacia
''' </summary>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik), NazovTabulky("Organizacia-Partner", "Organizacia-Partner"), Aplikacia(eAplikaciaTyp.EcoSun)>
Public Class tOrganizaciaPartner
    Inherits XpoEcoSun

    Public Sub New(ByVal session As Session)
        ' CType on a reference type throws InvalidCastException when the session is any other
        ' Session subclass, so construction fails outright rather than running without the
        ' application context.
        MyBase.New(CType(session, UnitOfWorkEcoSun))
    End Sub
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type
    Private _organizacia As tOrganizacia
    Private _Partner As tOrganizacia

    <Size(30), ShowInGrid(InGrid.Show), DXDisplayName(GetType(tOrganizaciaPartner), "EcoSunDataRes", "Organizacia", "Organizácia")>
    Public Property Organizacia As tOrganizacia
        Get
            Organizacia = _organizacia
        End Get
        Set(ByVal Value As tOrganizacia)
            ' In XPO, SetPropertyValue writes the backing field and raises the change notification
            ' only when the new value differs from the stored one.
            SetPropertyValue(Of tOrganizacia)(NameOf(Organizacia), _organizacia, Value)
        End Set
    End Property

    <Size(30), ShowInGrid(InGrid.Show), DXDisplayName(GetType(tOrganizaciaPartner), "EcoSunDataRes", "Partner", "Partner")>
    Public Property Partner As tOrganizacia
        Get
            Partner = _Partner
        End Get
        Set(ByVal Value As tOrganizacia)
            SetPropertyValue(Of tOrganizacia)(NameOf(Partner), _Partner, Value)
        End Set
    End Property

    ''' <summary>
    ''' Typ Delal/Zakaz / Client/Supplier
    ''' 0 - neuvedene
    ''' 1 - Zakaznik/Client
    ''' 2 - Dodavatel/Supplier
    ''' 3 Zakaznik a Dodavatel/Client and Supplier
    ''' </summary>
    Private _typDZ As eTypDealZakaz

    ''' <summary>
    ''' Typ Delal/Zakaz / Client/Supplier
    ''' </summary>
    <DXDisplayName(GetType(tOrganizaciaPartner), "EcoSunDataRes", "TypDZ", "Typ Deal/Zakaz")> Public Property TypDZ As eTypDealZakaz
        Get
            TypDZ = _typDZ
        End Get
        Set(ByVal Value As eTypDealZakaz)
            SetPropertyValue(Of eTypDealZakaz)(NameOf(TypDZ), _typDZ, Value)
        End Set
    End Property

    ''' <summary>
    ''' The log text is always empty, so nothing from this record reaches the base class's logging.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
