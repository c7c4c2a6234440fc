Imports System
Imports DevExpress.Xpo

Namespace BelreZo.ObneDor
  ''' <summary>
  ''' One row per insert, change or delete written by XPObjectObneDor.WriteAuditLog. Zmena holds
  ''' "Novy", "Zmena" or "Vymaz", and Uzivatel is indexed for lookups by login.
  ''' </summary>
  Public Class AuditLog
    Inherits XPCustomObjectExt
    <Key(AutoGenerate:=True)> Public Oid As Guid
    Public Datum As DateTime
    <Size(20), Indexed()> Public Uzivatel As [String]
    <Size(30)> Public Tabulka As [String]
    <Size(10)> Public Zmena As [String]
    <Size(100)> Public Popis As [String]
    Public ObjektOid As Guid
    Public Sub New()
      MyBase.New() ' toto je volané pred inštanciáciou objektu = 0  , aj pri Reload objektu, (Oid = 0) ak v uložení Oid <> 0 vykonávam UPDATE, inak INSERT
    End Sub

    Public Sub New(ByVal session As Session)
      MyBase.New(session)
    End Sub

  End Class
End Namespace
