' Maps a persisted XPO row with a row order, a three-character code, a name and a three-character
' abbreviation. Every change goes through SetPropertyValue for session change tracking. The log
' text is the code only.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel


<AplikaciaAttribute(eAplikaciaTyp.tSpravaPoloziek)>
<NazovTabulkyAttribute("Stupeň súdu", "")>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.False)>
Public Class tStupenPravo
    Inherits XpoEcoSun
    Implements iPoradie

    ''' <summary>
    ''' Decimal order value, so fractional positions are possible. It is indexed for sorting.
    ''' </summary>
    Dim _PoradieRiadku As Decimal
    <Indexed>
    <DXDisplayName(GetType(tStupenPravo), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(Value As Decimal)
            ' Change notification uses the name PoradieRiadku, which differs from the property
            ' name.
            SetPropertyValue("PoradieRiadku", _PoradieRiadku, Value)
        End Set
    End Property

    Dim _Kod As String
    ''' <summary>
    ''' The code column is sized to three characters.
    ''' </summary>
    <Size(3)>
    <ShowInGrid(DevExpress.XtraGrid.Columns.FixedStyle.None)>
    <DXDisplayName(GetType(tStupenPravo), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod As String
        Get
            Return _Kod
        End Get
        Set(Value As String)
            SetPropertyValue("Kod", _Kod, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tStupenPravo), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Only the code is logged, and a Nothing Kod gives empty text.
            Return $"{Kod}"
        End Get
    End Property

    Dim _Nazov As String
    ''' <summary>
    ''' Without a Size attribute, Nazov gets XPO's default column length.
    ''' </summary>
    <ShowInGrid(DevExpress.XtraGrid.Columns.FixedStyle.None)>
    <DXDisplayName(GetType(tStupenPravo), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(value As String)
            SetPropertyValue("Nazov", _Nazov, value)
        End Set
    End Property

    Dim _Skr As String
    ''' <summary>
    ''' Skr has the same three-character limit as Kod, but nothing links the two values. They can
    ''' differ or repeat freely.
    ''' </summary>
    <ShowInGrid(DevExpress.XtraGrid.Columns.FixedStyle.None)>
    <Size(3)>
    <DXDisplayName(GetType(tStupenPravo), "EcoSunDataRes", "Skr", "Skratka")>
    Public Property Skr As String
        Get
            Return _Skr
        End Get
        Set(value As String)
            SetPropertyValue("Skr", _Skr, value)
        End Set
    End Property

    ''' <summary>
    ''' The row is created inside the given unit of work and committed with it. There is no
    ''' validator.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

End Class
