' Maps one persisted XPO row holding a row order, a five-character code, a two-character Vzorec
' value and five decimal amounts: ZakladOd, ZakladDo, CenaZaklad, ZKazdych and Navyse. Every
' setter goes through SetPropertyValue, so the owning UnitOfWorkEcoSun tracks each change and
' saves it on commit. The class only stores these values. Nothing in it computes a result from
' them or checks how they relate, so any such rule lives in the code that reads the rows.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel


<AplikaciaAttribute(eAplikaciaTyp.tSpravaPoloziek)>
<NazovTabulkyAttribute("Prepocet hodnotenej veci", "")>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.False)>
Public Class tHodnotaVeciPravo
    Inherits XpoEcoSun
    Implements iPoradie

    ''' <summary>
    ''' Backing field for the iPoradie order value. It is a Decimal, so fractional positions such as
    ''' 1.5 can be stored.
    ''' </summary>
    Dim _PoradieRiadku As Decimal
    ''' <summary>
    ''' Indexed makes XPO create a database index on this column, which serves lookups and sorting
    ''' by row order.
    ''' </summary>
    <Indexed>
    <DXDisplayName(GetType(tHodnotaVeciPravo), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(Value As Decimal)
            ' The change is reported under the name PoradieRiadku, not under the property name
            ' iPoradieRiadku, so any listener matching on property names must use this string.
            SetPropertyValue("PoradieRiadku", _PoradieRiadku, Value)
        End Set
    End Property


    Dim _Kod As String
    ''' <summary>
    ''' Size(5) sets the database column length for the code to five characters.
    ''' </summary>
    <Size(5)>
    <ShowInGrid(DevExpress.XtraGrid.Columns.FixedStyle.None)>
    <DXDisplayName(GetType(tHodnotaVeciPravo), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod As String
        Get
            Return _Kod
        End Get
        Set(Value As String)
            SetPropertyValue("Kod", _Kod, Value)
        End Set
    End Property

    Dim _Vzorec As String
    ''' <summary>
    ''' The Vzorec column is sized for two characters only.
    ''' </summary>
    <Size(2)>
    <ShowInGrid(DevExpress.XtraGrid.Columns.FixedStyle.None)>
    <DXDisplayName(GetType(tHodnotaVeciPravo), "EcoSunDataRes", "Vzorec", "Vzorec")>
    Public Property Vzorec As String
        Get
            Return _Vzorec
        End Get
        Set(Value As String)
            SetPropertyValue("Vzorec", _Vzorec, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tHodnotaVeciPravo), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' The log text is the code alone. A Nothing Kod interpolates to empty text rather than
            ' throwing.
            Return $"{Kod}"
        End Get
    End Property

    ''' <summary>
    ''' No setter compares ZakladOd with ZakladDo, so an inverted pair such as 1000 and 500 is
    ''' stored exactly as entered.
    ''' </summary>
    Dim _ZakladOd As Decimal
    <ShowInGrid(DevExpress.XtraGrid.Columns.FixedStyle.None)>
    <DXDisplayName(GetType(tHodnotaVeciPravo), "EcoSunDataRes", "ZakladOd", "Základ od")>
    Public Property ZakladOd As Decimal
        Get
            Return _ZakladOd
        End Get
        Set(Value As Decimal)
            SetPropertyValue("ZakladOd", _ZakladOd, Value)
        End Set
    End Property

    Dim _ZakladDo As Decimal
    <ShowInGrid(DevExpress.XtraGrid.Columns.FixedStyle.None)>
    <DXDisplayName(GetType(tHodnotaVeciPravo), "EcoSunDataRes", "ZakladDo", "Základ do")>
    Public Property ZakladDo As Decimal
        Get
            Return _ZakladDo
        End Get
        Set(Value As Decimal)
            SetPropertyValue("ZakladDo", _ZakladDo, Value)
        End Set
    End Property

    ''' <summary>
    ''' Like the other amounts, this defaults to 0 on a new row and accepts any Decimal, negatives
    ''' included.
    ''' </summary>
    Dim _CenaZaklad As Decimal
    <ShowInGrid(DevExpress.XtraGrid.Columns.FixedStyle.None)>
    <DXDisplayName(GetType(tHodnotaVeciPravo), "EcoSunDataRes", "CenaZaklad", "Poplatok zo základu")>
    Public Property CenaZaklad As Decimal
        Get
            Return _CenaZaklad
        End Get
        Set(Value As Decimal)
            SetPropertyValue("CenaZaklad", _CenaZaklad, Value)
        End Set
    End Property

    Dim _ZKazdych As Decimal
    <ShowInGrid(DevExpress.XtraGrid.Columns.FixedStyle.None)>
    <DXDisplayName(GetType(tHodnotaVeciPravo), "EcoSunDataRes", "ZKazdych", "Za každých nad základ")>
    Public Property ZKazdych As Decimal
        Get
            Return _ZKazdych
        End Get
        Set(Value As Decimal)
            SetPropertyValue("ZKazdych", _ZKazdych, Value)
        End Set
    End Property

    Dim _Navyse As Decimal
    <ShowInGrid(DevExpress.XtraGrid.Columns.FixedStyle.None)>
    <DXDisplayName(GetType(tHodnotaVeciPravo), "EcoSunDataRes", "Navyse", "Navyše k základu")>
    Public Property Navyse As Decimal
        Get
            Return _Navyse
        End Get
        Set(Value As Decimal)
            SetPropertyValue("Navyse", _Navyse, Value)
        End Set
    End Property

    ''' <summary>
    ''' The object is created inside the given unit of work, so it is saved or discarded together
    ''' with that session.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

End Class
