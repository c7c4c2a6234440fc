' Persistent record holding a number, an issue date and a due date, an organisation, an amount, a
' difference, a note and a delay count, each stored through SetPropertyValue under its own
' property name. DeferredDeletion(False) makes XPO delete rows physically instead of marking them
' as deleted, so a deleted record leaves nothing behind to restore or purge later. The Organizacia
' reference has no Association attribute, so the organisation side keeps no collection of these
' records.
Imports DevExpress.Xpo

Namespace CRM

    <DeferredDeletion(False)> _
    Public Class Faktura
        Inherits XPObjectObneDor

#Region "Properties"
        Private _Oid As Guid
        ''' <summary>
        ''' Key(True) lets XPO generate the Guid when the object is first saved. Overloads hides the
        ''' base class's Oid.
        ''' </summary>
        <Key(True)> _
        Public Overloads Property Oid() As Guid
            Get
                Return _Oid
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("Oid", _Oid, value)
            End Set
        End Property

        Private _cisloFa As Integer
        Public Property CisloFa() As Integer
            Get
                Return _cisloFa
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("CisloFa", _cisloFa, value)
            End Set
        End Property

        Private _datum As DateTime
        Public Property Datum() As DateTime
            Get
                Return _datum
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("Datum", _datum, value)
            End Set
        End Property

        Private _splatnost As DateTime
        Public Property Splatnost() As DateTime
            Get
                Return _splatnost
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("Splatnost", _splatnost, value)
            End Set
        End Property

        Private _organizacia As Organizacia
        Public Property Organizacia() As Organizacia
            Get
                Return _organizacia
            End Get
            Set(ByVal value As Organizacia)
                SetPropertyValue("Organizacia", _organizacia, value)
            End Set
        End Property

        Private _ciastka As Decimal
        Public Property Ciastka() As Decimal
            Get
                Return _ciastka
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("Ciastka", _ciastka, value)
            End Set
        End Property

        Private _rozdiel As Decimal
        ''' <summary>
        ''' This value is kept independently of Ciastka; no setter recomputes one from the other.
        ''' </summary>
        Public Property Rozdiel() As Decimal
            Get
                Return _rozdiel
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("Rozdiel", _rozdiel, value)
            End Set
        End Property

        Private _poznamka As String
        ''' <summary>
        ''' No Size attribute is given, so this text column gets XPO's default length of 100
        ''' characters.
        ''' </summary>
        Public Property Poznamka() As String
            Get
                Return _poznamka
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Poznamka", _poznamka, value)
            End Set
        End Property

        Private _omeskanie As Integer
        ''' <summary>
        ''' The value is stored as given; nothing here derives it from Datum or Splatnost.
        ''' </summary>
        Public Property Omeskanie() As Integer
            Get
                Return _omeskanie
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("Omeskanie", _omeskanie, value)
            End Set
        End Property
#End Region

        Public Sub New()
        End Sub

        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

#Region "ObjectProperties"
        ''' <summary>
        ''' Returns an empty string, so the record yields no identifying text.
        ''' </summary>
        Public Overrides ReadOnly Property LogString() As String
            Get
                Return ""
            End Get
        End Property
#End Region

    End Class

End Namespace
