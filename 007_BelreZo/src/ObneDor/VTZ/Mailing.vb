' Stores one mailing with its number, description, subject, creator, category and template path,
' and owns its MailZoznam entries through the "Mailing-Zoznam" association. Pripravene and
' Odoslane split those entries on Stav: the first selects every entry whose status is not
' Odoslané, and the second selects only those whose status is.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace BelreZo.ObneDor.VTZ
Public Class Mailing
    Inherits XPObjectObneDor

    <Key(AutoGenerate:=True)> Public Oid As Guid
    <DisplayName("Číslo mailingu"), ShowInGrid(), Size(20)> Public CisloMailingu As String
    <ShowInGrid(), Size(50)> Public Popis As String
    Public Predmet As String
    Public Vytvoril As Global.BelreZo.ObneDor.System.Uzivatel
    <DisplayName("Dátum vytvorenia"), ShowInGrid()> Public DatumVytvorenia As DateTime
    <DisplayName("Kategória")> Public Kategoria As KategoriaMailingu
    <Size(255), ShowInGrid(), DisplayName("Šablóna")> Public Sablona As String

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    <Association("Mailing-Zoznam", GetType(MailZoznam)), Aggregated()> Public ReadOnly Property ZoznamMailov As XPCollectionSun
        Get
            Return GetCollection("ZoznamMailov")
        End Get
    End Property

    Public ReadOnly Property Pripravene As XPCollectionSun
        Get
            ' Each access builds a new collection with its own query. The parameters fill the ?
            ' marks in order: the status first, then this mailing.
            Return New XPCollectionSun(Session, GetType(MailZoznam), _
                                       CriteriaOperator.Parse("Stav <> ? AND Mailing = ?", EnumStavMailingu.Odoslané, Me))
        End Get
    End Property

    Public ReadOnly Property Odoslane As XPCollectionSun
        Get
            Return New XPCollectionSun(Session, GetType(MailZoznam), _
                                       CriteriaOperator.Parse("Stav = ? AND Mailing = ?", EnumStavMailingu.Odoslané, Me))
        End Get
    End Property

    Public Overrides ReadOnly Property LogString() As String
        Get
            ' CisloMailingu and Popis are joined with a comma; in VB a Nothing string concatenates
            ' as empty.
            Return CisloMailingu & ", " & Popis
        End Get
    End Property
End Class
End Namespace
