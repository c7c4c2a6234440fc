' Kontakt extends the organisation class, adding a support flag and owning a collection of
' GenerovaneUP rows, each stamped with a year and a period. XPO maps Kontakt as a subclass of
' Organizacia, so a Kontakt can be used wherever an Organizacia is expected.
Imports DevExpress.Xpo

Namespace ESW
    Public Class Kontakt
        Inherits CRM.Organizacia

#Region "Properties"
        ''' <summary>
        ''' A public field, which XPO persists but which is assigned without going through
        ''' SetPropertyValue.
        ''' </summary>
        Public Podpora As Boolean

        ''' <summary>
        ''' Aggregated, so XPO deletes a contact's GenerovaneUP rows together with it. The
        ''' association name matches the one on GenerovaneUP.Kontakt.
        ''' </summary>
        <Association("Kontakt-UP", GetType(GenerovaneUP)), Aggregated()> _
        Public ReadOnly Property GenerovaneUP() As XPCollectionSun
            Get
                Return CType(GetCollection("GenerovaneUP"), XPCollectionSun)
            End Get
        End Property
#End Region

    End Class

    Public Class GenerovaneUP
        Inherits XPObjectObneDor

#Region "Properties"
        Private _Oid As Guid
        <Key(True)> _
        Public Overloads Property Oid() As Guid
            Get
                Return _Oid
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("Oid", _Oid, value)
            End Set
        End Property

        Private _Kontakt As Kontakt
        <Association("Kontakt-UP")> _
        Public Property Kontakt() As Kontakt
            Get
                Return _Kontakt
            End Get
            Set(ByVal value As Kontakt)
                SetPropertyValue("Kontakt", _Kontakt, value)
            End Set
        End Property

        ''' <summary>
        ''' Short holds values from -32768 to 32767, which covers calendar years.
        ''' </summary>
        Private _Rok As Short
        Public Property Rok() As Short
            Get
                Return _Rok
            End Get
            Set(ByVal value As Short)
                SetPropertyValue("Rok", _Rok, value)
            End Set
        End Property

        Private _Obdobie As Short
        Public Property Obdobie() As Short
            Get
                Return _Obdobie
            End Get
            Set(ByVal value As Short)
                SetPropertyValue("Obdobie", _Obdobie, value)
            End Set
        End Property
#End Region

#Region "ObjectProperties"
        ''' <summary>
        ''' Returns an empty string, so these rows supply no identifying text.
        ''' </summary>
        Public Overrides ReadOnly Property LogString() As String
            Get
                Return ""
            End Get
        End Property
#End Region

        Public Sub New()

        End Sub

        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

    End Class
End Namespace
