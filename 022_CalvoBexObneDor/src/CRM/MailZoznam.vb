' Defines a persistent XPO record that ties one Mailing to one KomunikacneCislo and stores per-row
' state: a status and its text, a send time, a long message, a short note and an amount. The
' read-only Organizacia, Prevadzka and Osoba properties are not stored. They are recomputed on
' every read by walking from MailKontakt through its linked records, so they follow any change to
' MailKontakt or to those links. PomKontakt is a stored fallback that only Organizacia reads, and
' only when MailKontakt is empty. Every setter goes through SetPropertyValue, so XPO sees each
' change when the session saves.
Imports DevExpress.Xpo

Namespace CRM
Public Class MailZoznam
    Inherits XPObjectObneDor

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Sub New()
        MyBase.New()
    End Sub

    Private _Oid As Guid
    <Key(True)> _
    Public Property Oid As Guid
        Get
            Return Me._Oid
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("Oid", Me._Oid, value)
        End Set
    End Property

    Private _Mailing As Mailing
    <ShowInGrid(GlobalData.InGrid.Hidden)> _
    <Association("Mailing-Zoznam")> _
    Public Property Mailing As Mailing
        Get
            Return Me._Mailing
        End Get
        Set(value As Mailing)
            SetPropertyValue(Of Mailing)("Mailing", Me._Mailing, value)
        End Set
    End Property

    Private _MailKontakt As KomunikacneCislo
    Public Property MailKontakt As KomunikacneCislo
        Get
            Return Me._MailKontakt
        End Get
        Set(value As KomunikacneCislo)
            SetPropertyValue(Of KomunikacneCislo)("MailKontakt", Me._MailKontakt, value)
        End Set
    End Property

    Private _Stav As EnumStavMailingu
    <ShowInGrid()> _
    Public Property Stav As EnumStavMailingu
        Get
            Return Me._Stav
        End Get
        Set(value As EnumStavMailingu)
            SetPropertyValue(Of EnumStavMailingu)("Stav", Me._Stav, value)
        End Set
    End Property

    Private _PopisStavu As String
    <Size(150)>
    <DisplayName("Popis stavu")>
    <ShowInGrid()> _
    Public Property PopisStavu As String
        Get
            Return Me._PopisStavu
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("PopisStavu", Me._PopisStavu, value)
        End Set
    End Property

    Private _DatumOdoslania As DateTime
    ''' <summary>
    ''' DatumOdoslania is a non-nullable DateTime. Until it is assigned, it holds the type's default
    ''' value rather than an empty marker.
    ''' </summary>
    <DisplayName("Odoslané")>
    <ShowInGrid()>
    Public Property DatumOdoslania As DateTime
        Get
            Return Me._DatumOdoslania
        End Get
        Set(value As DateTime)
            SetPropertyValue("DatumOdoslania", Me._DatumOdoslania, value)
        End Set
    End Property

    Private _spravaNeplaticovi As String
    <DisplayName("Správa neplatičovi")>
    <Size(-1)>
    <ShowInGrid(GlobalData.InGrid.Hidden)> _
    Public Property SpravaNeplaticovi As String
        Get
            Return Me._spravaNeplaticovi
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SpravaNeplaticovi", Me._spravaNeplaticovi, value)
        End Set
    End Property

    Private _poznamka As String
    <ShowInGrid(GlobalData.InGrid.Hidden)> _
    <DisplayName("Poznámka")>
    <Size(20)>
    Public Property Poznamka As String
        Get
            Return Me._poznamka
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Poznamka", Me._poznamka, value)
        End Set
    End Property

    <ShowInGrid(GlobalData.InGrid.Hidden)> _
    Private _pomKontakt As Organizacia
    Public Property PomKontakt As Organizacia
        Get
            Return Me._pomKontakt
        End Get
        Set(value As Organizacia)
            SetPropertyValue(Of Organizacia)("PomKontakt", Me._pomKontakt, value)
        End Set
    End Property

    Private _sumaPohladavok As Decimal
    <DisplayName("Suma pohľadávok")>
    <ShowInGrid(GlobalData.InGrid.Hidden)> _
    Public Property SumaPohladavok As Decimal
        Get
            Return Me._sumaPohladavok
        End Get
        Set(value As Decimal)
            SetPropertyValue("SumaPohladavok", Me._sumaPohladavok, value)
        End Set
    End Property

    ''' <summary>
    ''' Picks the Organizacia in priority order. With no MailKontakt it returns PomKontakt.
    ''' Otherwise it tries MailKontakt.Organizacia, then the Kontakt of MailKontakt.Prevadzka, then
    ''' the Organizacia of MailKontakt.Osoba.
    ''' </summary>
    Public ReadOnly Property Organizacia As Organizacia
        Get
            Dim kontakt As Object = Nothing

            If Me.MailKontakt Is Nothing Then
                Return Me.PomKontakt
            Else
                If Me.MailKontakt.Organizacia IsNot Nothing Then
                    kontakt = Me.MailKontakt.Organizacia
                Else
                    ' Once a Prevadzka is present, the Osoba branch is not tried. A Prevadzka
                    ' whose Kontakt is Nothing therefore yields Nothing, even when the Osoba has
                    ' an Organizacia.
                    If Me.MailKontakt.Prevadzka IsNot Nothing Then
                        If Me.MailKontakt.Prevadzka.Kontakt IsNot Nothing Then
                            kontakt = Me.MailKontakt.Prevadzka.Kontakt
                        End If
                    ElseIf Me.MailKontakt.Osoba IsNot Nothing Then
                        If Me.MailKontakt.Osoba.Organizacia IsNot Nothing Then
                            kontakt = Me.MailKontakt.Osoba.Organizacia
                        End If
                    End If
                End If

                ' If MailKontakt exists but none of the links is set, this returns Nothing.
                ' PomKontakt is not consulted in that case.
                Return DirectCast(kontakt, Organizacia)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Prefers MailKontakt.Prevadzka and falls back to the Prevadzka of MailKontakt.Osoba. Returns
    ''' Nothing when MailKontakt is empty or neither link is set. Unlike Organizacia, it has no
    ''' stored fallback.
    ''' </summary>
    Public ReadOnly Property Prevadzka As Prevadzka
        Get
            Dim kontakt As Object = Nothing

            If Me.MailKontakt Is Nothing Then
                Return DirectCast(kontakt, Prevadzka)
            Else
                If Me.MailKontakt.Prevadzka IsNot Nothing Then
                    kontakt = Me.MailKontakt.Prevadzka
                ElseIf Me.MailKontakt.Osoba IsNot Nothing Then
                    If Me.MailKontakt.Osoba.Prevadzka IsNot Nothing Then
                        kontakt = Me.MailKontakt.Osoba.Prevadzka
                    End If
                End If

                Return DirectCast(kontakt, Prevadzka)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Returns MailKontakt.Osoba, or Nothing when MailKontakt or its Osoba is missing.
    ''' </summary>
    Public ReadOnly Property Osoba As Osoba
        Get
            Dim kontakt As Object = Nothing

            If Me.MailKontakt Is Nothing Then
                Return DirectCast(kontakt, Osoba)
            Else
                If Me.MailKontakt.Osoba IsNot Nothing Then
                    kontakt = Me.MailKontakt.Osoba
                End If

                Return DirectCast(kontakt, Osoba)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Joins CisloMailingu and MailKontakt.Cislo with a comma and a space, using an empty string
    ''' for a missing end. With "M1" and "K7" it gives "M1, K7"; with no Mailing it gives ", K7";
    ''' with neither it gives ", ".
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Dim nazov1 As String
            Dim nazov2 As String

            If Me.Mailing Is Nothing Then
                nazov1 = ""
            Else
                nazov1 = Me.Mailing.CisloMailingu
            End If

            If Me.MailKontakt Is Nothing Then
                nazov2 = ""
            Else
                nazov2 = Me.MailKontakt.Cislo
            End If

            Return nazov1 & ", " & nazov2
        End Get
    End Property

End Class
End Namespace
