' Copies XPO persistent objects, and whole collections of them, from one session into another. The
' collection overload builds a destination collection and fills it by calling the object overload
' once per element. The object overload finds the destination class by assembly name and full name
' and reuses any object already loaded there under the same key. Otherwise it creates a new object
' and copies each persistent property between OnLoading and OnLoaded, recursing through
' references. Source objects that are new or have pending changes are rejected.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Exceptions
Imports DevExpress.Xpo.Metadata
Public Class CollectionClonerHelper

	Private Sub New()
	End Sub
	Public Shared Function Clone(ByVal source As XPBaseCollection, ByVal destination As Session) As XPBaseCollection
		Dim classInfo As XPClassInfo = source.GetObjectClassInfo()
		Dim destinationClassInfo As XPClassInfo = destination.GetClassInfo(classInfo.AssemblyName, classInfo.FullName)
		Dim result As XPBaseCollection = New XPCollectionSun(destination, destinationClassInfo, False)
		For Each obj As Object In source
			' Each element is cloned with the source collection's own session, so elements sharing
			' a key map to the one destination object that Clone finds already loaded.
			result.BaseAdd(CollectionClonerHelper.Clone(source.Session, obj, destination))
		Next obj
		Return result
	End Function
	Public Shared Function Clone(ByVal srcSession As Session, ByVal obj As Object, ByVal dstSession As Session) As Object
		If obj Is Nothing Then
			Return Nothing
		End If
		' New objects and objects queued for save or delete raise InvalidOperationException, so
		' only unmodified source objects are copied.
		If srcSession.IsNewObject(obj) OrElse srcSession.IsObjectToSave(obj, True) OrElse srcSession.IsObjectToDelete(obj, True) Then
			Throw New InvalidOperationException("The object must be non-modified for clonning")
		End If
		Dim classInfo As XPClassInfo = srcSession.GetClassInfo(obj)
		Dim destinationClassInfo As XPClassInfo = dstSession.GetClassInfo(classInfo.AssemblyName, classInfo.FullName)
		Dim key As Object = srcSession.GetKeyValue(obj)
		' An object already loaded under this key is returned as is, with its current values kept,
		' so the destination holds one instance per key.
		Dim result As Object = dstSession.GetLoadedObjectByKey(destinationClassInfo, key)
		If result IsNot Nothing Then
			Return result
		End If
		result = destinationClassInfo.CreateObject(dstSession)
		Dim loadedObject As IXPObject = CType(result, IXPObject)
		If loadedObject IsNot Nothing Then
			' OnLoading and OnLoaded bracket the property copies below.
			loadedObject.OnLoading()
		End If
		For Each member As XPMemberInfo In classInfo.PersistentProperties
			Dim propertyValue As Object = member.GetValue(obj)
			If member.ReferenceType IsNot Nothing Then
				' References are cloned recursively, so referenced objects belong to the
				' destination session; a null reference stays null through the early return in
				' Clone.
				propertyValue = Clone(srcSession, propertyValue, dstSession)
			Else
				Dim cloneable As ICloneable = TryCast(propertyValue, ICloneable)
				If cloneable IsNot Nothing Then
					' Values that implement ICloneable are copied through Clone; all other values
					' are assigned as they are.
					propertyValue = cloneable.Clone()
				End If
			End If
			' The destination member is looked up by the source member's name.
			Dim destinationMember As XPMemberInfo = destinationClassInfo.GetMember(member.Name)
			destinationMember.SetValue(result, propertyValue)
		Next member
		If loadedObject IsNot Nothing Then
			loadedObject.OnLoaded()
		End If
		Return result
	End Function
End Class
