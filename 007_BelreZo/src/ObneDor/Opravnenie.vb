' A stored permission record that ties a Uzivatel to three grid-visible flags for reading, writing
' and deleting, and optionally to an Organizacia and an Osoba through the named associations. Each
' flag starts as False.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.Data.Linq
Imports System.Data.Linq.SqlClient

Namespace BelreZo.ObneDor
  Public Class Opravnenie
    Inherits XPCustomObjectExt
    <Key(AutoGenerate:=True)> Public Oid As Guid
    ''' <summary>
    ''' Not stored. Field initializers run in both constructors, so this is True for new objects and
    ''' for ones loaded from storage.
    ''' </summary>
    <NonPersistent()> Public NewObjectSelected As Boolean = True
    Public Uzivatel As System.Uzivatel
    <ShowInGrid, DisplayName("Čítanie")> Public ReadRecord As Boolean = False
    <ShowInGrid, DisplayName("Zápis")> Public WriteRecord As Boolean = False
    <ShowInGrid, DisplayName("Výmaz")> Public DeleteRecord As Boolean = False
    <Association("Kontakt-Opravnenie", GetType(VTZ.Organizacia))> Public Organizacia As VTZ.Organizacia
    <Association("Osoba-Opravnenie", GetType(VTZ.Osoba))> Public Osoba As VTZ.Osoba
    Public Sub New()
      MyBase.New() ' toto je volané pred inštanciáciou objektu = 0  , aj pri Reload objektu, (Oid = 0) ak v uložení Oid <> 0 vykonávam UPDATE, inak INSERT
    End Sub

    Public Sub New(ByVal session As Session)
      MyBase.New(session)
    End Sub
  End Class
End Namespace
