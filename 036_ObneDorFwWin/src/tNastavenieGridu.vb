' Persists a record linked to a tPanel through the "Panel-GridView" association, holding a name, a
' Guid position, a byte array and a Guid resource id. Each setter passes the property name,
' backing field and new value to SetPropertyValue, so changes go through the inherited base rather
' than straight to the field.
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

Public Class tNastavenieGridu
    Inherits XPObjectBase

#Region " Session support "
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Private m_panel As tPanel
    ''' <summary>
    ''' The association name must match the one on the tPanel side for XPO to pair both ends.
    ''' </summary>
    <Association("Panel-GridView")> _
    Public Property Panel() As tPanel
        Get
            Return m_panel
        End Get
        Set(ByVal value As tPanel)
            SetPropertyValue("Panel", m_panel, value)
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

    Private m_pozicia As Guid
    Public Property Pozicia() As Guid
        Get
            Return m_pozicia
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("Pozicia", m_pozicia, value)
        End Set
    End Property

    Private m_data() As Byte
    Public Property Data() As Byte()
        Get
            Return m_data
        End Get
        Set(ByVal value As Byte())
            ' Only assigning a new array goes through SetPropertyValue; changing the existing
            ' array's bytes in place does not.
            SetPropertyValue("Data", m_data, value)
        End Set
    End Property

    Private m_resourceId As Guid
    Public Property ResourceId() As Guid
        Get
            Return m_resourceId
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("ResourceId", m_resourceId, value)
        End Set
    End Property


#End Region


End Class
