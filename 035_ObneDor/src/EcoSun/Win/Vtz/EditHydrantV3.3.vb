' Keeps the group lookup editable only while the edited hydrant has no inspection definitions,
' rechecked each time the definition grid's rows change.
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Vtz
Partial Public Class EditHydrantV3
    Inherits EditZariadenieBase

#Region "Zmena riadkov gridu definicie prehliadok"

    Public Sub EditHydrant_ZmenaRiadkovGridu() Handles UPanelGridDefiniciaPrehliadok.ZmenaRiadkovGridu

        Dim hydrant As tVtzZariadenieHydrant = DirectCast(EditObject, tVtzZariadenieHydrant)

        Dim collectionDefinciaPrehliadok As XPCollectionSun
        collectionDefinciaPrehliadok = hydrant.DefiniciePrehliadok

        ' A missing collection leaves the lookup's current enabled state untouched.
        If collectionDefinciaPrehliadok Is Nothing Then Exit Sub

        ' With zero definitions the lookup is enabled; one or more lock it.
        If collectionDefinciaPrehliadok.Count < 1 Then
            BLookUpEditXnoSkupinaDruh.Enabled = True
        Else
            BLookUpEditXnoSkupinaDruh.Enabled = False
        End If

    End Sub

#End Region

End Class
End Namespace
