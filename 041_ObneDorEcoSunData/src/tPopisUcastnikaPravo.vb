' Maps a persisted XPO row with a row order, a three-character code and a name. Setters route
' through SetPropertyValue so the owning unit of work tracks edits. LogString shows only the code.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel


<AplikaciaAttribute(eAplikaciaTyp.tSpravaPoloziek)>
<NazovTabulkyAttribute("Popis učastníka", "")>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.False)>
Public Class tPopisUcastnikaPravo
    Inherits XpoEcoSun
    Implements iPoradie

    ''' <summary>
    ''' Decimal order, so fractional positions fit. It is indexed for sorting.
    ''' </summary>
    Dim _PoradieRiadku As Decimal
    <Indexed>
    <DXDisplayName(GetType(tPopisUcastnikaPravo), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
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
    ''' The code column is three characters long.
    ''' </summary>
    <Size(3)>
    <ShowInGrid(DevExpress.XtraGrid.Columns.FixedStyle.None)>
    <DXDisplayName(GetType(tPopisUcastnikaPravo), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod As String
        Get
            Return _Kod
        End Get
        Set(Value As String)
            SetPropertyValue("Kod", _Kod, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tPopisUcastnikaPravo), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' A Nothing Kod interpolates to empty log text.
            Return $"{Kod}"
        End Get
    End Property

    ''' <summary>
    ''' No Size is given, so the column takes XPO's default string length.
    ''' </summary>
    Dim _Nazov As String
    <ShowInGrid(DevExpress.XtraGrid.Columns.FixedStyle.None)>
    <DXDisplayName(GetType(tPopisUcastnikaPravo), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(value As String)
            SetPropertyValue("Nazov", _Nazov, value)
        End Set
    End Property

    ''' <summary>
    ''' The row joins the given unit of work and is saved with it. No validator is attached.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

End Class
