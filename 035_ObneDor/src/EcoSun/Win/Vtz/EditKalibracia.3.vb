' Part of the calibration edit form: a button passes the edited object, a fixed type string, its
' Skupina and its DefiniciePrehliadok to a shared routine, and a grid-change handler disables
' BLookUpEditXnoSkupinaDruh while DefiniciePrehliadok holds rows.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Vtz

Partial Public Class EditKalibracia
    Inherits ObneDor.EcoSun.Win.Vtz.EditZariadenieBase

    Private Sub BSimpleButtonDefiniciaPrehliadok_Click(sender As Object, e As EventArgs) Handles BSimpleButtonDefiniciaPrehliadok.Click

        ObneDor.EcoSun.Win.Vtz.SpolocneFunkcieVtz.GenerujDefiniciePrehliadok(Me.EditObject, "ZariadenieKalibracia", CType(Me.EditObject, tVtzZariadenieKalibracia).Skupina, CType(Me.EditObject, tVtzZariadenieKalibracia).DefiniciePrehliadok)

    End Sub

    Public Sub EditKalibracia_ZmenaRiadkovGridu() Handles UPanelGridDefiniciaPrehliadky.ZmenaRiadkovGridu
        Dim deficiePrehliadok As XPCollectionSun = CType(Me.EditObject, tVtzZariadenieKalibracia).DefiniciePrehliadok
        ' When the collection is Nothing, the lookup keeps its current enabled state; with zero
        ' rows it is enabled again.
        If Not deficiePrehliadok Is Nothing Then
            If (deficiePrehliadok.Count < 1) Then
                Me.BLookUpEditXnoSkupinaDruh.Enabled = True
            Else
                Me.BLookUpEditXnoSkupinaDruh.Enabled = False
            End If
        End If
    End Sub

End Class

End Namespace
