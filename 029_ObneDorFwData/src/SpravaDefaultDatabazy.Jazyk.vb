Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base

' Captions of a class member for the grid's column info: from the member's DXDisplayName, as the
' default column lists (XPOColumn.NastavCaptions) take them.
Partial Public Class SpravaDefaultDatabazy

    ''' <summary>
    ''' Nazov gets the member's caption in lJazyk (the member name when it has none); Text gets the
    ''' caption from the member's resource in lKultura, or Nazov when no culture or no resource
    ''' text is there.
    ''' </summary>
    Public Shared Sub GetLanguage(ByVal lMember As XPMemberInfo, ByRef Nazov As String, ByRef Text As String, ByVal lAplikaciaData As AplikaciaData,
                                  Optional ByVal lJazyk As eTypJazyka = eTypJazyka.Nedefinované, Optional ByVal lKultura As Globalization.CultureInfo = Nothing)
        If lMember Is Nothing Then Exit Sub
        Dim oDisplayName As DXDisplayNameAttribute = Nothing
        If lMember.HasAttribute(GetType(DXDisplayNameAttribute)) Then oDisplayName = DirectCast(lMember.GetAttributeInfo(GetType(DXDisplayNameAttribute)), DXDisplayNameAttribute)
        Nazov = DataSpolFun.GetDisplayName(oDisplayName, lAplikaciaData, New XPOColumn With {.FieldName = lMember.Name}, lJazyk)
        Text = Nothing
        If oDisplayName IsNot Nothing AndAlso lKultura IsNot Nothing AndAlso lAplikaciaData IsNot Nothing AndAlso Not String.IsNullOrEmpty(oDisplayName.ResourceFile) Then
            Text = lAplikaciaData.DxdResourceManager(oDisplayName.ResourceFile).GetString(oDisplayName.ResourceName, lKultura)
        End If
        If String.IsNullOrEmpty(Text) Then Text = Nazov
    End Sub

    ''' <summary>
    ''' Walks a member path such as "Partner.Adresa.Mesto" from lTrieda through the references and
    ''' returns the last member, or Nothing when a step is missing or is no reference. The captions
    ''' are joined last first: "Mesto «Adresa «Partner".
    ''' </summary>
    Public Shared Function ParsujMember(ByVal lCesta As String, ByVal lTrieda As XPClassInfo, ByVal lUow As UnitOfWorkSun, ByRef Nazov As String, ByRef Text As String,
                                        ByVal lAplikaciaData As AplikaciaData, Optional ByVal lJazyk As eTypJazyka = eTypJazyka.Nedefinované,
                                        Optional ByVal lKultura As Globalization.CultureInfo = Nothing) As XPMemberInfo
        If String.IsNullOrEmpty(lCesta) OrElse lTrieda Is Nothing Then Return Nothing
        Dim ci As XPClassInfo = lTrieda
        Dim m As XPMemberInfo = Nothing
        Dim nazvy As New List(Of String), texty As New List(Of String)
        Dim casti = lCesta.Split("."c)
        For i As Integer = 0 To casti.Length - 1
            If ci Is Nothing Then Return Nothing
            m = ci.FindMember(casti(i))
            If m Is Nothing Then Return Nothing
            Dim n As String = "", t As String = ""
            GetLanguage(m, n, t, lAplikaciaData, lJazyk, lKultura)
            nazvy.Insert(0, n) : texty.Insert(0, t)
            If i < casti.Length - 1 Then ci = m.ReferenceType
        Next
        Nazov = String.Join(" «", nazvy)
        Text = String.Join(" «", texty)
        Return m
    End Function

End Class
