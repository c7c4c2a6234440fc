' Describes one mailing campaign with its number, description, subject, template, category,
' creator, creation date and the MailNeplaticom flag. Its recipients are MailZoznam records held
' in the aggregated ZoznamMailov collection. Pripravene and Odoslane split those same records by
' comparing Stav with EnumStavMailingu.Odoslané.
Imports DevExpress.Xpo

Namespace CRM

Public Class Mailing
    Inherits XPObjectObneDor

    Public Sub New()

    End Sub


    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub


    Private _Oid As Guid
    <Key(AutoGenerate:=True)> _
    Public Property Oid As Guid
        Get
            Return _Oid
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue("Oid", _Oid, Value)
        End Set
    End Property

    Private _CisloMailingu As String
    <DisplayName("Číslo mailingu"), ShowInGrid()>
    <Size(20)>
    Public Property CisloMailingu As String
        Get
            Return _CisloMailingu
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CisloMailingu", _CisloMailingu, value)
        End Set
    End Property

    Private _Popis As String
    <ShowInGrid, Size(50)>
    Public Property Popis As String
        Get
            Return _Popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Popis", _Popis, value)
        End Set
    End Property

    Private _Predmet As String
    Public Property Predmet As String
        Get
            Return _Predmet
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Predmet", _Predmet, value)
        End Set
    End Property

    Private _Vytvoril As System.Uzivatel
    Public Property Vytvoril As System.Uzivatel
        Get
            Return _Vytvoril
        End Get
        Set(ByVal value As System.Uzivatel)
            SetPropertyValue("Vytvoril", _Vytvoril, value)
        End Set
    End Property

    Private _DatumVytvorenia As Date
    <DisplayName("Dátum vytvorenia")>
    Public Property DatumVytvorenia As Date
        Get
            Return _DatumVytvorenia
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumVytvorenia", _DatumVytvorenia, value)
        End Set
    End Property

    Private _Kategoria As KategoriaMailingu
    <DisplayName("Kategória")>
    Public Property Kategoria As KategoriaMailingu
        Get
            Return _Kategoria
        End Get
        Set(ByVal value As KategoriaMailingu)
            SetPropertyValue("Kategoria", _Kategoria, value)
        End Set
    End Property

    Private _Sablona As String
    ''' <summary>
    ''' Size(255) caps the template text at 255 characters, compared with 20 for CisloMailingu and
    ''' 50 for Popis.
    ''' </summary>
    <Size(255), ShowInGrid()> _
    <DisplayName("Šablóna")> _
    Public Property Sablona As String
        Get
            Return _Sablona
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Sablona", _Sablona, value)
        End Set
    End Property

    Private _mailNeplaticom As Boolean
    <DisplayName("Neplatičom")>
    <ShowInGrid(GlobalData.InGrid.Hidden)>
    Public Property MailNeplaticom As Boolean
        Get
            Return _mailNeplaticom
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("MailNeplaticom", _mailNeplaticom, value)
        End Set
    End Property


    ''' <summary>
    ''' Aggregated, so deleting the mailing also deletes its MailZoznam entries; the association
    ''' name must match the one on MailZoznam's Mailing reference.
    ''' </summary>
    <Aggregated(), Association("Mailing-Zoznam", GetType(MailZoznam))>
    Public ReadOnly Property ZoznamMailov As XPCollectionSun
        Get
            Return CType(Me.GetCollection("ZoznamMailov"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Every access builds a new XPCollectionSun with its own criteria instead of filtering
    ''' ZoznamMailov. "Mailing = ?" binds to this object, and "Stav &lt;&gt; ?" keeps every entry
    ''' not yet in state Odoslané.
    ''' </summary>
    ReadOnly Property Pripravene As XPCollectionSun
        Get
            Return New XPCollectionSun(Session, GetType(MailZoznam), _
                                       DevExpress.Data.Filtering.CriteriaOperator.Parse( _
                                       "Stav <> ? AND Mailing = ?", EnumStavMailingu.Odoslané, Me))
        End Get
    End Property

    ''' <summary>
    ''' The counterpart of Pripravene, with the same Mailing condition but Stav equal to Odoslané,
    ''' so each entry of this mailing appears in exactly one of the two.
    ''' </summary>
    ReadOnly Property Odoslane As XPCollectionSun
        Get
            Return New XPCollectionSun(Session, GetType(MailZoznam), _
                                       DevExpress.Data.Filtering.CriteriaOperator.Parse( _
                                       "Stav = ? AND Mailing = ?", EnumStavMailingu.Odoslané, Me))
        End Get
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Joins number and description, e.g. CisloMailingu "M-01" and Popis "Jarná akcia" give
            ' "M-01, Jarná akcia".
            Return CisloMailingu & ", " & Popis
        End Get
    End Property
End Class
End Namespace
