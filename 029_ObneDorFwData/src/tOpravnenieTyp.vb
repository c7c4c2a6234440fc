' Defines a permission type that XPO persists, with an application kind, a Skupina text, an Id, a
' Popis and a Pristup value, each set through SetPropertyValue so XPO tracks changes. tOpravnenie
' rows reference these types, and tOpravnenie.SkupinovyPristup matches group entries by the
' referenced type's Oid, not by Id.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base

<Aplikacia(eAplikaciaTyp.oAplikacna), TypTabulky(TypTabulkyAttribute.Ciselnik.AnoJe), NazovTabulky("Typ oprávnenia", "Typ oprávnenia")>
Public Class tOpravnenieTyp
    Inherits XPObjectObneDor

    ''' <summary>
    ''' _Aplikacia holds an eAplikaciaTyp, which XPO stores as its underlying integer.
    ''' </summary>
    Private _Aplikacia As eAplikaciaTyp
    Private _skupina As String
    Private _Id As String
    Private _popis As String
    Private _pristup As ePristup

    Public Sub New(ByVal session As Session)
        MyBase.New(DirectCast(session, UnitOfWorkSun))
    End Sub
    Public Property Aplikacia() As eAplikaciaTyp
        Get
            Return _Aplikacia
        End Get
        Set(value As eAplikaciaTyp)
            SetPropertyValue(Of eAplikaciaTyp)("Aplikacia", _Aplikacia, value)
        End Set
    End Property
    <DXDisplayName(GetType(tOpravnenieTyp), "FwDataRes", "Skupina", "Skupina")>
    Public Property Skupina() As String
        Get
            Return _skupina
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Skupina", _skupina, value)
        End Set
    End Property
    ''' <summary>
    ''' Id is plain text with XPO's default length, and nothing here enforces uniqueness, so two
    ''' types may share an Id.
    ''' </summary>
    Public Property Id() As String
        Get
            Return _Id
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Id", _Id, value)
        End Set
    End Property
    <DXDisplayName(GetType(tOpravnenieTyp), "FwDataRes", "Popis", "Popis")>
    Public Property Popis() As String
        Get
            Return _popis
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Popis", _popis, value)
        End Set
    End Property
    <DXDisplayName(GetType(tOpravnenieTyp), "FwDataRes", "Pristup", "Prístup")>
    Public Property Pristup() As ePristup
        Get
            Return _pristup
        End Get
        Set(value As ePristup)
            SetPropertyValue(Of ePristup)("Pristup", _pristup, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns Popis directly, so the value is Nothing until a description has been set.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Popis
        End Get
    End Property
End Class
