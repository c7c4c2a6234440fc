' Persists a note that can be tied to an organization, a branch or a person through three XPO
' association fields. Datum, Vytvoril and Predmet are shown in grids, and the note text is stored
' without a size limit. The Osoba link pairs with the aggregated Osoba.Poznamky collection.
Imports DevExpress.Xpo
Imports BelreZo.ObneDor.System
Namespace BelreZo.ObneDor.VTZ
Public Class Poznamka
    Inherits XPObjectObneDor

    Public Sub New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    <Key(AutoGenerate:=True)> _
    Public Oid As Guid
    <Association("Kontakt-Poznamka")> _
    Public Kontakt As Organizacia
    <Association("Prevadzka-Poznamka")> _
    Public Prevadzka As Prevadzka
    <Association("Osoba-Poznamka")> _
    Public Osoba As Osoba
    <ShowInGrid(), DisplayName("Dátum")> _
    Public Datum As Date
    <ShowInGrid()> _
    Public Vytvoril As Uzivatel
    <ShowInGrid()> _
    Public Predmet As String
    <DisplayName("Poznámka"), Size(SizeAttribute.Unlimited)> _
    Public Poznamka As String

    Public Overrides ReadOnly Property LogString() As String
        Get
            ' The subject doubles as the log text, so a note without Predmet logs as Nothing.
            Return Predmet
        End Get
    End Property

End Class
End Namespace
