' Defines a persisted movement record attached to a customer card, and a validator that requires
' its date. Each record holds identifiers of the originating receipt (a Guid, a document number
' and a closing number), amounts and turnover with and without the tax captioned as DPH, a year
' string and a free note. Each setter goes through XPO's SetPropertyValue, so changes are tracked
' and raise change notifications. The constructor builds a tZakaznickaKartaPohybValidator, passes
' it through ValidatorGlobal.PridajValidator and gives the result to InitValidator, so every
' instance is checked by the single ValidaciaDatum rule.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.AplikaciaEcoSun)>
<NazovTabulky("Pohyb na zákazníckej karte", "Pohyby na zákazníckej karte")>
Public Class tZakaznickaKartaPohyb
    Inherits XpoEcoSun
    ''' <summary>
    ''' Shared and non-persistent, so these Type slots exist once per class rather than per record
    ''' and are never mapped to a database column.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type

    ''' <summary>
    ''' Backing fields for the persistent properties; the setters write them only through
    ''' SetPropertyValue, never directly.
    ''' </summary>
    Private _zakaznickaKarta As tZakaznickaKarta
    Private _zaz_hpr As String
    Private _EAN As String
    Private _Datum As Date
    Private _ROK As String
    Private _paragonOid As Guid
    Private _suma As Decimal
    Private _SumaBez As Decimal
    Private _obrat As Decimal
    Private _obratBez As Decimal
    Private _cislodokladu As Integer
    Private _cislouzavierky As Integer
    Private _tabulka As String
    Private _poznamka As String

    ''' <summary>
    ''' A new validator object is created for each instance and handed to
    ''' ValidatorGlobal.PridajValidator; what that call returns is what InitValidator receives.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitValidator(ValidatorGlobal.PridajValidator(New tZakaznickaKartaPohybValidator))
    End Sub
    <DXDisplayName(GetType(tZakaznickaKartaPohyb), "EcoSunDataRes", "ZakaznickaKarta", "Karta zákazníka")>
    <ShowInGrid(InGrid.Yes)>
    <Association("ZakaznickaKarta-Pohyb")> Public Property ZakaznickaKarta As tZakaznickaKarta
        Get
            Return _zakaznickaKarta
        End Get
        Set(ByVal value As tZakaznickaKarta)
            ' SetPropertyValue assigns the field only when the value differs and then raises the
            ' change notification that XPO uses to mark the object as modified.
            SetPropertyValue(NameOf(ZakaznickaKarta), _zakaznickaKarta, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZakaznickaKartaPohyb), "EcoSunDataRes", "Zaz_hpr", "Zaz_hpr")>
    <GroupField("VFP")>
    <Indexed()>
    <Size(8)> Public Property Zaz_hpr() As String
        Get
            Return _zaz_hpr
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(NameOf(Zaz_hpr), _zaz_hpr, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tZakaznickaKartaPohyb), "EcoSunDataRes", "EAN", "EAN")>
    <Indexed()>
    <ShowInGrid(InGrid.Yes)>
    <GroupField("VFP")>
    <Size(15)> Public Property EAN() As String
        Get
            Return _EAN
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(NameOf(EAN), _EAN, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tZakaznickaKartaPohyb), "EcoSunDataRes", "Datum", "Dátum")>
    <ShowInGrid(InGrid.Yes)>
    Public Property Datum As Date
        Get
            Return _Datum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(Datum), _Datum, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZakaznickaKartaPohyb), "EcoSunDataRes", "ROK", "ROK")>
    <Indexed()>
    <ShowInGrid(InGrid.Yes)>
    <Size(10)> Public Property ROK() As String
        Get
            Return _ROK
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(NameOf(ROK), _ROK, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tZakaznickaKartaPohyb), "EcoSunDataRes", "ParagonOid", "Oid bločku")>
    <Indexed()>
    <ShowInGrid(InGrid.No)>
    Public Property ParagonOid As Guid
        Get
            Return _paragonOid
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(ParagonOid), _paragonOid, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tZakaznickaKartaPohyb), "EcoSunDataRes", "Suma", "Suma")>
    Public Property Suma As Decimal
        Get
            Return _suma
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Suma), _suma, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZakaznickaKartaPohyb), "EcoSunDataRes", "SumaBez", "Suma bez DPH")>
    <ShowInGrid(InGrid.Yes)>
    Public Property SumaBez As Decimal
        Get
            Return _SumaBez
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(SumaBez), _SumaBez, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tZakaznickaKartaPohyb), "EcoSunDataRes", "Obrat", "Obrat")>
    Public Property Obrat As Decimal
        Get
            Return _obrat
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Obrat), _obrat, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tZakaznickaKartaPohyb), "EcoSunDataRes", "ObratBez", "Obrat bez DPH")>
    Public Property ObratBez As Decimal
        Get
            Return _obratBez
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(ObratBez), _obratBez, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tZakaznickaKartaPohyb), "EcoSunDataRes", "CisloDokladu", "Číslo dokladu")>
    Public Property CisloDokladu As Integer
        Get
            Return _cislodokladu
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(CisloDokladu), _cislodokladu, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tZakaznickaKartaPohyb), "EcoSunDataRes", "CisloUzavierky", "Číslo uzávierky")>
    Public Property CisloUzavierky As Integer
        Get
            Return _cislouzavierky
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(CisloUzavierky), _cislouzavierky, value)
        End Set
    End Property

    ''' <summary>
    ''' No Size attribute, so XPO uses its default string column length of 100 characters.
    ''' </summary>
    <ShowInGrid(InGrid.SkrytSupername)>
    Public Property Tabulka As String
        Get
            Return _tabulka
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Tabulka), _tabulka, value)
        End Set
    End Property
    <DXDisplayName(GetType(tZakaznickaKartaPohyb), "EcoSunDataRes", "Poznamka", "Poznámka")>
    <Size(SizeAttribute.Unlimited)>
    Public Property Poznamka As String
        Get
            Return _poznamka
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Poznamka), _poznamka, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns an empty string, so a movement contributes no text wherever LogString is read.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class

''' <summary>
''' Validator for tZakaznickaKartaPohyb, with one critical rule on Datum.
''' </summary>
Public Class tZakaznickaKartaPohybValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        Me.PridajPravidlo(New ValidaciaDatum, Me)
    End Sub


    Public Class ValidaciaDatum
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New
            ' PropertyName is the literal "Datum", not NameOf, so renaming the Datum property also
            ' requires changing this string.
            Me.PropertyName = "Datum"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Dátum musí byť zadaný"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            Dim _pohyb As tZakaznickaKartaPohyb = CType(BussinessObjekt, tZakaznickaKartaPohyb)
            ' The default message and severity are set on every call, before the check, so each
            ' validation starts from the same message.
            NastavDefaultChybu()
            ' Fails with the critical "Dátum musí byť zadaný" message when Datum is empty
            ' according to IsEmpty; any other date passes.
            If _pohyb.Datum.IsEmpty Then
                Return False
            End If
            Return True
        End Function
    End Class

End Class
