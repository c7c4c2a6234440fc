' Persistent note record that can be linked to an Organizacia (through the Kontakt property), a
' Prevadzka and an Osoba via three separate associations. It carries a date, an author, a subject
' and free text of unlimited length. The subject also serves as its log text.
Imports DevExpress.Xpo

Namespace CRM
Public Class Poznamka
    Inherits XPObjectObneDor
    Sub New()

    End Sub

    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Private _Oid As Guid
    <Key(True)> _
    Property Oid As Guid
        Get
            Return _Oid
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("Oid", _Oid, value)
        End Set
    End Property

    Private _Kontakt As Organizacia
    ''' <summary>
    ''' Links the note to an Organizacia under the association name Kontakt-Poznamka. XPO pairs it
    ''' with the collection that uses the same name on the other side.
    ''' </summary>
    <Association("Kontakt-Poznamka")> _
    Property Kontakt As Organizacia
        Get
            Return _Kontakt
        End Get
        Set(ByVal value As Organizacia)
            SetPropertyValue(Of Organizacia)("Kontakt", _Kontakt, value)
        End Set
    End Property

    Private _Prevadzka As Prevadzka
    ''' <summary>
    ''' A separate association, so one note can be linked to a Prevadzka independently of its
    ''' Kontakt and Osoba.
    ''' </summary>
    <Association("Prevadzka-Poznamka")> _
    Property Prevadzka As Prevadzka
        Get
            Return _Prevadzka
        End Get
        Set(ByVal value As Prevadzka)
            SetPropertyValue(Of Prevadzka)("Prevadzka", _Prevadzka, value)
        End Set
    End Property

    Private _Osoba As Osoba
    <Association("Osoba-Poznamka")> _
    Property Osoba As Osoba
        Get
            Return _Osoba
        End Get
        Set(ByVal value As Osoba)
            SetPropertyValue(Of Osoba)("Osoba", _Osoba, value)
        End Set
    End Property

    Private _Datum As Date
    <DisplayName("Dátum"), ShowInGrid> Property Datum As Date
        Get
            Return _Datum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("Datum", _Datum, value)
        End Set
    End Property

    Private _Vytvoril As System.Uzivatel
    <ShowInGrid> Property Vytvoril As System.Uzivatel
        Get
            Return _Vytvoril
        End Get
        Set(ByVal value As System.Uzivatel)
            SetPropertyValue(Of System.Uzivatel)("Vytvoril", _Vytvoril, value)
        End Set
    End Property

    Private _Predmet As String
    <ShowInGrid> Property Predmet As String
        Get
            Return _Predmet
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Predmet", _Predmet, value)
        End Set
    End Property

    Private _Poznamka As String
    ''' <summary>
    ''' Size(-1) gives the text column no length limit.
    ''' </summary>
    <DisplayName("Poznámka"), Size(-1)> Property Poznamka As String
        Get
            Return _Poznamka
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Poznamka", _Poznamka, value)
        End Set
    End Property

    ''' <summary>
    ''' Uses the subject as the log text; it is Nothing when no subject is set.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Predmet
        End Get
    End Property

End Class
End Namespace
