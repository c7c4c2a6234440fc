' Copies XPO persistent objects from one session into another. ClonerHelper walks an object graph
' depth first. Each source object gets a new object in the destination session, and its persistent
' properties are copied: references are cloned recursively and ICloneable values are duplicated.
' Association lists are then filled with clones of their members. A per-run Mapping from source to
' clone makes an object reached twice in the same run yield a single copy. CollectionClonerHelper
' instead rebuilds unmodified objects as if they were loaded, reusing any destination object
' already loaded with the same key and resolving metadata by class name.
Imports System
Imports System.Collections
Imports DevExpress.Xpo
Imports DevExpress.Data
Imports DevExpress.Data.Selection
Imports DevExpress.Xpo.Helpers
Imports DevExpress.Xpo.Metadata
Imports System.Data

Namespace BelreZo
    ''' <summary>
    ''' Enables you to clone PersistentBase derived object.
    ''' </summary>
    Public NotInheritable Class ClonerHelper
        ''' <summary>
        ''' Stores mapping of the source objects to the new destination objects.
        ''' </summary>
        Dim Mapping As IDictionary
        ''' <summary>
        ''' Source and destination sessions for one cloning run; Src supplies class info and values,
        ''' Dst receives the new objects.
        ''' </summary>
        Dim Src As Session
        Dim Dst As Session
        ''' <summary>
        ''' The class info read from Src is used directly to create objects in Dst, so both sessions
        ''' must share one metadata dictionary; otherwise the constructor throws before anything is
        ''' copied.
        ''' </summary>
        Private Sub New(ByVal srcSession As Session, ByVal dstSession As Session)
            Mapping = New ObjectDictionary(Of Object)()
            If Not Object.ReferenceEquals(srcSession.Dictionary, dstSession.Dictionary) Then
                Throw New InvalidOperationException("same dictionary expected!")
            End If
            Me.Src = srcSession
            Me.Dst = dstSession
        End Sub
        ''' <summary>
        ''' Returns the clone already recorded for proto if there is one; otherwise it creates it,
        ''' copies every persistent property, then clones each associated list item into the clone's
        ''' matching list.
        ''' </summary>
        Private Function Clone(ByVal proto As Object) As Object
            Dim dest As Object = Mapping(proto)
            If dest IsNot Nothing Then
                Return dest
            End If
            Dim classinfo As XPClassInfo = Src.GetClassInfo(proto)
            dest = classinfo.CreateNewObject(Dst)
            ' Registered before any property is copied, so a reference chain that leads back to
            ' proto hits the lookup above and gets dest instead of recursing without end.
            Mapping.Add(proto, dest)
            For Each mi As XPMemberInfo In classinfo.PersistentProperties
                Dim val As Object = mi.GetValue(proto)
                If val IsNot Nothing Then
                    If mi.ReferenceType IsNot Nothing Then
                        val = Clone(val)
                    Else
                        ' CType throws for values that do not implement ICloneable; the empty
                        ' Catch leaves val as the original value, which is then assigned as is.
                        Try
                            Dim cl As ICloneable = CType(val, ICloneable)
                            If cl IsNot Nothing Then
                                val = cl.Clone()
                            End If
                        Catch e As Exception
                        End Try
                    End If
                End If
                mi.SetValue(dest, val)
            Next mi
            ' Because list items go through the same Mapping, an item already cloned through a
            ' reference property is added as that existing clone rather than copied again.
            For Each mi As XPMemberInfo In classinfo.AssociationListProperties
                Dim coll As IList = CType(mi.GetValue(proto), IList)
                Dim destcoll As IList = CType(mi.GetValue(dest), IList)
                For Each o As Object In coll
                    destcoll.Add(Clone(o))
                Next o
            Next mi
            Return dest
        End Function
        ''' <summary>
        ''' Allows you to clone a given PersistanBase derived object (sourceObject) into the destinationSession. Also clones associated objects if XPAssociationAttribute is not set with ReferenceType = True.
        ''' </summary>
        ''' <param name="sourceSession">A Session instance.</param>
        ''' <param name="sourceObject">An XPLite object that represents some database row.</param>
        ''' <param name="destinationSession">A Session instance.</param>
        ''' <returns>Clone object</returns>
        Public Shared Function Clone(ByVal sourceSession As Session, ByVal sourceObject As Object, ByVal destinationSession As Session) As Object
            ' A new helper per call, so objects cloned in separate calls never share clones.
            Dim ch As New ClonerHelper(sourceSession, destinationSession)
            Return ch.Clone(sourceObject)
        End Function
        Public Shared Function Clone(ByVal sourceObject As IXPSimpleObject, ByVal destinationSession As Session) As Object
            ' The source session is taken from the object itself through ISessionProvider.
            Return Clone(CType(sourceObject, ISessionProvider).Session, sourceObject, destinationSession)
        End Function
        ''' <summary>
        ''' Allows you to clone a given list of PersistanBase derived objects (prototypes) into the destinationSession. 
        ''' </summary>
        ''' <param name="sourceSession">A Session instance.</param>
        ''' <param name="destinationSession">A Session instance.</param>
        ''' <param name="prototypes">ICollection of XPLite objects that represents some database rows.</param>
        ''' <returns>IDictionary object</returns>
        Public Shared Function Clone(ByVal sourceSession As Session, ByVal destinationSession As Session, ByVal ParamArray prototypes As ICollection()) As IDictionary
            ' All collections share one helper, so an object reachable from several prototypes is
            ' cloned once; the returned Mapping pairs every source object reached, not only the
            ' prototypes, with its clone.
            Dim ch As New ClonerHelper(sourceSession, destinationSession)
            For Each coll As ICollection In prototypes
                For Each o As Object In coll
                    ch.Clone(o)
                Next o
            Next coll
            Return ch.Mapping
        End Function
        Public Shared Function Clone(ByVal sourceSession As Session, ByVal destinationSession As Session, ByVal ParamArray prototypes As XPClassInfo()) As IDictionary
            Dim ch As New ClonerHelper(sourceSession, destinationSession)
            For Each XPClassInfo As XPClassInfo In prototypes
                ' Every object of the given class in the source session is enumerated and cloned
                ' into the same mapping.
                For Each o As Object In New XPCollectionSun(sourceSession, XPClassInfo)
                    ch.Clone(o)
                Next
            Next
            Return ch.Mapping
        End Function
        Public Shared Function Clone(ByVal sourceSession As Session, ByVal destinationSession As Session, ByVal ParamArray prototypes As Type()) As IDictionary
            Dim ch As New ClonerHelper(sourceSession, destinationSession)
            For Each t As Type In prototypes
                For Each o As Object In New XPCollectionSun(sourceSession, t)
                    ch.Clone(o)
                Next
            Next
            Return ch.Mapping
        End Function
    End Class

    ''' <summary>
    ''' Enables you to clone XPCollection objects.
    ''' </summary>
    Public Class CollectionClonerHelper
        ''' <summary>
        ''' Private constructor: only the Shared members are meant to be used.
        ''' </summary>
        Private Sub New()
        End Sub
        ''' <summary>
        ''' The destination class info is looked up by assembly and full name, so the destination
        ''' session may use its own metadata dictionary; each item is cloned with the object
        ''' overload below.
        ''' </summary>
        Public Shared Function Clone(ByVal source As XPBaseCollection, ByVal destination As Session) As XPBaseCollection
            Dim ci As XPClassInfo = source.GetObjectClassInfo()
            Dim classInfo As XPClassInfo = destination.GetClassInfo(ci.AssemblyName, ci.FullName)
            Dim baseCollection As XPBaseCollection = New XPCollectionSun(destination, classInfo, False)
            For Each anObject As Object In source
                baseCollection.BaseAdd(Clone(source.Session, anObject, destination))
            Next anObject
            Return baseCollection
        End Function
        Public Shared Function Clone(ByVal srcSession As Session, ByVal obj As Object, ByVal dstSession As Session) As Object
            If obj Is Nothing Then
                Return Nothing
            End If
            ' Only objects that match their stored state may be cloned; new, modified or deleted
            ' objects throw.
            If srcSession.IsNewObject(obj, True) OrElse srcSession.IsObjectToSave(obj, True) OrElse srcSession.IsObjectToDelete(obj, True) Then
                Throw New InvalidOperationException("The object must be non-modified for clonning")
            End If
            Dim ci = srcSession.GetClassInfo(obj)
            Dim destCi = dstSession.GetClassInfo(ci.AssemblyName, ci.FullName)
            Dim key = srcSession.GetKeyValue(obj)
            ' If the destination session already holds an object with the same key, it is returned
            ' as is and its values are not overwritten.
            Dim dstObj = dstSession.GetLoadedObjectByKey(destCi, key)
            If dstObj IsNot Nothing Then
                Return dstObj
            End If
            dstObj = destCi.CreateObject(dstSession)
            Dim ixobj = CType(dstObj, IXPObject)
            If ixobj IsNot Nothing Then
                ' The property assignments are bracketed by OnLoading and OnLoaded, the same calls
                ' that surround loading an object from the database.
                ixobj.OnLoading()
            End If
            For Each member As XPMemberInfo In ci.PersistentProperties
                Dim valueObj = member.GetValue(obj)
                ' Reference values go through this same method, so referenced objects must also be
                ' unmodified; a Nothing reference returns Nothing at the top. Association lists
                ' are not copied here.
                If member.ReferenceType IsNot Nothing Then
                    valueObj = Clone(srcSession, valueObj, dstSession)
                Else
                    Dim cl As ICloneable = TryCast(valueObj, ICloneable)
                    If cl IsNot Nothing Then
                        valueObj = cl.Clone()
                    End If
                End If
                ' The member is resolved by name on the destination class info, since ci and
                ' destCi may come from different dictionaries.
                Dim cm = destCi.GetMember(member.Name)
                cm.SetValue(dstObj, valueObj)
            Next member
            If ixobj IsNot Nothing Then
                ixobj.OnLoaded()
            End If
            Return dstObj
        End Function
    End Class
End Namespace
