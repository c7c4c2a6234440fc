' Describes an in-memory record holding a reference type, free text, an execution date, a duration
' and an order number. The NonPersistent attribute keeps XPO from mapping the class to a table, so
' instances exist only while the session holds them and are never saved. Each setter goes through
' SetPropertyValue, which stores the value and raises XPO change notification, so bound grids
' refresh.
Imports System.ComponentModel
Imports DevExpress.Xpo

Imports ObneDor.Fw.Base

<NonPersistent>
<Aplikacia(eAplikaciaTyp.Nedefinovana)>
Public Class tFloatInfo
    Inherits XPObjectObneDor

    ''' <summary>
    ''' Takes the project's UnitOfWorkSun rather than a plain Session, so an instance can only be
    ''' created inside such a unit of work.
    ''' </summary>
    Public Sub New(session As UnitOfWorkSun)
        MyBase.New(session)
    End Sub

    Private _typOdkazu As eTypOdkazu
    <ShowInGrid(InGrid.Visible)>
    <DXDisplayName(GetType(tFloatInfo), "FwDataRes", NameOf(TypOdkazu), "Typ")>
    Public Property TypOdkazu() As eTypOdkazu
        Get
            Return _typOdkazu
        End Get
        Set(ByVal value As eTypOdkazu)
            SetPropertyValue(NameOf(TypOdkazu), _typOdkazu, value)
        End Set
    End Property

    Private _InfoText As String
    ''' <summary>
    ''' Size(-1) is XPO's unlimited size, so InfoText has no length cap.
    ''' </summary>
    <Size(-1)>
    <ShowInGrid(InGrid.Visible)>
    <DXDisplayName(GetType(tFloatInfo), "FwDataRes", NameOf(InfoText), "Info text")>
    Public Property InfoText() As String
        Get
            Return _InfoText
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(InfoText), _InfoText, value)
        End Set
    End Property

    ''' <summary>
    ''' Date is a value type, so DatumExecute holds Date.MinValue rather than Nothing until it is
    ''' set.
    ''' </summary>
    Private _DatumExecute As Date
    <ShowInGrid(InGrid.Visible)>
    <DXDisplayName(GetType(tFloatInfo), "FwDataRes", NameOf(DatumExecute), "Dátum")>
    Public Property DatumExecute() As Date
        Get
            Return _DatumExecute
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(DatumExecute), _DatumExecute, value)
        End Set
    End Property

    Private _Trvanie As TimeSpan
    <DXDisplayName(GetType(tFloatInfo), "FwDataRes", NameOf(Trvanie), "Trvanie")>
    Public Property Trvanie() As TimeSpan
        Get
            Return _Trvanie
        End Get
        Set(ByVal value As TimeSpan)
            SetPropertyValue(NameOf(Trvanie), _Trvanie, value)
        End Set
    End Property

    Private _poradie As Integer
    <DXDisplayName(GetType(tFloatInfo), "FwDataRes", NameOf(Poradie), "Poradie")>
    Public Property Poradie() As Integer
        Get
            Return _poradie
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(Poradie), _poradie, value)
        End Set
    End Property

    ''' <summary>
    ''' Always returns an empty string, so log entries for this object carry no identifying text.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
