' Persists one event as an XPO object whose properties each store a private field through
' SetPropertyValue under the property's own name. The event points at its record loosely, by
' DokladOid, Tabulka and RokZdroja rather than by a reference, so one class covers any table. The
' Notifikacia part creates instances through the session constructor and fills these same fields.
Imports DevExpress.Xpo

''' <summary>
''' One event of a record (a document sent by mail, printed, saved to a file...): when, by whom, what
''' kind, the record (its table, Oid and year) and the mail addresses or a note.
''' </summary>
<Aplikacia(Base.eAplikaciaTyp.Data)>
<NazovTabulky("Udalosť záznamu", "Udalosti záznamov")>
Public Class tUdalostZaznam
    Inherits XPObjectObneDor

    ''' <summary>
    ''' XPO builds and loads persistent objects through this session constructor;
    ''' VytvorAUlozNotifikaciu passes its unit of work here.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Used as the object's log text: the date in the current culture's format, the member name of
    ''' Udalost and the table name, separated by spaces; a Nothing Tabulka leaves the text ending in
    ''' a space.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return $"{Datum} {Udalost} {Tabulka}"
        End Get
    End Property

    Private _Datum As Date
    <ShowInGrid(InGrid.Visible)>
    Public Property Datum As Date
        Get
            Return _Datum
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(Datum), _Datum, value)
        End Set
    End Property

    Private _Uzivatel As tUzivatel
    <ShowInGrid(InGrid.Visible)>
    Public Property Uzivatel As tUzivatel
        Get
            Return _Uzivatel
        End Get
        Set(value As tUzivatel)
            SetPropertyValue(NameOf(Uzivatel), _Uzivatel, value)
        End Set
    End Property

    Private _Typ As eUdalostZaznamuTyp
    <ShowInGrid(InGrid.Visible)>
    Public Property Typ As eUdalostZaznamuTyp
        Get
            Return _Typ
        End Get
        Set(value As eUdalostZaznamuTyp)
            SetPropertyValue(NameOf(Typ), _Typ, value)
        End Set
    End Property

    Private _Udalost As eUdalostZaznamu
    <ShowInGrid(InGrid.Visible)>
    Public Property Udalost As eUdalostZaznamu
        Get
            Return _Udalost
        End Get
        Set(value As eUdalostZaznamu)
            SetPropertyValue(NameOf(Udalost), _Udalost, value)
        End Set
    End Property

    ''' <summary>
    ''' Indexed so that finding all events of one record by its Oid can use a database index; it
    ''' stays Guid.Empty when no record is set.
    ''' </summary>
    Private _DokladOid As Guid
    <Indexed, ShowInGrid(InGrid.Never)>
    Public Property DokladOid As Guid
        Get
            Return _DokladOid
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(DokladOid), _DokladOid, value)
        End Set
    End Property

    Private _Tabulka As String
    <Size(255), ShowInGrid(InGrid.Hidden)>
    Public Property Tabulka As String
        Get
            Return _Tabulka
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Tabulka), _Tabulka, value)
        End Set
    End Property

    Private _RokZdroja As String
    <Size(10), ShowInGrid(InGrid.Hidden)>
    Public Property RokZdroja As String
        Get
            Return _RokZdroja
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(RokZdroja), _RokZdroja, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlimited size maps to a memo column, so a long list of addresses is not cut off at a fixed
    ''' length as Tabulka is at 255.
    ''' </summary>
    Private _Emaily As String
    <Size(SizeAttribute.Unlimited), ShowInGrid(InGrid.Visible)>
    Public Property Emaily As String
        Get
            Return _Emaily
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Emaily), _Emaily, value)
        End Set
    End Property

    Private _Poznamka As String
    <Size(SizeAttribute.Unlimited), ShowInGrid(InGrid.Visible)>
    Public Property Poznamka As String
        Get
            Return _Poznamka
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Poznamka), _Poznamka, value)
        End Set
    End Property
End Class
