' Defines the items of a transport request, tPrepravaPoziadavkaPol, and the validator used for the
' tPrepravaPoziadavka header. Each item joins its header through the "PrepravaPoziadavka-Polozka"
' association and records a customer, an unloading place and a delivery-note reference. The item
' keeps its row order through iPoradie, renumbering itself on every save from its siblings in the
' header's Polozky. The validator asks the header to generate its number when a record is new, and
' requires a request date.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<AplikaciaAttribute(eAplikaciaTyp.EcoartSun), VXOznac(VXOznacAttribute.TypOznacovaniaVX.Dok5),
NazovTabulkyAttribute("Požiadavka na prepravu", "Požiadavky na prepravu"),
TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.C0)>
Public Class tPrepravaPoziadavkaPol
    Inherits XpoEcoSun
    Implements iPoradie

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _prepravaPoziadavka As tPrepravaPoziadavka
    <Association("PrepravaPoziadavka-Polozka"), DXDisplayName(GetType(tPrepravaPoziadavkaPol), "EcoSunDataRes", "PrepravaPoziadavka", "Požiadavka na prepravu")>
    Public Property PrepravaPoziadavka As tPrepravaPoziadavka
        Get
            Return _prepravaPoziadavka
        End Get
        Set(value As tPrepravaPoziadavka)
            SetPropertyValue(NameOf(PrepravaPoziadavka), _prepravaPoziadavka, value)
        End Set
    End Property

    Private _odberatel As tOrganizacia
    <DXDisplayName(GetType(tPrepravaPoziadavkaPol), "EcoSunDataRes", "Odberatel", "Odberateľ")>
    Public Property Odberatel As tOrganizacia
        Get
            Return _odberatel
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue(NameOf(Odberatel), _odberatel, value)
        End Set
    End Property

    Private _miestoVykladky As String
    <DXDisplayName(GetType(tPrepravaPoziadavkaPol), "EcoSunDataRes", "MiestoVykladky", "Miesto vykládky"), Size(250)>
    Public Property MiestoVykladky As String
        Get
            Return _miestoVykladky
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(MiestoVykladky), _miestoVykladky, value)
        End Set
    End Property

    Private _dodaciList As String
    <DXDisplayName(GetType(tPrepravaPoziadavkaPol), "EcoSunDataRes", "DodaciList", "Dodací list"), Size(100)>
    Public Property DodaciList As String
        Get
            Return _dodaciList
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DodaciList), _dodaciList, value)
        End Set
    End Property

#Region "Overrides"
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Items contribute nothing to the log.
            Return ""
        End Get
    End Property
#End Region

    Private _PoradieRiadku As Decimal
    <Indexed, DXDisplayName(GetType(tPol), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(value As Decimal)
            SetPropertyValue("PoradieRiadku", _PoradieRiadku, value)
        End Set
    End Property

    ''' <summary>
    ''' The item renumbers itself on every save, not only the first. It takes one past the highest
    ''' order among all items of the header, itself included. With items 1, 2 and 3, saving item 2
    ''' gives it 4, and a header with no items gives 1.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        ' CInt rounds fractional orders to the nearest integer, with halves going to the even
        ' value. An order of 2.5 counts as 2 and 3.5 counts as 4.
        Dim numbers As List(Of Integer) = PrepravaPoziadavka.Polozky.Select(Function(p) CInt(p.iPoradieRiadku)).ToList()
        Dim maxNumber As Integer = If(numbers.Count > 0, numbers.Max(), 0)
        iPoradieRiadku = maxNumber + 1
    End Sub

End Class

Public Class tPrepravaPoziadavkaValidator
    Inherits ValidatorBase

    Public Sub New()
        MyBase.New
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()

        PridajPravidlo(New ValidaciaDatum(), Me)
    End Sub

    ''' <summary>
    ''' On a new record, the header's VygenerujCislo is called. DirectCast throws if the object is
    ''' not a tPrepravaPoziadavka.
    ''' </summary>
    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        Dim pp = DirectCast(BussinessObjekt, tPrepravaPoziadavka)
        pp.VygenerujCislo()
    End Function

    Private Class ValidaciaDatum
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = NameOf(tPrepravaPoziadavka.DatumPoziadavky)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Dátum musí byť zadaný"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim pp = DirectCast(BussinessObjekt, tPrepravaPoziadavka)

            ' Comparing with Nothing matches the default value of the date's type, so a request
            ' whose date was never set fails with the Critical message.
            If pp.DatumPoziadavky = Nothing Then Return False

            Return True
        End Function
    End Class
End Class
