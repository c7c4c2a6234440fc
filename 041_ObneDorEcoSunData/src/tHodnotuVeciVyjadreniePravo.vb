' Maps a persisted XPO row with a code, a name, a share text and a share numerator and
' denominator, ordered through iPoradie. Setters go through SetPropertyValue so the session tracks
' each change. The setters accept any value. Each new instance also gets a
' tHodnotuVeciVyjadreniePravoValidator attached in the constructor.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel


<AplikaciaAttribute(eAplikaciaTyp.tSpravaPoloziek)>
<NazovTabulkyAttribute("Nie je možné vyjadriť hodnotu veci", "")>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.False)>
Public Class tHodnotuVeciVyjadreniePravo
    Inherits XpoEcoSun
    Implements iPoradie

    ''' <summary>
    ''' Decimal order value. Fractional positions are allowed, and the column is indexed for
    ''' sorting.
    ''' </summary>
    Dim _PoradieRiadku As Decimal
    <Indexed>
    <DXDisplayName(GetType(tHodnotuVeciVyjadreniePravo), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(Value As Decimal)
            ' The change is reported as PoradieRiadku, which differs from the property name
            ' iPoradieRiadku.
            SetPropertyValue("PoradieRiadku", _PoradieRiadku, Value)
        End Set
    End Property

    Dim _Kod As String
    ''' <summary>
    ''' The code column is four characters long.
    ''' </summary>
    <Size(4)>
    <ShowInGrid(DevExpress.XtraGrid.Columns.FixedStyle.None)>
    <DXDisplayName(GetType(tHodnotuVeciVyjadreniePravo), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod As String
        Get
            Return _Kod
        End Get
        Set(Value As String)
            SetPropertyValue("Kod", _Kod, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tHodnotuVeciVyjadreniePravo), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' The log text is just the code, and a Nothing Kod yields empty text.
            Return $"{Kod}"
        End Get
    End Property

    Dim _Nazov As String
    <ShowInGrid(DevExpress.XtraGrid.Columns.FixedStyle.None)>
    <Size(160)>
    <DXDisplayName(GetType(tHodnotuVeciVyjadreniePravo), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(value As String)
            SetPropertyValue("Nazov", _Nazov, value)
        End Set
    End Property


    ''' <summary>
    ''' Podiel is free text of up to five characters, stored separately from PNCit and PNMen. The
    ''' setters do not keep them in step: Podiel "1/2" with PNCit 2 and PNMen 3 is accepted.
    ''' </summary>
    Dim _Podiel As String
    <ShowInGrid(DevExpress.XtraGrid.Columns.FixedStyle.None)>
    <Size(5)>
    <DXDisplayName(GetType(tHodnotuVeciVyjadreniePravo), "EcoSunDataRes", "Podiel", "Podiel")>
    Public Property Podiel As String
        Get
            Return _Podiel
        End Get
        Set(value As String)
            SetPropertyValue("Podiel", _Podiel, value)
        End Set
    End Property

    Dim _PNCit As Integer
    <ShowInGrid(True)>
    <DXDisplayName(GetType(tHodnotuVeciVyjadreniePravo), "EcoSunDataRes", "PNCit", "Podiel čitateľ")>
    Public Property PNCit As Integer
        Get
            Return _PNCit
        End Get
        Set(Value As Integer)
            SetPropertyValue("PNCit", _PNCit, Value)
        End Set
    End Property

    ''' <summary>
    ''' PNMen defaults to 0 on a new row, so any division by it must allow for a zero denominator.
    ''' </summary>
    Dim _PNMen As Integer
    <ShowInGrid(True)>
    <DXDisplayName(GetType(tHodnotuVeciVyjadreniePravo), "EcoSunDataRes", "PNMen", "Podiel menovateľ")>
    Public Property PNMen As Integer
        Get
            Return _PNMen
        End Get
        Set(Value As Integer)
            SetPropertyValue("PNMen", _PNMen, Value)
        End Set
    End Property

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' A fresh validator goes to ValidatorGlobal.PridajValidator, and the instance it returns
        ' is handed to InitValidator. This pairing runs on every construction, so each object gets
        ' its own call.
        Dim v As ValidatorBase = ValidatorGlobal.PridajValidator(New tHodnotuVeciVyjadreniePravoValidator())
        InitValidator(v)
    End Sub

End Class
