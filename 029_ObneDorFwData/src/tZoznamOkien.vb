Imports DevExpress.Xpo

Imports ObneDor.Fw.Base

''' <summary>
''' DeferredDeletion(False) makes Delete remove the row physically instead of marking it with a
''' GCRecord, so a deleted entry cannot be restored from the table.
''' </summary>
<DeferredDeletion(False)>
<Aplikacia(eAplikaciaTyp.Nedefinovana)>
Public Class tZoznamOkien
    Inherits XPObject

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Pozicia is a plain integer, and the class does not keep positions unique or consecutive.
    ''' </summary>
    Private _pozicia As Integer
    Public Property Pozicia() As Integer

        Get
            Return _pozicia
        End Get
        Set(ByVal value As Integer)
            ' Property names are passed as string literals, not NameOf. A rename needs the
            ' matching string edited too, or change notification will name a member that does not
            ' exist.
            SetPropertyValue("Pozicia", _pozicia, value)
        End Set
    End Property

    Private _Caption As String
    <Size(255)>
    Public Property Caption() As String
        Get
            Return _Caption
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Caption", _Caption, value)
        End Set
    End Property

    Private _oidZdroja As String
    ''' <summary>
    ''' OidZdroja is text of at most 100 characters, so any key stored here is kept in string form.
    ''' </summary>
    <Size(100)>
    Public Property OidZdroja() As String
        Get
            Return _oidZdroja
        End Get
        Set(ByVal value As String)
            SetPropertyValue("OidZdroja", _oidZdroja, value)
        End Set
    End Property

    Private _rozlozenie As String
    <Size(255)>
    Public Property rozlozenie() As String
        Get
            Return _rozlozenie
        End Get
        Set(ByVal value As String)
            SetPropertyValue("rozlozenie", _rozlozenie, value)
        End Set
    End Property

    Private _textNadpis As String
    <Size(255)>
    Public Property textNadpis() As String
        Get
            Return _textNadpis
        End Get
        Set(ByVal value As String)
            SetPropertyValue("textNadpis", _textNadpis, value)
        End Set
    End Property

    Private _NameOkna As String
    <Size(255)>
    Public Property NameOkna() As String
        Get
            Return _NameOkna
        End Get
        Set(ByVal value As String)
            SetPropertyValue("NameOkna", _NameOkna, value)
        End Set
    End Property

    Private _rok As String
    ''' <summary>
    ''' Rok and Rot are both strings capped at 15 characters, not numeric columns.
    ''' </summary>
    <Size(15)>
    Public Property Rok() As String
        Get
            Return _rok
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Rok", _rok, value)
        End Set
    End Property

    Private _rot As String
    <Size(15)>
    Public Property Rot() As String
        Get
            Return _rot
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Rot", _rot, value)
        End Set
    End Property

    Private _keyOkna As String
    <Size(255)>
    Public Property KeyOkna() As String
        Get
            Return _keyOkna
        End Get
        Set(ByVal value As String)
            SetPropertyValue("KeyOkna", _keyOkna, value)
        End Set
    End Property

    ''' <summary>
    ''' Typ and TypApp use NameOf, so their notification names follow a rename automatically, unlike
    ''' the literal names elsewhere in this class.
    ''' </summary>
    Private _typ As etypStruct
    Public Property Typ() As etypStruct
        Get
            Return _typ
        End Get
        Set(ByVal value As etypStruct)
            SetPropertyValue(NameOf(Typ), _typ, value)
        End Set
    End Property

    Private _TypApp As eAplikaciaTyp
    Public Property TypApp() As eAplikaciaTyp
        Get
            Return _TypApp
        End Get
        Set(ByVal value As eAplikaciaTyp)
            SetPropertyValue(NameOf(TypApp), _TypApp, value)
        End Set
    End Property

    ''' <summary>
    ''' Boolean column; a new object starts with False until it is set.
    ''' </summary>
    Private _Aktivne As Boolean
    Public Property Aktivne() As Boolean
        Get
            Return _Aktivne
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Aktivne", _Aktivne, value)
        End Set
    End Property

    Private _PomParam As String
    <Size(100)>
    Public Property PomParam() As String
        Get
            Return _PomParam
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PomParam", _PomParam, value)
        End Set
    End Property
End Class
