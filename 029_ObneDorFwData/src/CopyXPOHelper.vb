' Copies DevExpress XPO persistent objects, together with the items of their aggregated
' collections, into a target session, and records every source-to-copy pair in one dictionary
' owned by the helper instance. Copy assigns scalar and reference values as they are. Export also
' exports referenced objects recursively and keeps the source Oid. Import first looks for a
' matching object by configured key properties and then fills it. All three register the copy
' before walking its members, so a cycle or a repeated call returns the object already made
' instead of recursing again, and events let a caller skip references, collections or the property
' overwrite.
Imports System.Reflection
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata

''' <summary>
''' Slúži pre kopírovanie objektov XPO na inú session. Sám vyhľadá kolekcie agregované do objektu a dohľadá ich objekty vo svojich backreferenciách.
''' </summary>
Public Class CopyXPOHelper

    ''' <summary>
    ''' Maps each source object already processed to its copy. It is shared by Copy, Export, Import
    ''' and NajdiKopiu for the lifetime of this instance, so reusing one helper makes later calls
    ''' return earlier copies.
    ''' </summary>
    Dim clonedObjects As New Dictionary(Of Object, Object)()

    ''' <summary>
    ''' Raised by Export for each reference member and each aggregated collection. A handler that
    ''' sets cloneMember to False leaves that reference Nothing on the target, or leaves that
    ''' collection unfilled.
    ''' </summary>
    Public Event BeforeCloneReference(ByRef m As DevExpress.Xpo.Metadata.XPMemberInfo, ByRef cloneMember As Boolean)
    ''' <summary>
    ''' Raised by Import for each reference member. Setting useTargetMember to True makes the
    ''' referenced object import into a fresh object (for a new target) or into the target's current
    ''' reference, instead of being looked up.
    ''' </summary>
    Public Event BeforeImportReference(ByRef m As XPMemberInfo, ByRef useTargetMember As Boolean)
    ''' <summary>
    ''' Raised once per imported object. Properties of an existing target are overwritten only if a
    ''' handler sets importProperties to True.
    ''' </summary>
    Public Event BeforeImportProperties(targetClassInfo As XPClassInfo, ByRef importProperties As Boolean)

    Public Sub New(source As Session, target As Session)
    End Sub
    ''' <summary>
    ''' Returns the copy recorded for zdroj by any earlier Copy, Export or Import on this instance.
    ''' It returns Nothing if zdroj was not processed or if its copy is not an IXPSimpleObject.
    ''' </summary>
    Public Function NajdiKopiu(zdroj As DevExpress.Xpo.IXPSimpleObject) As DevExpress.Xpo.IXPSimpleObject

        If zdroj Is Nothing Then Return Nothing

        Dim kopia As Object = Nothing
        If Not clonedObjects.TryGetValue(zdroj, kopia) Then
            Return Nothing
        Else
            Return TryCast(kopia, DevExpress.Xpo.IXPSimpleObject)
        End If

    End Function
    Public Function Copy(Of T As IXPSimpleObject)(ByVal source As T) As T
        Return Me.Copy(source, False)
    End Function
    Public Function Copy(Of T As IXPSimpleObject)(ByVal source As T, synchronize As Boolean) As T
        Return Me.Copy(TryCast(source, IXPSimpleObject), synchronize)
    End Function
    Public Function Copy(ByVal source As IXPSimpleObject) As Object
        Return Me.Copy(source, False)
    End Function
    Public Function Copy(ByVal source As IXPSimpleObject, synchronize As Boolean) As Object
        ' The target session is the source's own session, so this overload creates the copy next
        ' to the original.
        Return Me.Copy(source, DirectCast(source, DevExpress.Xpo.Helpers.ISessionProvider).Session, synchronize, False)
    End Function
    Public Function Copy(Of T As IXPSimpleObject)(ByVal source As T, ByVal targetSession As Session, synchronize As Boolean) As T
        Return Me.Copy(TryCast(source, IXPSimpleObject), targetSession, synchronize, False)
    End Function
    ''' <summary>
    ''' zKolekcie is True only when the call is made for an item of an aggregated collection. In
    ''' that case association members are left for BaseAdd on the parent collection to set.
    ''' </summary>
    Public Function Copy(ByVal source As IXPSimpleObject, ByVal targetSession As Session, synchronize As Boolean, Optional zKolekcie As Boolean = False) As Object

        If source Is Nothing Then Return Nothing

        ' A source seen before returns its existing copy, which stops recursion through cyclic
        ' references and keeps shared objects from being duplicated.
        If clonedObjects.ContainsKey(source) Then Return clonedObjects(source)

        Dim classInfo As XPClassInfo = targetSession.GetClassInfo(source.GetType())
        Dim target As Object = Nothing

        ' With synchronize, an object in the target session that has the same key as the source is
        ' reused and overwritten. Without it, or if no such object exists, a new object is
        ' created.
        If synchronize Then
            target = targetSession.GetObjectByKey(classInfo, DirectCast(source, DevExpress.Xpo.Helpers.ISessionProvider).Session.GetKeyValue(source))
        End If

        If target Is Nothing Then
            target = classInfo.CreateNewObject(targetSession)
        End If

        '20211101: Vypnutie aplikačnej logiky
        If TypeOf (target) Is XPObjectObneDor Then
            ' Application logic stays off while members are assigned and Klon marks the object as
            ' a copy. The logic is switched back on at the end, while Klon stays True.
            DirectCast(target, XPObjectObneDor).AplikacnaLogikaVypnuta = True
            DirectCast(target, XPObjectObneDor).Klon = True
        End If


        ' Registered before members and collections are copied, so nested calls that reach this
        ' source get this target.
        clonedObjects.Add(source, target)


        ' Service fields and the key are skipped, so the copy keeps the key it got on creation or
        ' lookup.
        For Each m As XPMemberInfo In classInfo.PersistentProperties
            If TypeOf m Is DevExpress.Xpo.Metadata.Helpers.ServiceField OrElse m.IsKey Then Continue For
            Dim obj As Object

            ' Both branches read the value the same way. A referenced object is assigned as is,
            ' not copied, so the copy points to the same referenced instance.
            If Not m.ReferenceType Is Nothing Then
                obj = m.GetValue(source)
            Else
                obj = m.GetValue(source)
            End If

            ' Members marked NekopirovatAttribute keep the target's value. For a collection item,
            ' the association member is skipped because adding the item to the parent's collection
            ' sets it.
            If m.HasAttribute(GetType(NekopirovatAttribute)) OrElse (m.IsAssociation And zKolekcie) Then
                Continue For
            End If

            m.SetValue(target, obj)
        Next

        ' Only aggregated collections without NekopirovatAttribute are deep-copied; other
        ' collections are not touched.
        For Each collectionProperty As XPMemberInfo In classInfo.CollectionProperties
            If collectionProperty.HasAttribute(GetType(AggregatedAttribute)) And Not collectionProperty.HasAttribute(GetType(NekopirovatAttribute)) Then ' believing this is an aggregation association
                Dim targetCollection As XPBaseCollection = collectionProperty.GetValue(target)
                Dim sourceCollection As XPBaseCollection = collectionProperty.GetValue(source)
                ' The loop walks an ArrayList snapshot of the source collection rather than the
                ' live collection, which may change while items are copied within the same
                ' session.
                For Each obj As IXPSimpleObject In New ArrayList(sourceCollection)
                    ' The check looks for the source item itself in the target collection. Only
                    ' items absent there are copied with zKolekcie True and added.
                    If targetCollection.BaseIndexOf(obj) = -1 Then
                        targetCollection.BaseAdd(Me.Copy(obj, targetSession, synchronize, True))
                    End If
                Next obj
            End If
        Next collectionProperty
        '20211101: Vypnutie aplikačnej logiky
        If TypeOf (target) Is XPObjectObneDor Then
            DirectCast(target, XPObjectObneDor).AplikacnaLogikaVypnuta = False
            DirectCast(target, XPObjectObneDor).Klon = True
        End If

        Return target
    End Function





    ''' <summary>
    ''' Unlike Copy, this keeps the source Oid, exports referenced objects recursively, ignores
    ''' NekopirovatAttribute, and consults BeforeCloneReference.
    ''' </summary>
    Public Function Export(ByVal source As XPObjectObneDor, ByVal targetSession As Session, synchronize As Boolean, Optional zKolekcie As Boolean = False) As XPObjectObneDor

        If source Is Nothing Then Return Nothing

        If clonedObjects.ContainsKey(source) Then Return CType(clonedObjects(source), XPObjectObneDor)

        Dim classInfo As XPClassInfo = targetSession.GetClassInfo(source.GetType())
        Dim target As XPObjectObneDor = Nothing

        If synchronize Then
            '20190523_0117: Potrebujem namiesto kľúča s GUIDOM oid z Cust pre porovnávanie väzieb
            target = CType(targetSession.GetObjectByKey(classInfo, CType(source, XPObjectObneDor).Session.GetKeyValue(source)), XPObjectObneDor)
        End If

        If (target Is Nothing) Then
            target = CType(classInfo.CreateNewObject(targetSession), XPObjectObneDor)
        End If

        '20211103: Vypnutie aplikačnej logiky
        target.AplikacnaLogikaVypnuta = True
        target.Klon = True
        ' The copy takes the source Oid, so source and copy share key values. With synchronize,
        ' the found object already has that key.
        target.Oid = source.Oid
        clonedObjects.Add(source, target)

        For Each m As XPMemberInfo In classInfo.PersistentProperties
            If TypeOf m Is DevExpress.Xpo.Metadata.Helpers.ServiceField OrElse m.IsKey Then Continue For
            Dim obj As Object = Nothing

            If Not m.ReferenceType Is Nothing Then

                ' Cloning is the default. If a handler vetoes it, obj stays Nothing and the
                ' reference on the target is set to Nothing.
                Dim doCloneParameter As Boolean = True
                RaiseEvent BeforeCloneReference(m, doCloneParameter)
                If doCloneParameter Then

                    Dim zeClone As Object = m.GetValue(target)

                    ' Without synchronize, a reference the target already holds is kept. Otherwise
                    ' the source's referenced object is exported, and a Nothing reference stays
                    ' Nothing because Export returns Nothing for it.
                    If Not zeClone Is Nothing AndAlso synchronize = False Then
                        obj = zeClone
                    Else
                        obj = Me.Export(DirectCast(m.GetValue(source), XPObjectObneDor), targetSession, synchronize)
                    End If
                End If
            Else
                obj = m.GetValue(source)
            End If


            ' For a collection item, the reference has already been exported before this check
            ' skips assigning it.
            If (m.IsAssociation And zKolekcie) Then
                Continue For

            End If
            m.SetValue(target, obj)
        Next

        For Each collectionProperty As XPMemberInfo In classInfo.CollectionProperties
            If collectionProperty.HasAttribute(GetType(AggregatedAttribute)) Then ' believing this is an aggregation association
                Dim targetCollection As XPBaseCollection = collectionProperty.GetValue(target)
                ' A target whose collection property returns Nothing is skipped.
                If targetCollection Is Nothing Then Continue For ' 20240809

                Dim sourceCollection As XPBaseCollection = collectionProperty.GetValue(source)

                ' The same event used for references lets a handler veto filling this collection;
                ' if it does, the target collection stays as it was.
                Dim IhneklonujemparameterclonedCollection As Boolean = True
                RaiseEvent BeforeCloneReference(collectionProperty, IhneklonujemparameterclonedCollection)
                If IhneklonujemparameterclonedCollection Then
                    For Each obj As IXPSimpleObject In New ArrayList(sourceCollection)
                        If targetCollection.BaseIndexOf(obj) = -1 Then
                            targetCollection.BaseAdd(Me.Export(CType(obj, XPObjectObneDor), targetSession, synchronize, True))
                        End If
                    Next obj
                End If
            End If
        Next collectionProperty
        '20211101: Vypnutie aplikačnej logiky
        target.AplikacnaLogikaVypnuta = False
        target.Klon = True

        Return target
    End Function


    ''' Importuje objekt do In2 / In3 systémov. 
    ''' Vykoná import source objektu do session pomocou vyhľadávania objektu v session targetSession. Objekt sa vyhľadáva podľa properties ktoré sú zadefinované v atribúte
    ''' KeyPropertyFromImport. K vyhľadaniu sa použije posledný objekt v target session, ktorého Oid je rovné AssociatedObject.Oid a member = AssociatedMember.
    ''' Táto funkcia je rekurzívna a preto sa aplikuje aj na všetky XPO agregované objekty. Taktiež je možné importovať do source objektu alebo zadať iný target objekt cez argument useTarget
    ''' Priklad: Funkcia Import (categ, cobj.Category.Session, cobj, GetType(CallObject).GetProperty("Category"))
    ''' </remarks>
    Public Function Import(ByVal source As XPObjectObneDor, ByVal targetSession As Session, ByVal AssociatedObject As XPObjectObneDor, ByVal AssociatedMember As XPMemberInfo, Optional useTarget As XPObjectObneDor = Nothing) As XPObjectObneDor


        ' Returns Nothing for a Nothing source. Below, it also returns Nothing when no useTarget
        ' is given and the class lacks KeyPropertyForImport.
        If source Is Nothing Then Return Nothing
        If clonedObjects.ContainsKey(source) Then Return CType(clonedObjects(source), XPObjectObneDor)

        Dim classInfo As XPClassInfo = targetSession.GetClassInfo(source.GetType())
        Dim target As XPObjectObneDor = Nothing

        'Importujem sa s ciela ktorý je v parametroch, alebo povinný vieš hľadať ciel v target session?

        If (useTarget Is Nothing) Then

            Dim criteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing
            ' Each property named in KeyPropertyForImport becomes an equality condition, and the
            ' conditions are joined by AND. For listed properties Code and Name, a source with
            ' Code 5 and Name "A" gives Code = 5 And Name = 'A'.
            If classInfo.HasAttribute(GetType(KeyPropertyForImport)) Then
                Dim kpfi As KeyPropertyForImport = DirectCast(classInfo.GetAttributeInfo(GetType(KeyPropertyForImport)), KeyPropertyForImport)

                'vytvorím kritéria podľa stringu, ktorý je definovaný vo Vlastnosti  KeysPropertyForImport
                For Each str As String In kpfi.Properties
                    criteria = DevExpress.Data.Filtering.CriteriaOperator.And(criteria, New DevExpress.Data.Filtering.BinaryOperator(str, source.GetMemberValueSun(str)))
                Next
            Else
                Return Nothing
            End If

            'Ak prichádza objekt AssociatedObject, tak sa jedná o vyhľadávanie s ohľadom na asociovaný objekt
            If Not AssociatedObject Is Nothing Then
                ' For an item of an aggregated collection, a condition that AssociatedMember.Name
                ' + ".Oid" equals the parent's Oid is added, so a match is sought only under that
                ' parent.
                criteria = DevExpress.Data.Filtering.CriteriaOperator.And(criteria, New DevExpress.Data.Filtering.BinaryOperator(AssociatedMember.Name & ".Oid", AssociatedObject.Oid))
            End If
            ' When FindObject finds no match, a new object is created.
            target = DirectCast(targetSession.FindObject(classInfo, criteria), XPObjectObneDor)


            If (target Is Nothing) Then
                target = DirectCast(classInfo.CreateNewObject(targetSession), XPObjectObneDor)

                Dim zObjektVTatgegtSEssion As XPObjectObneDor
                ' The new object takes the source Oid only if no object with the source key exists
                ' in the target session, so that key is never used twice.
                zObjektVTatgegtSEssion = DirectCast(targetSession.GetObjectByKey(classInfo, DirectCast(source, XPObjectObneDor).Session.GetKeyValue(source)), XPObjectObneDor)
                If zObjektVTatgegtSEssion Is Nothing Then
                    target.Oid = source.Oid
                End If

            End If

        Else
            ' A supplied useTarget is filled directly, with no lookup and no KeyPropertyForImport
            ' needed.
            target = useTarget
        End If
        target.AplikacnaLogikaVypnuta = True
        target.Klon = True
        clonedObjects.Add(source, target)

        ' The default is False, so an existing target found by key keeps its property values
        ' unless a handler asks for the overwrite. A new record is always filled.
        Dim doCloneParameter As Boolean = False
        RaiseEvent BeforeImportProperties(classInfo, doCloneParameter)
        If doCloneParameter = True Or target.NovyZaznam Then

            For Each m As XPMemberInfo In classInfo.PersistentProperties
                ' Besides service fields and the key, VlastnikZaznamu is never imported.
                If TypeOf m Is DevExpress.Xpo.Metadata.Helpers.ServiceField OrElse m.IsKey OrElse m.Name = "VlastnikZaznamu" Then Continue For
                Dim obj As Object = Nothing

                If Not m.ReferenceType Is Nothing Then

                    Dim useTargetValue As XPObjectObneDor = Nothing
                    Dim useTargetMember As Boolean = False
                    RaiseEvent BeforeImportReference(m, useTargetMember)
                    If useTargetMember Then
                        If target.NovyZaznam Then
                            useTargetValue = DirectCast(m.ReferenceType.CreateNewObject(targetSession), XPObjectObneDor)
                        Else
                            useTargetValue = DirectCast(m.GetValue(target), XPObjectObneDor)
                        End If
                    End If

                    ' The recursive call has no association context, so without useTargetValue the
                    ' referenced object is found by its own key properties alone.
                    obj = Me.Import(DirectCast(m.GetValue(source), XPObjectObneDor), targetSession, Nothing, Nothing, useTargetValue)
                Else
                    obj = m.GetValue(source)
                End If

                ' For a collection item, the association member is left for BaseAdd on the parent
                ' collection to set.
                If m.IsAssociation And AssociatedObject IsNot Nothing Then
                    Continue For
                End If

                m.SetValue(target, obj)
            Next
        End If

        For Each collectionProperty As XPMemberInfo In classInfo.CollectionProperties
            If collectionProperty.HasAttribute(GetType(AggregatedAttribute)) Then ' believing this is an aggregation association
                Dim targetCollection As XPBaseCollection = collectionProperty.GetValue(target)
                Dim sourceCollection As XPBaseCollection = collectionProperty.GetValue(source)

                ' Every source item is imported and added; there is no check for items already in
                ' the target collection.
                For Each socb As XPObjectObneDor In New ArrayList(sourceCollection)
                    Dim usetargetobject As XPObjectObneDor = Nothing
                    ' For a new parent, each item gets a fresh instance of its own class in the
                    ' target session, so no lookup happens. For an existing parent, the item is
                    ' sought by its key properties together with its link to this target.
                    If target.NovyZaznam Then
                        usetargetobject = Activator.CreateInstance(socb.ClassInfo.ClassType, targetSession)
                    End If
                    targetCollection.BaseAdd(Me.Import(socb, targetSession, target, collectionProperty.GetAssociatedMember, usetargetobject))
                Next socb

            End If

        Next collectionProperty
        target.AplikacnaLogikaVypnuta = False
        target.Klon = True
        Return target
    End Function

End Class
