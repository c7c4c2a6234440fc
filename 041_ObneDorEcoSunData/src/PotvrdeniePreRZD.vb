' Handles part of the yearly income confirmation: it hands income loading to the routine for the
' given year and removes child records tied to a yearly statement. The year dispatch uses the unit
' of work passed to the constructor. Each delete helper opens, commits and disposes a unit of work
' of its own.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Common

Partial Public Class PotvrdeniePreRZD
  Dim Uow As UnitOfWorkEcoSun = Nothing

  Public Sub New(ByRef in_UOW As UnitOfWorkEcoSun)

    Uow = in_UOW
  End Sub

  ''' <summary>
  ''' Years from 2023 on go to the 2023 routine and exactly 2022 goes to the 2022 routine. Earlier
  ''' years do nothing. Nothing is passed as the criteria.
  ''' </summary>
  Sub SpocitajPrijmyPreZam(ByRef in_RokPreNapoctu As Integer)
    Select Case in_RokPreNapoctu
      Case Is >= 2023
        NacitaniePrijmovPrePotvrdenie2023(in_RokPreNapoctu, Nothing)
      Case 2022
        NacitaniePrijmovPrePotvrdenie2022(in_RokPreNapoctu, Nothing)
    End Select
  End Sub

  ''' <summary>
  ''' Does the same dispatch but passes the filter on. The second case is reached only for 2022,
  ''' because later years already match the first case.
  ''' </summary>
  Sub SpocitajPrijmyPreZam(ByRef in_RokPreNapoctu As Integer, ByRef in_Criteria As CriteriaOperator)
    Select Case in_RokPreNapoctu
      Case Is >= 2023
        NacitaniePrijmovPrePotvrdenie2023(in_RokPreNapoctu, in_Criteria)
      Case Is >= 2022
        NacitaniePrijmovPrePotvrdenie2022(in_RokPreNapoctu, in_Criteria)
    End Select
  End Sub

  ''' <summary>
  ''' Deletes every child row whose statement belongs to the given employee and year, and commits
  ''' only when at least one row was found.
  ''' </summary>
  Private Sub ZmazDetiNaPotvrdeni(ByVal in_aplikaciaData As AplikaciaData, ByVal in_Zamestnanec As tPamKmen, ByVal in_RokZuctovania As Integer)
    Using tmpUoW As New UnitOfWorkEcoSun(in_aplikaciaData)
      Dim tmpDeti As New XPCollectionSun(tmpUoW, GetType(tPamRocneZDDeti), CriteriaOperator.Parse(String.Format("{0}.{1}.{2}=? And {3}.{4}.{5}=?", "RocneZDPrijmy", "RocneZD", "Zamestnanec", "RocneZDPrijmy", "RocneZD", "Rok"), in_Zamestnanec.Oid, in_RokZuctovania))
      If tmpDeti.Count > 0 Then
        tmpUoW.Delete(tmpDeti)
        tmpUoW.CommitChanges()
      End If
      tmpUoW.Dispose()
    End Using
  End Sub

  ''' <summary>
  ''' Reloads the income record by Oid in a fresh unit of work, so the passed object's own session
  ''' is left unchanged. It then deletes the record's bonus children and commits.
  ''' </summary>
  Private Sub ZmazDetiNaBonus(aplikaciaData As AplikaciaData, lRocneZDPrijmy As tPamRocneZDPrijmy)
    Dim tmpNaBonus As tPamRocneZDPrijmy
    Using tmpUow As New UnitOfWorkEcoSun(aplikaciaData)
      tmpNaBonus = tmpUow.FindObject(Of tPamRocneZDPrijmy)(CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), lRocneZDPrijmy.Oid))
      If tmpNaBonus IsNot Nothing Then
        For Each dieta As tPamRocneZDDeti In tmpNaBonus.DetiNaBonus
          dieta.Delete()
        Next
      End If
      tmpUow.CommitChanges()
    End Using
  End Sub
End Class
