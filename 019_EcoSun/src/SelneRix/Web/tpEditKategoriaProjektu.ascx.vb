' Edit control that presets the case type of a new tKategoriaPripadu created under a parent, using
' the member text.
Option Explicit On
Imports ObneDor.Fw.Data

Namespace SelneRix.Web
Public Class tpEditKategoriaProjektu
    Inherits tpEdit

    Private Sub SetNewObject(ByVal obj As XPObjectObneDor, ByVal rodicOid As String, ByVal member As String) Handles EditControl.SetNewObject
        If Not rodicOid Is Nothing Then
            ' The member string is converted to eTypPripadu as a number, so it must be numeric or
            ' the cast throws.
            CType(obj, ObneDor.EcoSun.Data.tKategoriaPripadu).Typ = CType(member, ObneDor.EcoSun.Data.eTypPripadu)
        End If
    End Sub


End Class
End Namespace
