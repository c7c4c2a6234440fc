' Persistent per-user preferences object holding the skin choice, a navigation bar style number
' and whether to check for updates. Each setter goes through SetPropertyValue, so the session sees
' the change and saves it.
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo

Namespace ObneDor.System
Public Class tNastaveniaUzivatel
    Inherits XPObjectObneDor

    Private _NepouzivatSkin As Boolean
    ''' <summary>
    ''' Tým, že bude hodnota TRUE tak aplikácia zobraziť skin, ktorý má aktuálny windows, ak je hodnota FALSE, tak ObneDor skin
    ''' </summary>
    Public Property NepouzivatSkin As Boolean
        Get
            Return _NepouzivatSkin
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("NepouzivatSkin", _NepouzivatSkin, value)
        End Set
    End Property

    Private _MdiNavBarStyle As Integer
    ''' <summary>
    ''' Stored as a plain integer with no range checked here, so readers must handle any value.
    ''' </summary>
    Public Property MdiNavBarStyle As Integer
        Get
            Return _MdiNavBarStyle
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("MdiNavBarStyle", _MdiNavBarStyle, value)
        End Set
    End Property

    Private _kontrolovatAktualizacie As Boolean
    Public Property KontrolovatAktualizacie As Boolean
        Get
            Return _kontrolovatAktualizacie
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("KontrolovatAktualizacie", _kontrolovatAktualizacie, value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' Returns an empty string, so this object contributes no text to the log.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return ""
        End Get
    End Property
End Class
End Namespace
