' Persists one menu entry for an MDI window: a position, three captions, a layout name, a key, a
' structure type, an application type and a source Guid. The class has no logic of its own, and
' every setter calls SetPropertyValue with NameOf, so renaming a property keeps its change
' notification consistent. Like tPocitac and tNastaveniaPocitac, it is marked Lokalne in its
' Aplikacia attribute.
Imports System
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base

''' <summary>
''' Inherits XPObject directly, not XPObjectObneDor, so it gets XPO's integer Oid but none of
''' the framework's base behaviour. DeferredDeletion(False) makes Delete remove the row instead
''' of marking it deleted.
''' </summary>
<DeferredDeletion(False)>
<Aplikacia(eAplikaciaTyp.Lokalne)>
Public Class tOblubeneMdiMenu

    Inherits XPObject
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' Plain integer; nothing here checks positions for duplicates or gaps.
    ''' </summary>
    Private _pozicia As Integer
    Public Property Pozicia() As Integer
        Get
            Return _pozicia
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(Pozicia), _pozicia, value)
        End Set
    End Property

    Private _Caption As String
    ''' <summary>
    ''' Caption and the four text properties below are each stored in a 50-character column.
    ''' </summary>
    <Size(50)>
    Public Property Caption() As String
        Get
            Return _Caption
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Caption), _Caption, value)
        End Set
    End Property
    Private _rozlozenie As String
    <Size(50)>
    Public Property rozlozenie() As String
        Get
            Return _rozlozenie
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(rozlozenie), _rozlozenie, value)
        End Set
    End Property

    Private _textNadpis As String
    <Size(50)>
    Public Property textNadpis() As String
        Get
            Return _textNadpis
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(textNadpis), _textNadpis, value)
        End Set
    End Property

    Private _PovodnyNadpis As String
    <Size(50)>
    Public Property PovodnyNadpis() As String
        Get
            Return _PovodnyNadpis
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(PovodnyNadpis), _PovodnyNadpis, value)
        End Set
    End Property

    Private _key As String
    <Size(50)>
    Public Property Key() As String
        Get
            Return _key
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Key), _key, value)
        End Set
    End Property


    ''' <summary>
    ''' Typ and TypApp hold enum values, which XPO stores by default as their underlying integers.
    ''' </summary>
    Private _typ As etypStruct
    Public Property Typ() As etypStruct
        Get
            Return _typ
        End Get
        Set(value As etypStruct)
            SetPropertyValue(NameOf(Typ), _typ, value)
        End Set
    End Property

    Private _TypApp As eAplikaciaTyp
    Public Property TypApp() As eAplikaciaTyp
        Get
            Return _TypApp
        End Get
        Set(value As eAplikaciaTyp)
            SetPropertyValue(NameOf(TypApp), _TypApp, value)
        End Set
    End Property

    Private _oidZdroj As System.Guid

    ''' <summary>
    ''' A separate Guid value rather than an object reference, so XPO enforces no link from it to
    ''' any table. An unset value is Guid.Empty.
    ''' </summary>
    Public Property OidZdroj() As System.Guid
        Get
            Return _oidZdroj
        End Get
        Set(value As System.Guid)
            SetPropertyValue(NameOf(OidZdroj), _oidZdroj, value)
        End Set
    End Property
End Class
