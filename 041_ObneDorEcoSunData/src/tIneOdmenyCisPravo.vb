' Maps a persisted XPO row with a code, a name, a description and a proposed decimal value,
' ordered through iPoradie. Each setter passes through SetPropertyValue so the session sees the
' change. Two shared Type fields, EditForm and GridForm, let other code name entity-specific
' forms. They belong to the class, not to a row, so assigning one affects every instance at once.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel


<AplikaciaAttribute(eAplikaciaTyp.tSpravaPoloziek)>
<NazovTabulkyAttribute("Čisel iných odmien", "")>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.False)>
Public Class tIneOdmenyCisPravo
    Inherits XpoEcoSun
    Implements iPoradie

    ''' <summary>
    ''' Decimal order value that can hold fractional positions. It is indexed for sorting.
    ''' </summary>
    Dim _PoradieRiadku As Decimal
    <Indexed>
    <DXDisplayName(GetType(tIneOdmenyCisPravo), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(Value As Decimal)
            ' The change is reported under PoradieRiadku rather than the property name
            ' iPoradieRiadku.
            SetPropertyValue("PoradieRiadku", _PoradieRiadku, Value)
        End Set
    End Property

    '< editačný formulár špeciálny pre danú entitu
    <NonPersistent>
    Public Shared EditForm As System.Type
    '< grid formulár špeciálny pre danú entitu
    <NonPersistent>
    Public Shared GridForm As System.Type

    Dim _Kod As String
    ''' <summary>
    ''' Size(3) limits the code column to three characters.
    ''' </summary>
    <Size(3)>
    <ShowInGrid(DevExpress.XtraGrid.Columns.FixedStyle.None)>
    <DXDisplayName(GetType(tIneOdmenyCisPravo), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod As String
        Get
            Return _Kod
        End Get
        Set(Value As String)
            SetPropertyValue("Kod", _Kod, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tIneOdmenyCisPravo), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' The log text is the code only, and a Nothing Kod gives empty text.
            Return $"{Kod}"
        End Get
    End Property

    ''' <summary>
    ''' Nazov carries no Size attribute, so XPO gives the column its default string length.
    ''' </summary>
    Dim _Nazov As String
    <ShowInGrid(DevExpress.XtraGrid.Columns.FixedStyle.None)>
    <DXDisplayName(GetType(tIneOdmenyCisPravo), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(value As String)
            SetPropertyValue("Nazov", _Nazov, value)
        End Set
    End Property

    ''' <summary>
    ''' Popis also has no Size, so it gets the same default column length as Nazov.
    ''' </summary>
    Dim _Popis As String
    <ShowInGrid(DevExpress.XtraGrid.Columns.FixedStyle.None)>
    <DXDisplayName(GetType(tIneOdmenyCisPravo), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis As String
        Get
            Return _Popis
        End Get
        Set(value As String)
            SetPropertyValue("Popis", _Popis, value)
        End Set
    End Property

    ''' <summary>
    ''' The proposed value defaults to 0 on a new row, and the setter accepts any Decimal, negatives
    ''' included.
    ''' </summary>
    Dim _NavrhHodnota As Decimal
    <ShowInGrid(DevExpress.XtraGrid.Columns.FixedStyle.None)>
    <DXDisplayName(GetType(tIneOdmenyCisPravo), "EcoSunDataRes", "NavrhHodnota", "Navrhovaná hodnota")>
    Public Property NavrhHodnota As Decimal
        Get
            Return _NavrhHodnota
        End Get
        Set(Value As Decimal)
            SetPropertyValue("NavrhHodnota", _NavrhHodnota, Value)
        End Set
    End Property

    ''' <summary>
    ''' No validator is attached here, so the unchecked setters are the only gate on field values.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

End Class
