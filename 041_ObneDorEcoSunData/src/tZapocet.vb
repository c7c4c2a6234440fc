' Abstract base for offset documents: it holds the date, organization, currency, exchange rate,
' offset total and the Generovane flag. Its OnSaving override calls the overridable
' AktualizaciaPoslaneZapocet before the base save, unless application logic is switched off. This
' lets subclasses such as tVzajomnyZapocet update salda within the same save. The nested
' tVyberOrganizacie is an in-memory row pairing an organization and currency with two sums, and
' eZapocetTyp lists the kinds of offset.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Ucto)>
<NazovTabulky("Zápočet", "Zápočty")>
<NonPersistent>
Public MustInherit Class tZapocet
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared, so one form type is held per class for all instances.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _datum As Date
    <ShowInGrid()>
    <DXDisplayName(GetType(tZapocet), "EcoSunDataRes", "Datum", "Dátum")>
    Public Property Datum As Date
        Get
            Return _datum
        End Get
        Set(value As Date)
            SetPropertyValue("Datum", _datum, value)
        End Set
    End Property

    Private _organizacia As tOrganizacia
    <ShowInGrid()>
    <DXDisplayName(GetType(tZapocet), "EcoSunDataRes", "Organizacia", "Organizácia")>
    Public Property Organizacia As tOrganizacia
        Get
            Return _organizacia
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue("Organizacia", _organizacia, value)
        End Set
    End Property

    Private _mena As tMena
    <ShowInGrid()>
    Public Property Mena As tMena
        Get
            Return _mena
        End Get
        Set(value As tMena)
            SetPropertyValue("Mena", _mena, value)
        End Set
    End Property

    Private _kurz As Decimal
    <DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "Kurz", "Kurz")>
    Public Property Kurz As Decimal
        Get
            Return _kurz
        End Get
        Set(value As Decimal)
            SetPropertyValue("Kurz", _kurz, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored total of the offset, separate from the subclass's in-memory ZapocetFV and ZapocetFD.
    ''' </summary>
    Private _zapocet As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tZapocet), "EcoSunDataRes", "Zapocet", "Suma zápočtu")>
    Public Property Zapocet As Decimal
        Get
            Return _zapocet
        End Get
        Set(value As Decimal)
            SetPropertyValue("Zapocet", _zapocet, value)
        End Set
    End Property

    ''' <summary>
    ''' Read by tVzajomnyZapocetPolozky. When set, payments this offset produced are subtracted from
    ''' the saldo's paid amount so they are not counted twice.
    ''' </summary>
    Private _generovane As Boolean
    <ShowInGrid(InGrid.ReadWrite)>
    <DXDisplayName(GetType(tZapocet), "EcoSunDataRes", "Generovane", "Úhrady sú vygenerované")>
    Public Property Generovane As Boolean
        Get
            Return _generovane
        End Get
        Set(value As Boolean)
            SetPropertyValue("Generovane", _generovane, value)
        End Set
    End Property

    Protected Overrides Sub OnSaving()
        ' With application logic off, the saldo updates are skipped entirely, but the base save
        ' still runs.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Return
        End If
        ' Runs before MyBase.OnSaving, so the saldo changes are in place before the base save
        ' logic.
        AktualizaciaPoslaneZapocet()
        MyBase.OnSaving()
    End Sub
    ''' <summary>
    ''' Does nothing by default. Subclasses override it to update salda.
    ''' </summary>
    Friend Overridable Sub AktualizaciaPoslaneZapocet()
    End Sub

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' In-memory row for choosing an organization, with two sums and a currency, and never saved.
    ''' </summary>
    <NonPersistent>
    Public Class tVyberOrganizacie
        Inherits XPObjectObneDor

        Public Sub New(ByVal session As UnitOfWorkSun)
            MyBase.New(session)
        End Sub

        Private _organizacia As tOrganizacia
        Public Property Organizacia As tOrganizacia
            Get
                Return _organizacia
            End Get
            Set(value As tOrganizacia)
                SetPropertyValue("Organizacia", _organizacia, value)
            End Set
        End Property

        Private _sumaLava As Decimal
        Public Property SumaLava As Decimal
            Get
                Return _sumaLava
            End Get
            Set(value As Decimal)
                SetPropertyValue("SumaLava", _sumaLava, value)
            End Set
        End Property

        Private _sumaPrava As Decimal
        Public Property SumaPrava As Decimal
            Get
                Return _sumaPrava
            End Get
            Set(value As Decimal)
                SetPropertyValue("SumaPrava", _sumaPrava, value)
            End Set
        End Property

        Private _mena As tMena
        Public Property Mena As tMena
            Get
                Return _mena
            End Get
            Set(value As tMena)
                SetPropertyValue("Mena", _mena, value)
            End Set
        End Property

        Public Overrides ReadOnly Property LogString() As String
            Get
                Return String.Empty
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Ziadny is listed first, so it is the enum's default value 0.
    ''' </summary>
    Public Enum eZapocetTyp
        Ziadny
        Vzajomny
        Jednostranny
    End Enum
End Class
