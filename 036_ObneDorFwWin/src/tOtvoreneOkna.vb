' Persists one record holding three strings (Trieda, Nazov, NazovPohladu), an integer
' ParamTypPohladu, an integer Poradie and a Boolean Aktivne, all on the inherited XPO base. Each
' setter gives SetPropertyValue the property's name, its backing field and the new value, so the
' string passed must stay equal to the property name.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Public Class tOtvoreneOkna
    Inherits XPObjectBase

#Region " Session support "
    ''' <summary>
    ''' The object belongs to the given session, and it is loaded and saved through that session.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Private m_trieda As String
    Public Property Trieda() As String
        Get
            Return m_trieda
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Trieda", m_trieda, value)
        End Set
    End Property

    Private m_nazov As String
    Public Property Nazov() As String
        Get
            Return m_nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Nazov", m_nazov, value)
        End Set
    End Property


    Private m_nazovPohladu As String
    Public Property NazovPohladu() As String
        Get
            Return m_nazovPohladu
        End Get
        Set(ByVal value As String)
            SetPropertyValue("NazovPohladu", m_nazovPohladu, value)
        End Set
    End Property

    Private m_paramTypPohladu As Integer
    Public Property ParamTypPohladu() As Integer
        Get
            Return m_paramTypPohladu
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("ParamTypPohladu", m_paramTypPohladu, value)
        End Set
    End Property
#End Region

    ''' <summary>
    ''' No range or uniqueness check is made here, so callers decide how Poradie values order
    ''' records and handle duplicates.
    ''' </summary>
    Private m_poradie As Integer
    Public Property Poradie() As Integer
        Get
            Return m_poradie
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("Poradie", m_poradie, value)
        End Set
    End Property

    ''' <summary>
    ''' A new object starts with Aktivne False and both integers 0, the field defaults.
    ''' </summary>
    Private m_aktivne As Boolean
    Public Property Aktivne() As Boolean
        Get
            Return m_aktivne
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Aktivne", m_aktivne, value)
        End Set
    End Property

End Class
