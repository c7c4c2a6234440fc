' Two persistent classes model distribution lists and their e-mail members. A DistribucnyZoznam
' owns a collection of DistribucnyZoznamMail rows, linked through the "DMailing-DZoznam"
' association, and each row points to a KomunikacneCislo contact. A member's Organizacia,
' Prevadzka and Osoba are not stored; they are read through that contact on every access, so a
' member without a MailKontakt cannot answer them. Each class supplies its own LogString: the
' list's description for the list, and the contact's number for a member.
Imports DevExpress.Xpo

Namespace CRM
    ''' <summary>
    ''' Zoznamy na distr. informácií
    ''' </summary>
    Public Class DistribucnyZoznam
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

        Private _Popis As String
        <ShowInGrid(), DisplayName("Distribučný zoznam"), Size(50)> _
        Public Property Popis() As String
            Get
                Return _Popis
            End Get
            Set(ByVal value As String)
                SetPropertyValue(Of String)("Popis", _Popis, value)
            End Set
        End Property

        Private _TypDz As eTypDZ
        <DisplayName("Typ"), ShowInGrid(GlobalData.InGrid.Visible)> _
        Public Property TypDz() As eTypDZ
            Get
                Return _TypDz
            End Get
            Set(ByVal value As eTypDZ)
                SetPropertyValue("TypDz", _TypDz, value)
            End Set
        End Property

        ''' <summary>
        ''' Aggregated means the members belong to the list, and XPO deletes them together with it.
        ''' The association name must match the one on DistribucnyZoznamMail.DistribucnyZoznam. The
        ''' cast assumes that GetCollection hands back an XPCollectionSun.
        ''' </summary>
        <Association("DMailing-DZoznam", GetType(DistribucnyZoznamMail)), Aggregated()> _
        Public ReadOnly Property ZoznamMailov() As XPCollectionSun
            Get
                Return CType(GetCollection("ZoznamMailov"), XPCollectionSun)
            End Get
        End Property
#End Region

        Public Sub New()

        End Sub

        Public Sub New(ByVal session As DevExpress.Xpo.Session)
            MyBase.New(session)
        End Sub

#Region "ObjectProperties"
        Public Overrides ReadOnly Property LogString() As String
            Get
                Return Popis
            End Get
        End Property
#End Region
    End Class

    ''' <summary>
    ''' Konkrétne maily v zozname (paralela Prevadzkovatelia)
    ''' </summary>
    Public Class DistribucnyZoznamMail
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

        Private _DistribucnyZoznam As DistribucnyZoznam
        ''' <summary>
        ''' This is the many side of "DMailing-DZoznam". Setting it places this row in the list's
        ''' ZoznamMailov collection.
        ''' </summary>
        <Association("DMailing-DZoznam"), ShowInGrid(GlobalData.InGrid.Hidden)> _
        Public Property DistribucnyZoznam() As DistribucnyZoznam
            Get
                Return _DistribucnyZoznam
            End Get
            Set(ByVal value As DistribucnyZoznam)
                SetPropertyValue("DistribucnyZoznam", _DistribucnyZoznam, value)
            End Set
        End Property

        Private _MailKontakt As KomunikacneCislo
        <DisplayName("Kontakt")> _
        Public Property MailKontakt() As KomunikacneCislo
            Get
                Return _MailKontakt
            End Get
            Set(ByVal value As KomunikacneCislo)
                SetPropertyValue("MailKontakt", _MailKontakt, value)
            End Set
        End Property

        ''' <summary>
        ''' Requires MailKontakt to be set, because the value comes straight from the contact.
        ''' </summary>
        Public ReadOnly Property Organizacia() As Organizacia
            Get
                Return MailKontakt.Organizacia
            End Get
        End Property

        ''' <summary>
        ''' Prefers the contact's own Prevadzka and otherwise falls back to the Prevadzka of the
        ''' contact's Osoba. If neither exists, the result is Nothing. For example, a contact with
        ''' no Prevadzka but an Osoba that has one yields that Osoba's Prevadzka.
        ''' </summary>
        Public ReadOnly Property Prevadzka() As Prevadzka
            Get
                Dim val As Object = Nothing

                If Not MailKontakt.Prevadzka Is Nothing Then
                    val = MailKontakt.Prevadzka
                ElseIf Not MailKontakt.Osoba Is Nothing Then
                    If Not MailKontakt.Osoba.Prevadzka Is Nothing Then
                        val = MailKontakt.Osoba.Prevadzka
                    End If
                End If

                Return val
            End Get
        End Property

        ''' <summary>
        ''' Returns Nothing when the contact has no Osoba. MailKontakt itself must still be set.
        ''' </summary>
        Public ReadOnly Property Osoba() As Osoba
            Get
                Dim val As Object = Nothing

                If Not MailKontakt.Osoba Is Nothing Then
                    val = MailKontakt.Osoba
                End If

                Return val
            End Get
        End Property

#End Region

        Public Sub New()

        End Sub

        Public Sub New(ByVal session As DevExpress.Xpo.Session)
            MyBase.New(session)
        End Sub

#Region "ObjectProperties"
        ''' <summary>
        ''' Identifies the member by the contact's Cislo, so MailKontakt must be set here as well.
        ''' </summary>
        Public Overrides ReadOnly Property LogString() As String
            Get
                Return MailKontakt.Cislo
            End Get
        End Property
#End Region

    End Class
End Namespace
