' Detects optimistic-locking conflicts in an XPO unit of work and reloads the conflicting objects.
' CollectLocks walks the objects waiting to be saved and groups their keys and modified persistent
' members by class. It then runs one XPView query per class and compares current database values
' with each object's old values. Each object with a difference becomes a tuple of the object and a
' text summary. MergeChanges takes an array of the same shape and reloads each object, switching
' the unit of work's read behavior for the duration and restoring it afterwards.
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo.Metadata.Helpers
Imports System.Collections.Generic
Imports DevExpress.Xpo.DB

Public NotInheritable Class LockingHelper
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Only Item1 of each tuple is used here; the summary string in Item2 is ignored.
    ''' </summary>
    Public Shared Sub MergeChanges(ByVal uow As UnitOfWorkSun, ByVal locks As Tuple(Of Object, String)())
        Dim oldRead As OptimisticLockingReadBehavior = uow.OptimisticLockingReadBehavior
        ' MergeCollisionIgnore applies to any object that does not supply its own
        ' LockingReloadTyp.
        uow.OptimisticLockingReadBehavior = DevExpress.Xpo.OptimisticLockingReadBehavior.MergeCollisionIgnore
        Try
            Try
                For Each obje In locks
                    If TypeOf obje.Item1 Is XPObjectObneDor Then
                        ' The object's own read behavior stays in effect for later objects
                        ' that are not XPObjectObneDor, because it is not reset per iteration.
                        uow.OptimisticLockingReadBehavior = DirectCast(obje.Item1, XPObjectObneDor).LockingReloadTyp
                        DirectCast(obje.Item1, XPObjectObneDor).BolaLockingException = True
                    End If
                    ' The Reloaded member is looked up in metadata first and then set late-bound
                    ' on an Object, so this needs Option Strict Off.
                    If uow.GetClassInfo(obje.Item1).FindMember("Reloaded") IsNot Nothing Then
                        obje.Item1.Reloaded = False
                    End If
                    uow.Reload(obje.Item1)
                Next
            Catch ex As Exception


            End Try
        Finally
            ' Runs even when the loop is left early, so the caller's read behavior is always put
            ' back.
            uow.OptimisticLockingReadBehavior = oldRead
        End Try
    End Sub


    ''' <summary>
    ''' Returns an empty array when no saved object differs from the database.
    ''' </summary>
    Public Shared Function CollectLocks(ByVal uow As UnitOfWorkSun) As Tuple(Of Object, String)()
        Dim lunSummaries As New List(Of Tuple(Of Object, String))()
        Dim clis As New Dictionary(Of XPClassInfo, CollectLocksItem)()
        
        For Each obj In uow.GetObjectsToSave()
            ' Deleted objects are not compared at all.
            If obj.IsDeleted Then Continue For
            Dim classInfo As XPClassInfo = uow.GetClassInfo(obj)
            If classInfo.FindMember("Reloaded") IsNot Nothing Then
                ' pri Locking treba resetovať aj reloaded = false
                obj.Reloaded = False
            End If

            Dim cli As CollectLocksItem = Nothing
            If Not clis.TryGetValue(classInfo, cli) Then
                cli = New CollectLocksItem(classInfo)
                clis.Add(classInfo, cli)
            End If
            ' Both dictionaries are used as sets, so repeated keys or members collapse to one
            ' entry.
            cli.Keys(classInfo.KeyProperty.GetValue(obj)) = True

            For Each mi As XPMemberInfo In classInfo.PersistentProperties
                ' A class with no modified members still gets queried, but only its key is
                ' selected.
                If Not mi.GetModified(obj) Then Continue For
                cli.ModifiedMembers(mi) = True

            Next
        Next

        For Each cli As CollectLocksItem In clis.Values
            Dim criteria As CriteriaOperator = New InOperator(cli.ClassInfo.KeyProperty.Name, cli.Keys.Keys)
            Dim selectProps As New List(Of XPMemberInfo)(cli.ModifiedMembers.Keys)
            ' The key is added first, so vr(0) is the key and vr(i + 1) lines up with
            ' selectProps(i).
            Dim props As New CriteriaOperatorCollection(cli.ModifiedMembers.Count)
            props.Add(New OperandProperty(cli.ClassInfo.KeyProperty.Name))
            For Each pi As XPMemberInfo In selectProps
                props.Add(New OperandProperty(pi.Name))
            Next
            Dim view As New XPView(uow, cli.ClassInfo, props, criteria)
            Dim sb As New System.Text.StringBuilder()
            For Each vr As ViewRecord In view
                sb.Clear()
                Dim obj As Object = uow.GetLoadedObjectByKey(cli.ClassInfo, vr(0))
                ' Rows whose object is not loaded in this unit of work are skipped.
                If obj Is Nothing Then Continue For
                For i As Integer = 0 To selectProps.Count - 1
                    Dim pi As XPMemberInfo = selectProps(i)
                    ' For example, an old value of 5 against a stored 7 adds "Price: '5' != '7'; "
                    ' after the "Object Ns.Cls(12) - " prefix.
                    If EvalHelpers.CompareObjects(vr(i + 1), pi.GetOldValue(obj), True, True, Nothing) <> 0 Then
                        If sb.Length = 0 Then
                            sb.AppendFormat("Object {0}({1}) - ", cli.ClassInfo.FullName, vr(0))
                        End If
                        sb.AppendFormat("{0}: '{1}' != '{2}'; ", pi.Name, pi.GetOldValue(obj), vr(i + 1))
                    End If
                Next
                If sb.Length > 0 Then
                    lunSummaries.Add(New Tuple(Of Object, String)(obj, sb.ToString()))
                End If
            Next
        Next
        Return lunSummaries.ToArray()
    End Function


    ''' <summary>
    ''' Accumulates, per class, the keys to query and the members that were modified.
    ''' </summary>
    Private Class CollectLocksItem
        Public ReadOnly ClassInfo As XPClassInfo
        Public ReadOnly ModifiedMembers As New Dictionary(Of XPMemberInfo, Boolean)()
        Public ReadOnly Keys As New Dictionary(Of Object, Boolean)()

        Public Sub New(ByVal lClassInfo As XPClassInfo)
            MyBase.New()
            ClassInfo = lClassInfo
        End Sub
    End Class


End Class
