Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo.Metadata.Helpers
Imports DevExpress.Data.Filtering

''' <summary>
''' Finds records XPO has marked deleted (GCRecord set) and clears the references other records
''' still hold to them.
''' </summary>
Public Class DeleteZombies

    ' This delegate represents a callback function used
    ' to process zombie objects.
    Public Delegate Sub ProcessZombieObjectCallback(ByVal obj As Object)
    ' This delegate represents a callback function used
    ' to process dead object references.
    Public Delegate Sub ProcessDeadReferenceCallback(ByVal deadObj As Object, ByVal refObj As Object, ByVal member As XPMemberInfo)

    Private oAplikaciaData As AplikaciaData, lXpoPurgeHelper As XpoPurgeHelper

    ''' <summary>
    ''' The helper keeps no state, so one instance serves every call.
    ''' </summary>
    Public Sub New(lAplikaciaData As AplikaciaData)
        oAplikaciaData = lAplikaciaData
        lXpoPurgeHelper = New XpoPurgeHelper()
    End Sub

    ''' <summary>
    ''' Vycisti odkazy na vymazane objekty.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub UrobUpratanie()
        ' Created through Activator with AplikaciaData, so TypUow must offer that constructor.
        ' Cleared references change objects in this unit of work; they reach the database only
        ' when it is committed.
        Dim uow As UnitOfWorkSun = CType(Activator.CreateInstance(Me.oAplikaciaData.SpolocneAppData.TypUow, Me.oAplikaciaData), UnitOfWorkSun)

        Me.lXpoPurgeHelper.ClearDeadReferences(uow)
    End Sub

    Public NotInheritable Class XpoPurgeHelper
        ' This helper method traverses classes that have
        ' the GCRecord field and invokes callback methods for
        ' detected zombie objects and dead object references.
        Public Sub FindDeadReferences(ByVal session As Session, ByVal zombieCallback As ProcessZombieObjectCallback, ByVal deadCallback As ProcessDeadReferenceCallback)
            ' With no callback nothing could be reported, so the scan of every class is
            ' skipped.
            If zombieCallback Is Nothing AndAlso deadCallback Is Nothing Then
                ' Both callbacks are null. This operation does
                ' not make any sense. Therefore, just exit.
                Return
            End If
            For Each ci As XPClassInfo In session.Dictionary.Classes
                ' Only classes with a GCRecord field can hold soft-deleted rows, so the others
                ' are passed over.
                If ci.GetPersistentMember(GCRecordField.StaticName) Is Nothing Then
                    ' This persistent class does not contain the
                    ' GCRecord field. Therefore, skip it from processing.
                    Continue For
                End If
                ' Obtain a collection of deleted objects
                ' (with the GCRecord field set to a non-null value).
                Dim deletedObjects As New XPCollection(PersistentCriteriaEvaluationBehavior.BeforeTransaction, session, ci, New NotOperator(New NullOperator(New OperandProperty(GCRecordField.StaticName))), True)
                ' The criteria are evaluated before the transaction, and the final True makes
                ' the collection include deleted objects, which it would otherwise leave out.
                For Each zomb As Object In deletedObjects
                    Dim referencingObjects As ICollection = session.CollectReferencingObjects(zomb)
                    ' A deleted object nobody references is a zombie; it is only reported
                    ' here, never changed.
                    If referencingObjects.Count = 0 Then
                        ' zomb is a zombie object.
                        ' Execute the zombieCallback callback method.
                        If zombieCallback IsNot Nothing Then
                            zombieCallback(zomb)
                        End If
                    ElseIf deadCallback IsNot Nothing Then
                        ' Traverse object references and searching the
                        ' dead object references. Execute the deadCallback
                        ' callback method for each detected dead object reference.
                        For Each refObj As Object In referencingObjects
                            Dim refInfo As XPClassInfo = session.Dictionary.GetClassInfo(refObj)
                            For Each member As XPMemberInfo In refInfo.PersistentProperties
                                ' Only members whose reference type is exactly this class are
                                ' checked; a reference declared with a base class type does
                                ' not match.
                                If member.IsPersistent AndAlso Object.Equals(ci, member.ReferenceType) Then
                                    If Object.Equals(member.GetValue(refObj), zomb) Then
                                        deadCallback(zomb, refObj, member)
                                    End If
                                End If
                            Next member
                        Next refObj
                    End If
                Next zomb
            Next ci
        End Sub

        Public Sub ClearDeadReferences(ByVal session As Session)
            ' Every dead reference is set to Nothing; zombie objects themselves are left as
            ' they are.
            Me.FindDeadReferences(session, Nothing, Sub(deadObj As Object, refObj As Object, member As XPMemberInfo) member.SetValue(refObj, Nothing))
        End Sub
    End Class


End Class
