' Holds a code-list record for an asset kind: an item code, a production code, a name, an
' eMajetokTyp type, and references to a tax depreciation group and an accounting depreciation
' group. It also references two tUcetAnalytika accounts, one for the asset and one for accumulated
' depreciation, and carries a validity date. Every setter uses SetPropertyValue so XPO tracks the
' change. The class performs no calculation with the linked groups or accounts. LogString joins
' the three text fields.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Framework attributes mark the class for both EcoSun application types, as a code-list table,
''' with the retention setting used during cleanup and its captions.
''' </summary>
<Aplikacia(eAplikaciaTyp.BC_EcoSun), Aplikacia(eAplikaciaTyp.SS_EcoSun),
 TypTabulky(TypTabulkyAttribute.Ciselnik.Ano), ZachovatPriCisteni(eZachovat.Zachovat),
 NazovTabulkyAttribute("Druh majetku", "Druhy majetku")>
Public Class tDruhMajetok
    Inherits XpoEcoSun

    <NonPersistent()> Public Shared EditForm As Type
    <NonPersistent()> Public Shared GridForm As Type

    ''' <summary>
    ''' The record is always bound to the UnitOfWorkEcoSun passed in.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Polozka and KodProdukcie carry no Size attribute, so XPO's default string column length
    ''' applies to them. Nazov is widened to 300.
    ''' </summary>
    Private _polozka As String
    <System.ComponentModel.DXDisplayName(GetType(tDruhMajetok), "EcoSunDataRes", NameOf(Polozka), "Položka")>
    Public Property Polozka() As String
        Get
            Return _polozka
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Polozka), _polozka, value)
        End Set
    End Property

    Private _kodProdukcie As String
    <System.ComponentModel.DXDisplayName(GetType(tDruhMajetok), "EcoSunDataRes", NameOf(KodProdukcie), "Kód produkcie")>
    Public Property KodProdukcie() As String
        Get
            Return _kodProdukcie
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(KodProdukcie), _kodProdukcie, value)
        End Set
    End Property

    Private _nazov As String
    <System.ComponentModel.DXDisplayName(GetType(tDruhMajetok), "EcoSunDataRes", NameOf(Nazov), "Názov"), Size(300)>
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Nazov), _nazov, value)
        End Set
    End Property


    ''' <summary>
    ''' The enum is persisted as its underlying value. Reordering eMajetokTyp members would change
    ''' how stored rows read back.
    ''' </summary>
    Private _typ As eMajetokTyp
    <System.ComponentModel.DXDisplayName(GetType(tDruhMajetok), "EcoSunDataRes", NameOf(Typ), "Typ")>
    Public Property Typ() As eMajetokTyp
        Get
            Return _typ
        End Get
        Set(ByVal value As eMajetokTyp)
            SetPropertyValue(NameOf(Typ), _typ, value)
        End Set
    End Property

    ''' <summary>
    ''' References a tDanovaOdpisSkupinaMajetok record. Its rates and period are reached through
    ''' this link and are not copied into this record.
    ''' </summary>
    Private _danovaSkupina As tDanovaOdpisSkupinaMajetok
    <System.ComponentModel.DXDisplayName(GetType(tDruhMajetok), "EcoSunDataRes", NameOf(DanovaSkupina), "Daňová odpis. skupina")>
    Public Property DanovaSkupina() As tDanovaOdpisSkupinaMajetok
        Get
            Return _danovaSkupina
        End Get
        Set(ByVal value As tDanovaOdpisSkupinaMajetok)
            SetPropertyValue(NameOf(DanovaSkupina), _danovaSkupina, value)
        End Set
    End Property

    Private _uctovnaSkupina As tUctovnaOdpisSkupinaMajetok
    <System.ComponentModel.DXDisplayName(GetType(tDruhMajetok), "EcoSunDataRes", NameOf(UctovnaSkupina), "Účtovná odpis. skupina")>
    Public Property UctovnaSkupina() As tUctovnaOdpisSkupinaMajetok
        Get
            Return _uctovnaSkupina
        End Get
        Set(ByVal value As tUctovnaOdpisSkupinaMajetok)
            SetPropertyValue(NameOf(UctovnaSkupina), _uctovnaSkupina, value)
        End Set
    End Property

    ''' <summary>
    ''' Both account references share the tUcetAnalytika type, and only the property name
    ''' distinguishes the asset account from the depreciation account.
    ''' </summary>
    Private _ucetMajetku As tUcetAnalytika
    <System.ComponentModel.DXDisplayName(GetType(tDruhMajetok), "EcoSunDataRes", NameOf(UcetMajetku), "Účet majetku")>
    Public Property UcetMajetku() As tUcetAnalytika
        Get
            Return _ucetMajetku
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(NameOf(UcetMajetku), _ucetMajetku, value)
        End Set
    End Property

    Private _ucetOpravok As tUcetAnalytika
    <System.ComponentModel.DXDisplayName(GetType(tDruhMajetok), "EcoSunDataRes", NameOf(UcetOpravok), "Účet oprávok")>
    Public Property UcetOpravok() As tUcetAnalytika
        Get
            Return _ucetOpravok
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(NameOf(UcetOpravok), _ucetOpravok, value)
        End Set
    End Property


    ''' <summary>
    ''' The validity date is the only property here flagged for grid display with InGrid.Taha.
    ''' </summary>
    Private _DatumPlatnosti As Date
    <System.ComponentModel.DXDisplayName(GetType(tDruhMajetok), "EcoSunDataRes", NameOf(DatumPlatnosti), "Dátum platnosti"),
     ShowInGrid(InGrid.Taha)>
    Public Property DatumPlatnosti() As Date
        Get
            Return _DatumPlatnosti
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(DatumPlatnosti), _DatumPlatnosti, value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayName(GetType(tDruhMajetok), "EcoSunDataRes", NameOf(LogString), "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' The & operator treats Nothing as an empty string, so missing parts leave empty
            ' slots. For example, Polozka "12", no KodProdukcie and Nazov "X" give "12//X".
            Return Polozka & "/" & KodProdukcie & "/" & Nazov
        End Get
    End Property
End Class
