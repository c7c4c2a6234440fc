' Counts and walks through attachment records. It covers tPrilohaBase records in the base unit of
' work and tPrilohaRocna records in a separate unit of work for each year in Roky, and only the
' records with JeMimoDatabazy False are walked. GetRecords yields one record at a time through the
' shared unitOfWorkSun field, which it swaps for a fresh one every so often. RemoveAttachment
' commits that same field, so it must be called for a record while the enumeration that produced
' it is still running.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Public Class RemoveAttachmentJob

    Private ReadOnly unitOfWorkSunFactory As UnitOfWorkSunFactory
    Private unitOfWorkSun As UnitOfWorkSun
    ''' <summary>
    ''' Incremented for every record whose lookup threw; nothing in this class resets it.
    ''' </summary>
    Public pocetNeuspesnych As Integer

    ''' <summary>
    ''' Once more than this many records have been yielded, the unit of work is disposed and
    ''' replaced, which drops its cached objects.
    ''' </summary>
    Private Const MaximumUnitOfWorkUsage As Integer = 100

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        unitOfWorkSunFactory = New UnitOfWorkSunFactory(lAplikaciaData)
    End Sub

    ''' <summary>
    ''' Returns (total count, count with JeMimoDatabazy False) summed over the base data and every
    ''' year. For example, base 10/4 and years 5/5 and 3/1 give (18, 10). The Using statements
    ''' declare locals, so the shared field is left alone.
    ''' </summary>
    Public Function GetTotalNumberOfAttachments() As Tuple(Of Integer, Integer)
        Dim celkovyPocet As Integer = 0
        Dim vDatabazePocet As Integer = 0
        Dim pripocitaj = Sub(result As Tuple(Of Integer, Integer))
                             celkovyPocet += result.Item1
                             vDatabazePocet += result.Item2
                         End Sub
        Using unitOfWorkSun = unitOfWorkSunFactory.DajUnitOfWorkSun
            Dim pocty As Tuple(Of Integer, Integer) = GetNumberOfAttachments(Of tPrilohaBase)(unitOfWorkSun)
            pripocitaj(pocty)
        End Using
        For Each rok As AppRok In unitOfWorkSunFactory.Roky
            Using unitOfWorkSun = unitOfWorkSunFactory.DajUnitOfWorkSun(rok)
                Dim pocty As Tuple(Of Integer, Integer) = GetNumberOfAttachments(Of tPrilohaRocna)(unitOfWorkSun)
                pripocitaj(pocty)
            End Using
        Next
        Return New Tuple(Of Integer, Integer)(celkovyPocet, vDatabazePocet)
    End Function

    ''' <summary>
    ''' Commits the current shared unit of work, so any other pending changes in it are saved too.
    ''' Any exception is swallowed and reported as False.
    ''' </summary>
    Public Function RemoveAttachment(ByVal priloha As tPrilohaNpBase) As Boolean
        priloha.WriteLog = False  ' neni to uplne pekne, ale inak by sme zaplnali Log
        priloha.LogDatumZmeny = Now
        Try
            unitOfWorkSun.CommitChanges()
            Return True
        Catch
            Return False
        End Try

    End Function

    Private Function GetNumberOfAttachments(Of T As tPrilohaNpBase)(ByVal uow As UnitOfWorkSun) As Tuple(Of Integer, Integer)
        ' The first count has no filter and the second counts only records with JeMimoDatabazy
        ' False.
        Dim celkovyPocet As Integer = CType(uow.Evaluate(Of T)(CriteriaOperator.Parse("Count()"), Nothing), Integer)
        Dim vDatabazePocet As Integer = CType(uow.Evaluate(Of T)(CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse("JeMimoDatabazy = ?", False)), Integer)
        Return New Tuple(Of Integer, Integer)(celkovyPocet, vDatabazePocet)
    End Function

    ''' <summary>
    ''' Because this is an iterator, no unit of work is created until enumeration starts.
    ''' </summary>
    Public Iterator Function GetRecords() As IEnumerable(Of tPrilohaNpBase)
        unitOfWorkSun = unitOfWorkSunFactory.DajUnitOfWorkSun
        Dim recordsProcessed As Integer = 0
        ' Runs after each yielded record. When the 101st record resumes, the counter exceeds 100,
        ' so a new unit is opened (base when rok is Nothing) and the counter restarts at 0.
        Dim changeUnitOfWorkSun = Sub(rok As AppRok)
                                      recordsProcessed += 1
                                      If recordsProcessed > MaximumUnitOfWorkUsage Then
                                          unitOfWorkSun.Dispose()
                                          If rok Is Nothing Then
                                              unitOfWorkSun = unitOfWorkSunFactory.DajUnitOfWorkSun
                                          Else
                                              unitOfWorkSun = unitOfWorkSunFactory.DajUnitOfWorkSun(rok)
                                          End If
                                          recordsProcessed = 0
                                      End If
                                  End Sub
        ' The inner iterator reads the field on every lookup, so records after a swap come from
        ' the new unit.
        For Each priloha As tPrilohaNpBase In GetRecords(Of tPrilohaBase)()
            Yield priloha
            ' uvolnime niekolko desiatok tisic zaznamov z cache
            changeUnitOfWorkSun(Nothing)
        Next
        unitOfWorkSun.Dispose()
        ' The years loop starts with a new count.
        recordsProcessed = 0
        For Each rok As AppRok In unitOfWorkSunFactory.Roky
            unitOfWorkSun = unitOfWorkSunFactory.DajUnitOfWorkSun(rok)
            For Each priloha As tPrilohaNpBase In GetRecords(Of tPrilohaRocna)()
                Yield priloha
                ' uvolnime niekolko tisic zaznamov z cache
                changeUnitOfWorkSun(rok)
            Next
            unitOfWorkSun.Dispose()
        Next
    End Function

    Private Iterator Function GetRecords(Of T As tPrilohaNpBase)() As IEnumerable(Of tPrilohaNpBase)
        ' Only the Oids are loaded up front, and each object is fetched by Oid later, so recycling
        ' the unit of work does not break the list.
        Dim cuids = (From priloha In New XPQuery(Of T)(unitOfWorkSun) Where priloha.JeMimoDatabazy = False Select priloha.Oid).ToList
        For Each guid In cuids
            Dim priloha As T = Nothing
            Try
                priloha = unitOfWorkSun.FindObjectByOid(Of T)(guid, False)
            Catch ex As Exception
                ' Logging needs AplikaciaData. The failed record is counted and then skipped.
                If unitOfWorkSun?.AplikaciaData IsNot Nothing Then
                    GlobalDataError.WriteErrorLog(ex, $"Vyhľadanie prílohy {guid} pri preložení do priečinka", unitOfWorkSun.AplikaciaData)
                End If
                pocetNeuspesnych += 1
            End Try
            If priloha IsNot Nothing Then
                Yield priloha
            End If
        Next
    End Function

End Class
