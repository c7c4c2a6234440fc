' Maps a persisted XPO row that ties a decimal Nahrada amount to a code and a DatumOd to DatumDo
' period, ordered through iPoradie. Setters pass through SetPropertyValue for change tracking. The
' log text includes the start date, so two rows with the same code but different periods log
' differently.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel


<AplikaciaAttribute(eAplikaciaTyp.tSpravaPoloziek)>
<NazovTabulkyAttribute("Základná náhrada z 1 km jazdy", "")>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.False)>
Public Class tZNahrada1KmPravo
    Inherits XpoEcoSun
    Implements iPoradie

    ''' <summary>
    ''' Decimal order, so fractional positions such as 2.5 are possible. It is indexed for sorting.
    ''' </summary>
    Dim _PoradieRiadku As Decimal
    <Indexed>
    <DXDisplayName(GetType(tZNahrada1KmPravo), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(Value As Decimal)
            ' The change is reported as PoradieRiadku, not iPoradieRiadku.
            SetPropertyValue("PoradieRiadku", _PoradieRiadku, Value)
        End Set
    End Property


    Dim _Kod As String
    ''' <summary>
    ''' The code column is sized for four characters.
    ''' </summary>
    <Size(4)>
    <ShowInGrid(DevExpress.XtraGrid.Columns.FixedStyle.None)>
    <DXDisplayName(GetType(tZNahrada1KmPravo), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod As String
        Get
            Return _Kod
        End Get
        Set(Value As String)
            SetPropertyValue("Kod", _Kod, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tZNahrada1KmPravo), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' DatumOd.ToString formats with the current culture, so the log text differs between
            ' machine settings. An unset date prints as Date.MinValue.
            Return $"{Kod} {DatumOd.ToString}"
        End Get
    End Property

    ''' <summary>
    ''' DatumOd defaults to Date.MinValue on a new row.
    ''' </summary>
    Dim _DatumOd As Date
    <ShowInGrid(DevExpress.XtraGrid.Columns.FixedStyle.None)>
    <DXDisplayName(GetType(tZNahrada1KmPravo), "EcoSunDataRes", "DatumOd", "Dátum od")>
    Public Property DatumOd As Date
        Get
            Return _DatumOd
        End Get
        Set(Value As Date)
            SetPropertyValue("DatumOd", _DatumOd, Value)
        End Set
    End Property

    ''' <summary>
    ''' No setter rejects a DatumDo earlier than DatumOd, so an inverted period is stored as
    ''' entered.
    ''' </summary>
    Dim _DatumDo As Date
    <ShowInGrid(DevExpress.XtraGrid.Columns.FixedStyle.None)>
    <DXDisplayName(GetType(tZNahrada1KmPravo), "EcoSunDataRes", "DatumDo", "Dátum do")>
    Public Property DatumDo As Date
        Get
            Return _DatumDo
        End Get
        Set(Value As Date)
            SetPropertyValue("DatumDo", _DatumDo, Value)
        End Set
    End Property

    ''' <summary>
    ''' The amount defaults to 0 and the setter accepts any Decimal, negatives included.
    ''' </summary>
    Dim _Nahrada As Decimal
    <ShowInGrid(DevExpress.XtraGrid.Columns.FixedStyle.None)>
    <DXDisplayName(GetType(tZNahrada1KmPravo), "EcoSunDataRes", "Nahrada", "Náhrada")>
    Public Property Nahrada As Decimal
        Get
            Return _Nahrada
        End Get
        Set(Value As Decimal)
            SetPropertyValue("Nahrada", _Nahrada, Value)
        End Set
    End Property

    ''' <summary>
    ''' The row lives in the given unit of work and is committed with it. No validator is attached.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

End Class
