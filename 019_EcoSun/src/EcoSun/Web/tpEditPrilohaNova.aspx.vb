' Creates a new attachment from an uploaded file. On each load, the upload control's client
' properties cpUploadOK and cpUploadOid are reset to 0. When an upload completes, a tPriloha is
' created in its own unit of work. It is linked to the parent named by the Member and ParentOid
' request parameters, filled from the file and committed. Only then do the client properties
' report 1 and the new Oid.
Imports DevExpress.Web
Imports DevExpress.Web.ASPxUploadControl
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports System.IO

Namespace EcoSun.Web
Public Class tpEditPrilohaNova
    Inherits tpEdit

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Init

    End Sub
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        DirectCast(BASPxUploadControlPriloha.JSProperties, Dictionary(Of String, Object))("cpUploadOK") = 0
        DirectCast(BASPxUploadControlPriloha.JSProperties, Dictionary(Of String, Object))("cpUploadOid") = 0
    End Sub

    Protected Sub bASPxUploadControlPriloha_FileUploadComplete(ByVal sender As Object, ByVal e As FileUploadCompleteEventArgs) Handles BASPxUploadControlPriloha.FileUploadComplete
        Dim strName As String = Request.Params("Member")
        Dim objectParent As XPObjectObneDor
        Dim memberInfo As XPMemberInfo
        Dim strParentOid As String = Request.Params("ParentOid")
        Dim x As New UnitOfWorkEcoSun(SessionEcoSun.Aktualna.AplikaciaData)
        Dim classInfo As XPClassInfo = x.GetClassInfo(GetType(tPriloha))
        Dim newObject As XPObjectObneDor = DirectCast(classInfo.CreateObject(x), XPObjectObneDor)
        ' The member's declared type selects the class searched for the parent key. ParentOid must
        ' parse as a Guid, or Guid.Parse throws.
        memberInfo = newObject.ClassInfo.GetMember(strName)
        objectParent = CType(x.GetObjectByKey(memberInfo.MemberType, Guid.Parse(strParentOid)), XPObjectObneDor)

        Dim fi As New FileInfo(Server.MapPath(String.Format("{0}{1}", BASPxUploadControlPriloha.AdvancedModeSettings.TemporaryFolder, e.UploadedFile.FileName)))

        newObject.SetMemberValue(strName, objectParent)
        Dim priloha As tPriloha = DirectCast(newObject, tPriloha)
        If Not e.UploadedFile.IsValid Then
            Exit Sub
        End If
        ' Files over 10 MiB (10 × 1024 × 1024 = 10,485,760 bytes) are marked invalid. Nothing is
        ' committed, so the client still sees cpUploadOK = 0.
        If e.UploadedFile.FileBytes.Length > 1024 * 1024 * 10 Then
            e.UploadedFile.IsValid = False
            Exit Sub
        End If

        priloha.NazovSuboru = Path.GetFileName(e.UploadedFile.FileName)
        priloha.Data = e.UploadedFile.FileBytes
        priloha.DatumOriginalu = Now
        priloha.DatumPridania = Now
        priloha.DatumUlozenia = Now
        priloha.PovodnaCesta = "CRM.Web"
        ' The temp path ends in the uploaded file name, so the extension includes its leading dot,
        ' e.g. ".pdf".
        priloha.Pripona = fi.Extension
        priloha.Velkost = e.UploadedFile.FileBytes.Length
        x.CommitChanges()
        DirectCast(BASPxUploadControlPriloha.JSProperties, Dictionary(Of String, Object))("cpUploadOK") = 1
        DirectCast(BASPxUploadControlPriloha.JSProperties, Dictionary(Of String, Object))("cpUploadOid") = priloha.Oid
    End Sub
End Class
End Namespace
