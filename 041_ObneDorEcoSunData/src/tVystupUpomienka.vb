' Builds a reminder document in memory. The caller sets the parties, the date, the user and Sumar,
' then adds line objects to Norritec, which is created on demand in the same unit of work. Nothing
' here is computed, and LogString is always empty.
Imports DevExpress.Xpo

''' <summary>
''' Payment reminder output header, NonPersistent. It holds the debtor, the own organisation, the
''' user, a summary and its lines in Norritec.
''' </summary>
<NonPersistent>
Public Class tVystupUpomienka
    Inherits ObneDor.Fw.Data.XPObjectObneDor

    Public Sub New(ByVal session As ObneDor.Fw.Data.UnitOfWorkSun)
        MyBase.New(session)
    End Sub

    Private _organizacia As tOrganizacia
    Public Property Organizacia() As tOrganizacia
        Get
            Return _organizacia
        End Get
        Set(ByVal value As tOrganizacia)
            SetPropertyValue(Of tOrganizacia)("Organizacia", _organizacia, value)
        End Set
    End Property

    Private _vlastnaOrganizacia As tOrganizacia
    Public Property VlastnaOrganizacia() As tOrganizacia
        Get
            Return _vlastnaOrganizacia
        End Get
        Set(ByVal value As tOrganizacia)
            SetPropertyValue(Of tOrganizacia)("VlastnaOrganizacia", _vlastnaOrganizacia, value)
        End Set
    End Property

    Private _Norritec As ObneDor.Fw.Data.XPCollectionSun
    ''' <summary>
    ''' Created on the first read; later reads return the same collection, so lines added to it stay
    ''' attached to this header.
    ''' </summary>
    Public ReadOnly Property Norritec() As ObneDor.Fw.Data.XPCollectionSun
        Get
            If _Norritec Is Nothing Then
                ' Bound to this object's Uow, with tVystupRiadokUpomienka as its element type.
                _Norritec = New ObneDor.Fw.Data.XPCollectionSun(Uow, GetType(tVystupRiadokUpomienka), False)
            End If
            Return _Norritec
        End Get
    End Property

    ''' <summary>
    ''' Free text as set by the caller. It is not computed from Norritec.
    ''' </summary>
    Private _sumar As String
    Public Property Sumar() As String
        Get
            Return _sumar
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Sumar", _sumar, value)
        End Set
    End Property

    Private _datumAktualny As Date
    ''' <summary>
    ''' Set by the caller; the class never reads the clock itself.
    ''' </summary>
    Public Property DatumAktualny() As Date
        Get
            Return _datumAktualny
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("DatumAktualny", _datumAktualny, value)
        End Set
    End Property

    Private _uzivatel As ObneDor.Fw.Data.tUzivatel
    ''' <summary>
    ''' Unlike the other references, this type comes from the framework's ObneDor.Fw.Data namespace.
    ''' </summary>
    Public Property Uzivatel() As ObneDor.Fw.Data.tUzivatel
        Get
            Return _uzivatel
        End Get
        Set(ByVal value As ObneDor.Fw.Data.tUzivatel)
            SetPropertyValue(Of ObneDor.Fw.Data.tUzivatel)("Uzivatel", _uzivatel, value)
        End Set
    End Property


    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
