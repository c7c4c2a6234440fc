' PridajZmenu keeps only persistent members other than OptimisticLockField and hands them to
' AddProperty, which keeps at most one entry per member in ChangedProperties, merging repeated
' edits and dropping edits that restore the first old value. LogujZmenu later turns one
' ChangedProperty into a line of ZoznamZmien through PridajZmenuDoZoznamu and GetNormalizedString.
' Recording a change also sets the owner's EditMod and may raise its ZmenyPoShown; Clear empties
' both the text and the list.
Imports DevExpress.Xpo.Metadata

''' <summary>
''' Collects the changed persistent members of one XPObjectObneDor and builds the readable change
''' list in ZoznamZmien, one line per logged change.
''' </summary>
Public Class LogXpoProperties : Implements IDisposable
    Dim MeXPObject As XPObjectObneDor
    Protected Friend ZoznamZmien As String
    Dim disposedValue As Boolean
    Protected Friend Sub Clear()
        ZoznamZmien = String.Empty
        ChangedProperties.Clear()
    End Sub
    Protected Friend Sub PridajZmenu(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        Dim member As XPMemberInfo = MeXPObject.ClassInfo.FindMember(propertyName)
        If member IsNot Nothing Then
            If (member.IsPersistent And propertyName <> "OptimisticLockField") Then
                Dim member1 As XPMemberInfo = member
                Dim add As ChangedProperty = AddProperty(member1, oldValue, newValue)
                ' AddProperty returns Nothing when an edit cancels out, so that edit is not
                ' counted; a repeated edit of a member that already has an entry is counted again.
                If add IsNot Nothing Then
                    If (MeXPObject.PocitatZmenyPoShown) Then
                        With MeXPObject
                            .ZmenyPoShown += 1
                        End With
                    End If
                End If
            End If
        End If
    End Sub
    Public Sub New(ByVal xPObjectObneDor As XPObjectObneDor)
        MeXPObject = xPObjectObneDor
    End Sub
    Private _ChangedProperties As List(Of ChangedProperty)
    Public ReadOnly Property ChangedProperties As List(Of ChangedProperty)
        Get
            ' Created on first use, so callers never get Nothing, even after Dispose.
            If Me._ChangedProperties Is Nothing Then _ChangedProperties = New List(Of ChangedProperty)
            Return _ChangedProperties
        End Get
    End Property
    Private Function AddProperty(ByVal lMember As XPMemberInfo, ByVal lOldValue As Object, ByVal lNewValue As Object) As ChangedProperty
        If Not MeXPObject.EditMod Then MeXPObject.EditMod = True
        ' Entries are matched by XPMemberInfo reference: A→B then B→A finds OldValue A equal to
        ' the new A and removes the entry; if the first old value was Nothing, the entry is only
        ' updated.
        For Each xp As ChangedProperty In ChangedProperties
            If xp.PropertyMember Is lMember Then
                If xp.OldValue?.Equals(lNewValue) Then
                    ChangedProperties.Remove(xp)
                    Return Nothing
                End If
                xp.NewValue = lNewValue
                Return xp
            End If
        Next
        Dim newChange As ChangedProperty
        ' The first recorded change of these two members stores masks in place of the real values.
        If lMember.Name = "Heslo" Or lMember.Name = "UserPassword" Then
            newChange = New ChangedProperty(lMember, "****", "*****")
        Else
            newChange = New ChangedProperty(lMember, lOldValue, lNewValue)
        End If

        ChangedProperties.Add(newChange)
        Return newChange
    End Function

    Public Sub LogujZmenu(ByVal MyChangedProperty As ChangedProperty)
        Dim myValue As Object = MyChangedProperty.NewValue
        Dim myProperty As XPMemberInfo = MyChangedProperty.PropertyMember
        Dim myLabel As String = IIf(String.IsNullOrEmpty(myProperty.DisplayName), myProperty.Name, myProperty.DisplayName).ToString
        Dim myOldValue As Object = MyChangedProperty.OldValue
        ' AndAlso binds tighter than OrElse, so eFakturaDemoClientSecret is masked in any class
        ' and the other three names only in tEswEFakturaDemoRegistracia.
        If myProperty.Name = "eFakturaDemoClientSecret" OrElse myProperty.Owner.ClassType.Name = "tEswEFakturaDemoRegistracia" AndAlso
            (myProperty.Name = "ClientSecret" OrElse myProperty.Name = "ClientSecretSifrovany" OrElse myProperty.Name = "OdtlacokRegistracnehoKluca") Then
            'tieto properties sa logovat nemusia
            PridajZmenuDoZoznamu(myLabel, "*****", "*****")
        Else
            ' A missing side is written as an empty string; equal old and new values add no line.
            If myOldValue Is Nothing Then
                PridajZmenuDoZoznamu(myLabel, "", myValue)
            Else
                If myValue Is Nothing Then
                    PridajZmenuDoZoznamu(myLabel, myOldValue, "")
                Else
                    If Not (myOldValue).Equals(myValue) Then
                        PridajZmenuDoZoznamu(myLabel, myOldValue, myValue)
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns the first entry whose member name matches, or Nothing.
    ''' </summary>
    Public Function DajZmenu(ByVal PropertyName As String) As ChangedProperty
        For Each xp As ChangedProperty In ChangedProperties
            If xp.PropertyMember.Name = PropertyName Then
                Return xp
            End If
        Next
        Return Nothing
    End Function
    Friend Sub PridajZmenuDoZoznamu(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        Dim oldVal As String = GetNormalizedString(oldValue)
        Dim newVal As String = GetNormalizedString(newValue)
        ' The new value comes first and the old one in brackets: label Cena, old 10, new 12
        ' appends "Cena: 12 [10]" and a CRLF.
        ZoznamZmien = String.Format("{0}{1}: {3} [{2}]{4}", ZoznamZmien, propertyName, oldVal, newVal, vbCrLf)
    End Sub
    Private Shared Function GetNormalizedString(ByVal ObjectValue As Object) As String
        Dim res As String = String.Empty
        If TypeOf ObjectValue Is XPObjectObneDor Then
            res = CType(ObjectValue, XPObjectObneDor).LogString
        Else
            If TypeOf ObjectValue Is Date Then
                res = CDate(ObjectValue).ToString("d.M.yyyy HH:mm:ss")
            Else
                res = If(ObjectValue Is Nothing, "", ObjectValue.ToString)
            End If
        End If
        ' The text is cut to 150 characters first; the RTF prefix check still works because the
        ' prefix is shorter than that.
        res = Left(res, 150)
        If res.StartsWith("{\rtf1\") Then res = "RTF text..."
        Return res
    End Function

    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                ' Drops the list and owner references; disposedValue is set even when called with
                ' disposing False.
                _ChangedProperties = Nothing
                MeXPObject = Nothing
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region
End Class
