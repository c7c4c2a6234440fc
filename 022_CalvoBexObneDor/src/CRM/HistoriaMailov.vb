' Stores one logged e-mail as a persistent XPO record attached to a KomunikacneCislo through the
' "Mail-Historia" association. The record holds the e-mail's date, subject, folder and stored
' message as a Priloha, plus who added it and from which computer. Firma, Prevadzka and Osoba are
' not stored: each reads through Mail, so they follow any reassignment of Mail and yield Nothing
' while Mail is unset. The owning KomunikacneCislo marks its side of the association as
' aggregated, so these records are deleted together with it.
Imports DevExpress.Xpo

Namespace CRM
Public Class HistoriaMailov
    Inherits XPObjectObneDor

    Public Sub New()

    End Sub


    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub


    Private _Oid As Guid
    ''' <summary>
    ''' The key value is generated by XPO rather than supplied by callers.
    ''' </summary>
    <Key(AutoGenerate:=True)> _
    Public Property Oid As Guid
        Get
            Return _Oid
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue("Oid", _Oid, Value)
        End Set
    End Property

    ' Zaznamenava prilohu

    Private _Mail As KomunikacneCislo
    ''' <summary>
    ''' The association name must match KomunikacneCislo.HistoriaMailov; XPO keeps this reference
    ''' and that collection in step, so assigning Mail moves the record into the new owner's
    ''' history.
    ''' </summary>
    <Association("Mail-Historia"), ShowInGrid(GlobalData.InGrid.Visible)>
    Public Property Mail As KomunikacneCislo
        Get
            Return _Mail
        End Get
        Set(ByVal value As KomunikacneCislo)
            SetPropertyValue("Mail", _Mail, value)
        End Set
    End Property

    Private _Datum As Date
    <DisplayName("Dátum"), ShowInGrid()>
    Public Property Datum As Date
        Get
            Return _Datum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("Datum", _Datum, value)
        End Set
    End Property

    Private _Predmet As String
    <DisplayName("Predmet"), ShowInGrid()>
    Public Property Predmet As String
        Get
            Return _Predmet
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Predmet", _Predmet, value)
        End Set
    End Property



    Private _Zlozka As String
    <DisplayName("Zložka"), ShowInGrid()>
    Public Property Zlozka As String
        Get
            Return _Zlozka
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Zlozka", _Zlozka, value)
        End Set
    End Property


    ''' <summary>
    ''' The message content lives in a separate Priloha object, not in a column of this record.
    ''' </summary>
    Private _MailMsg As Priloha
    <ShowInGrid(GlobalData.InGrid.Hidden)>
    Public Property MailMsg As Priloha
        Get
            Return _MailMsg
        End Get
        Set(ByVal value As Priloha)
            SetPropertyValue("MailMsg", _MailMsg, value)
        End Set
    End Property

    ''' <summary>
    ''' Pridane, Pridal, OutlookUzivatel and Pocitac record when, by whom and from where the message
    ''' was added; nothing in this class fills them, so callers must set them.
    ''' </summary>
    Private _Pridane As Date
    <ShowInGrid(GlobalData.InGrid.Hidden)>
    Public Property Pridane As Date
        Get
            Return _Pridane
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("Pridane", _Pridane, value)
        End Set
    End Property

    Private _Pridal As System.Uzivatel
    <ShowInGrid(GlobalData.InGrid.Hidden)>
    Public Property Pridal As System.Uzivatel
        Get
            Return _Pridal
        End Get
        Set(ByVal value As System.Uzivatel)
            SetPropertyValue("Pridal", _Pridal, value)
        End Set
    End Property


    Private _OutlookUzivatel As String
    <ShowInGrid()>
    Public Property OutlookUzivatel As String
        Get
            Return _OutlookUzivatel
        End Get
        Set(ByVal value As String)
            SetPropertyValue("OutlookUzivatel", _OutlookUzivatel, value)
        End Set
    End Property

    Private _Pocitac As String
    <ShowInGrid()>
    Public Property Pocitac As String
        Get
            Return _Pocitac
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Pocitac", _Pocitac, value)
        End Set
    End Property

    <ShowInGrid(GlobalData.InGrid.Hidden)>
    Public ReadOnly Property Firma As Organizacia
        Get
            ' Covers a history record not yet tied to a number; Prevadzka and Osoba below repeat
            ' the same check.
            If Mail Is Nothing Then
                Return Nothing
            End If
            Return Mail.Organizacia
        End Get
    End Property

    <ShowInGrid(GlobalData.InGrid.Hidden)>
    Public ReadOnly Property Prevadzka As Prevadzka
        Get
            If Mail Is Nothing Then
                Return Nothing
            End If
            Return Mail.Prevadzka
        End Get
    End Property
    <ShowInGrid(GlobalData.InGrid.Hidden)>
    Public ReadOnly Property Osoba As Osoba
        Get
            If Mail Is Nothing Then
                Return Nothing
            End If
            Return Mail.Osoba
        End Get
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Joins the linked number and the subject, e.g. Cislo "0901" and Predmet "Ponuka" give
            ' "0901, Ponuka".
            Return Mail.Cislo & ", " & Predmet
        End Get
    End Property

    Friend Sub SetTypCisla(ByVal typCisla As TypCisla)
        typCisla = typCisla
    End Sub

End Class
End Namespace
