' Links a newly created tPodKategoriaPripadu to its tKategoriaPripadu, which is loaded by key
' through the edit control's unit of work.
Option Explicit On
Imports ObneDor.SelneRix.Data
Namespace SelneRix.Web
Public Class tpEditPodKategoriaProjektu
    Inherits tpEdit

    Private Sub SetNewObject(ByVal obj As ObneDor.Fw.Data.XPObjectObneDor, ByVal rodicOid As String, ByVal member As String) Handles EditControl.SetNewObject
        ' Skipped when there is no parent oid; the key comes from member, and Guid.Parse throws if
        ' member is not a GUID.
        If rodicOid IsNot Nothing Then
            CType(obj, tPodKategoriaPripadu).Kategoria = CType(EditControl.uow.GetObjectByKey(GetType(tKategoriaPripadu), Guid.Parse(member)), tKategoriaPripadu)
        End If
    End Sub
End Class
End Namespace
