Imports DevExpress.Xpo
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
''' <summary>
''' Favourite button group record. It derives from plain XPObject with a Session constructor, not
''' XpoEcoSun. DeferredDeletion(False) makes a delete remove the row at once instead of marking it.
''' </summary>
<Aplikacia(eAplikaciaTyp.eSpolocne),
DeferredDeletion(False)>
Public Class tOblubeneTlacak
    Inherits XPObject

#Region "Direktiva"

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub
#End Region

#Region "Variables"
    ''' <summary>
    ''' Index is a key separate from the Oid that XPObject supplies. Nothing in this class keeps it
    ''' unique.
    ''' </summary>
    Private _index As Integer
    Private _rodicIndex As Integer
    ''' <summary>
    ''' Setting one Pozicia does not renumber the others, so equal positions can occur.
    ''' </summary>
    Private _pozicia As Integer
    Private _nazovSkupiny As String
    Private _defaultne As Boolean

    ''' <summary>
    ''' Kľúč každého záznamu
    ''' </summary>
    Public Property Index As Integer
        Get
            Return _index
        End Get
        Set(value As Integer)
            ' Change notification fires only when the new value differs.
            SetPropertyValue("Index", _index, value)
        End Set
    End Property


    ''' <summary>
    ''' Pre rozdelenie záznamov na rôzne skupiny a prepojenie s užívateľmi
    ''' </summary>
    Public Property RodicIndex As Integer
        Get
            Return _rodicIndex
        End Get
        Set(value As Integer)
            ' Nothing here checks that RodicIndex matches an existing Index.
            SetPropertyValue("RodicIndex", _rodicIndex, value)
        End Set
    End Property

    ''' <summary>
    ''' Usporiadanie záznamov
    ''' </summary>
    Public Property Pozicia As Integer
        Get
            Return _pozicia
        End Get
        Set(value As Integer)
            ' Callers must keep positions consistent when reordering.
            SetPropertyValue("Pozicia", _pozicia, value)
        End Set
    End Property


    ''' <summary>
    ''' Názov skupiny
    ''' </summary>
    <Size(50)>
    Public Property Skupina As String
        Get
            Return _nazovSkupiny
        End Get
        Set(value As String)
            SetPropertyValue("NazovSkupiny", _nazovSkupiny, value)
        End Set
    End Property


    ''' <summary>
    ''' Ak je Defaultne = True = defaultné nastavenie pre všetkých užívateľov
    ''' ak je Defaultne = False, príslušná skupina je len pre príslušného užívateľa
    ''' </summary>
    Public Property Defaultne As Boolean
        Get
            Return _defaultne
        End Get
        Set(value As Boolean)
            SetPropertyValue("Defaultne", _defaultne, value)
        End Set
    End Property

#End Region

End Class
