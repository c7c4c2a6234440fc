' Stores a shift pattern (eSmennost) that applies to one device between DatumOd and DatumDo. It
' inherits yearly-record behaviour from XpoEcoSunRocna. Its constructor attaches
' tSmennostValidator, which compares this record with the device's other shift records reached
' through the association. Setters use SetPropertyValue so that changes are tracked.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


<Aplikacia(eAplikaciaTyp.DoprPorHodnot)>
<NazovTabulky("Smennosť", "Smennosť")>
Public Class tSmennost
    Inherits XpoEcoSunRocna
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Dim Validator As Fw.Data.ValidatorBase = ValidatorGlobal.PridajValidator(New tSmennostValidator())
        InitValidator(Validator)
    End Sub


    Private _datumOd As DateTime
    <DXDisplayName(GetType(tSmennost), "EcoSunDataRes", "DatumOd", "Od dátumu")>
    Public Property DatumOd As DateTime
        Get
            Return _datumOd
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("DatumOd", _datumOd, value)
        End Set
    End Property

    Private _datumDo As DateTime
    <DXDisplayName(GetType(tSmennost), "EcoSunDataRes", "DatumDo", "Po dátum")>
    Public Property DatumDo As DateTime
        Get
            Return _datumDo
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("DatumDo", _datumDo, value)
        End Set
    End Property

    Private _smennost As eSmennost
    <DXDisplayName(GetType(tSmennost), "EcoSunDataRes", "Smennost", "Smennosť")>
    Public Property Smennost As eSmennost
        Get
            Return _smennost
        End Get
        Set(value As eSmennost)
            SetPropertyValue(Of eSmennost)("Smennost", _smennost, value)
        End Set
    End Property
    ''' <summary>
    ''' The device end of "Zariadenie-Smennost". The validator walks the opposite collection,
    ''' Zariadenie.Smennost, to compare intervals.
    ''' </summary>
    <Association("Zariadenie-Smennost", GetType(tZariadenie))>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "Zariadenie", "Zariadenie")>
    Public Property Zariadenie As tZariadenie
        Get
            Return _Zariadenie
        End Get
        Set(value As tZariadenie)
            SetPropertyValue(Of tZariadenie)("Zariadenie", _Zariadenie, value)
        End Set
    End Property

    Private _Zariadenie As tZariadenie


    ''' <summary>
    ''' Formats both dates with default DateTime formatting, giving "start - end".
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Format("{0} - {1}", Me._datumOd, Me._datumDo)
        End Get
    End Property
End Class
