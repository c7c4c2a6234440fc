' Shows tasks on a scheduler timeline with cases (tPripad) as resources. SubNastavParametre turns
' a case Oid, or a case type when the Oid is empty, into the two criteria that
' SetXPCollectionDatasource later uses to load tasks and cases from the calendar unit of work.
Imports DevExpress.XtraScheduler
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Public Class uPanelKalendarEcoSunProjektUloha
    Inherits uPanelKalendarEcoSun

    Dim lCriteriaOperatorPripad As CriteriaOperator

    Sub SubNastavParametre(ByVal lTyp As Data.eTypPripadu, ByVal lenOid As System.Guid)
        Dim lGuid As System.Guid = System.Guid.Empty

        ' A given Oid keeps that case plus the cases whose parent Pripad is it, so a case and its
        ' subcases appear as rows.
        If Not lGuid.Equals(lenOid) Then
            lCriteriaOperatorPripad = CriteriaOperator.Parse("[Oid] = ? or [Pripad.Oid] = ? ", lenOid, lenOid)
        Else
            ' With no Oid, a call made today keeps cases of the type with Termin on or after this
            ' date last year that own at least one task.
            lCriteriaOperatorPripad = CriteriaOperator.Parse("[Typ] = ? and [Termin] >= ? and [Ulohy][].Count() > 0", lTyp, Now.AddYears(-1))
        End If

        lGuid = System.Guid.Empty
        If Not lGuid.Equals(lenOid) Then
            CriteriaOperatorUlohyPodlaResourcu = CriteriaOperator.Parse("[Pripad.Oid] = ? or [Pripad.Pripad.Oid] = ?  ", lenOid, lenOid)
        Else
            CriteriaOperatorUlohyPodlaResourcu = CriteriaOperator.Parse("not isnull(Pripad)")
        End If

        NastavParametreBshcduleruTimeLine()

        Return
    End Sub

    Public Overrides Sub SetSchedulerStorage(lAplikacia As AplikaciaWinEcoSun)
        BSchedulerStorageUloha1 = New bSchedulerStorageProjektUloha(lAplikacia.AplikaciaData)
        Return
    End Sub


    Public Overrides Sub SetXPCollectionDatasource()
        XPCollectionSunUlohySchodzky = New XPCollectionSun(CType(Me.calendarUOW, Session), GetType(EcoSun.Data.tUloha), CriteriaOperatorUlohyPodlaResourcu)
        XPCollectionSunResource = New XPCollectionSun(CType(Me.calendarUOW, Session), GetType(Data.tPripad), lCriteriaOperatorPripad)
        BSchedulerStorageUloha1.typResource = GetType(Data.tPripad)


    End Sub

End Class
