' Stores one recipient entry of a Mailing: the KomunikacneCislo to send to, a send status with its
' description and the send time. Organizacia, Prevadzka and Osoba derive the recipient's
' organization, branch and person from that KomunikacneCislo, and LogString combines the mailing
' number with the address. The three derived properties read MailKontakt directly, so they need it
' to be set.
Imports DevExpress.Xpo

Namespace BelreZo.ObneDor.VTZ
Public Class MailZoznam
    Inherits XPObjectObneDor
    <Key(AutoGenerate:=True)> Public Oid As Guid
    <Association("Mailing-Zoznam"), ShowInGrid(GlobalData.InGrid.Hidden)> Public Mailing As Mailing
    ''' <summary>
    ''' A plain reference without an association, so the KomunikacneCislo keeps no collection of the
    ''' entries that point to it.
    ''' </summary>
    Public MailKontakt As KomunikacneCislo
    <ShowInGrid()> Public Stav As EnumStavMailingu
    <DisplayName("Popis stavu"), ShowInGrid(), Size(150)> Public PopisStavu As String
    <ShowInGrid(), DisplayName("Odoslané")> Public DatumOdoslania As DateTime

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    Public ReadOnly Property Organizacia As Organizacia
        Get
            Dim tmp As Object = Nothing
            ' MailKontakt.Organizacia already walks Kontakt, Prevadzka and Osoba in turn; the
            ' later branches here run only when it returns Nothing.
            If MailKontakt.Organizacia IsNot Nothing Then
                tmp = MailKontakt.Organizacia
            ElseIf MailKontakt.Prevadzka IsNot Nothing Then
                If MailKontakt.Prevadzka.Kontakt IsNot Nothing Then
                    tmp = MailKontakt.Prevadzka.Kontakt
                End If
            ElseIf MailKontakt.Osoba IsNot Nothing Then
                If MailKontakt.Osoba.Organizacia IsNot Nothing Then
                    tmp = MailKontakt.Osoba.Organizacia
                End If
            End If
            Return tmp
        End Get
    End Property

    Public ReadOnly Property Prevadzka As Prevadzka
        Get
            Dim tmp As Object = Nothing
            If MailKontakt.Prevadzka IsNot Nothing Then
                tmp = MailKontakt.Prevadzka
            Else
                ' AndAlso stops before reading Osoba.Prevadzka when Osoba is Nothing.
                If MailKontakt.Osoba IsNot Nothing AndAlso MailKontakt.Osoba.Prevadzka IsNot Nothing Then
                    tmp = MailKontakt.Osoba.Prevadzka
                End If
            End If
            Return tmp
        End Get
    End Property

    Public ReadOnly Property Osoba As Osoba
        Get
            Dim tmp As Object = Nothing
            If MailKontakt.Osoba IsNot Nothing Then
                tmp = MailKontakt.Osoba
            End If
            Return tmp
        End Get
    End Property

    Public Overrides ReadOnly Property LogString() As String
        Get
            Dim cm, cc As String
            ' Each half falls back to an empty string, so an entry with neither link logs as ", ".
            If Mailing Is Nothing Then
                cm = ""
            Else
                cm = Mailing.CisloMailingu
            End If

            If MailKontakt Is Nothing Then
                cc = ""
            Else
                cc = MailKontakt.Cislo
            End If

            Return cm & ", " & cc
        End Get
    End Property
End Class
End Namespace
