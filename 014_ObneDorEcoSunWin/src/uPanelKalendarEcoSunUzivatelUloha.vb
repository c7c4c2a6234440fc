' Shows tasks on a scheduler timeline with users (tUzivatel) as resources. SubNastavParametre
' turns a user Oid into a user criteria and a task criteria on the responsible user, then runs the
' inherited timeline setup. SetXPCollectionDatasource loads both collections with these criteria
' through the calendar unit of work.
Imports DevExpress.XtraScheduler
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Public Class uPanelKalendarEcoSunUzivatelUloha
    Inherits uPanelKalendarEcoSun

    Dim lCriteriaOperatorUzivatel As CriteriaOperator
 
    Sub SubNastavParametre(ByVal lenOid As System.Guid)
        Dim lGuid As System.Guid = System.Guid.Empty

        If Not lGuid.Equals(lenOid) Then
            lCriteriaOperatorUzivatel = CriteriaOperator.Parse("[Oid] = ? ", lenOid)
        Else
            lCriteriaOperatorUzivatel = CriteriaOperator.Parse(String.Empty)
        End If

        lGuid = System.Guid.Empty
        If Not lGuid.Equals(lenOid) Then
            ' Tasks are matched on their responsible user; with no Oid, every task that has a
            ' responsible user is kept.
            CriteriaOperatorUlohyPodlaResourcu = CriteriaOperator.Parse("[Zodpovedny.Oid] = ?   ", lenOid)
        Else
            CriteriaOperatorUlohyPodlaResourcu = CriteriaOperator.Parse("not isnull(Zodpovedny)")
        End If

        NastavParametreBshcduleruTimeLine()
        Return
    End Sub

    Public Overrides Sub SetSchedulerStorage(lAplikacia As AplikaciaWinEcoSun)
        BSchedulerStorageUloha1 = New bSchedulerStorageUloha(lAplikacia.AplikaciaData)
        Return
    End Sub

    Public Overrides Sub SetXPCollectionDatasource()
        XPCollectionSunUlohySchodzky = New XPCollectionSun(CType(Me.calendarUOW, Session), GetType(EcoSun.Data.tUloha), CriteriaOperatorUlohyPodlaResourcu)
        XPCollectionSunResource = New XPCollectionSun(CType(Me.calendarUOW, Session), GetType(Fw.Data.tUzivatel), lCriteriaOperatorUzivatel)
        ' The storage's resource type matches the user collection built above.
        BSchedulerStorageUloha1.typResource = GetType(Fw.Data.tUzivatel)

    End Sub


End Class
