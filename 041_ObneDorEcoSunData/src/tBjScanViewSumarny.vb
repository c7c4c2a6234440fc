' Carries one in-memory summary row that holds total good and NG quantities, with the defect rate
' derived from them on every read. The class is NonPersistent, so callers set the two counts
' themselves. The setters go through SetPropertyValue, so XPO raises change notifications for
' bound views.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.Ziadny), NazovTabulky("Sumárny pohľad na BJ sken", "Sumárne pohľady na BJ skeny")>
<NonPersistent>
Public Class tBjScanViewSumarny
    Inherits XpoEcoSun
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
    Private _GoodQuantity As Integer
    <DXDisplayName(GetType(tBjScanViewSumarny), "EcoSunDataRes", "GoodQuantity", "GoodQuantity")>
    Public Property GoodQuantity() As Integer
        Get
            Return _GoodQuantity
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("GoodQuantity", _GoodQuantity, value)
        End Set
    End Property

    Private _NGQuantity As Integer
    <DXDisplayName(GetType(tBjScanViewSumarny), "EcoSunDataRes", "NGQuantity", "NGQuantity")>
    Public Property NGQuantity() As Integer
        Get
            Return _NGQuantity
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("NGQuantity", _NGQuantity, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns 0 when both quantities are 0, and otherwise NG divided by the total. Example:
    ''' GoodQuantity 990 and NGQuantity 10 give 10 / 1000 = 0.01.
    ''' </summary>
    <NonPersistent>
    <DXDisplayName(GetType(tBjScanViewSumarny), "EcoSunDataRes", "DefectRate", "DefectRate")>
    Public ReadOnly Property DefectRate() As Decimal
        Get
            If GoodQuantity + NGQuantity = 0 Then
                Return 0
            End If
            Return NGQuantity / (GoodQuantity + NGQuantity)
        End Get
    End Property

    ''' <summary>
    ''' Returns empty log text.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
