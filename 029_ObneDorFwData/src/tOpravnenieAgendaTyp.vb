' Maps a code-list record that pairs an eAplikaciaTyp value with a string Id and a Popis text.
' Each setter goes through SetPropertyValue for XPO change tracking. LogString returns an empty
' string, so log entries carry no text for this type.
Imports DevExpress.Xpo

Imports ObneDor.Fw.Base

Imports System.ComponentModel
<Aplikacia(eAplikaciaTyp.Nedefinovana)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.AnoJe)>
<NazovTabulky("OpravnenieAgendaTyp", "OpravnenieAgendaTyp")>
Public Class tOpravnenieAgendaTyp
    Inherits XPObjectObneDor

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Private _Aplikacia As eAplikaciaTyp
    Public Property Aplikacia() As eAplikaciaTyp
        Get
            Return _Aplikacia
        End Get
        Set(ByVal value As eAplikaciaTyp)
            SetPropertyValue(NameOf(Aplikacia), _Aplikacia, value)
        End Set
    End Property

    ''' <summary>
    ''' Id is a plain string with no Size attribute, so its column uses XPO's default string length.
    ''' </summary>
    Private _Id As String
    Public Property Id() As String
        Get
            Return _Id
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Id), _Id, value)
        End Set
    End Property

    Private _popis As String
    <DXDisplayName(GetType(tOpravnenieAgendaTyp), "FwDataRes", NameOf(Popis), "Popis")>
    Public Property Popis() As String
        Get
            Return _popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Popis), _popis, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
