' Partial edit form for a tVtzPoziarnyUzaver record. A button fills its DefiniciePrehliadok
' collection through SpolocneFunkcieVtz, and each change to that grid's rows decides again whether
' BLookUpEditXnoSkupinaDruh may be edited.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Vtz
Partial Public Class EditPoziarnyUzaverV3
    Inherits EditZariadenieBase

    Private Sub BSimpleButtonDefiniciaPrehliadok_Click(sender As Object, e As EventArgs) Handles BSimpleButtonDefiniciaPrehliadok.Click
        ' EditObject must be a tVtzPoziarnyUzaver or DirectCast throws; its Skupina and collection
        ' go with the fixed key "PoziarnyUzaver".
        SpolocneFunkcieVtz.GenerujDefiniciePrehliadok(EditObject, "PoziarnyUzaver", DirectCast(EditObject, tVtzPoziarnyUzaver).Skupina, DirectCast(EditObject, tVtzPoziarnyUzaver).DefiniciePrehliadok)
    End Sub

    Public Sub EditPoziarnyUzaver_ZmenaRiadkovGridu() Handles UPanelGridDefiniciaPrehliadok.ZmenaRiadkovGridu
        Dim DefiniciePrehliadok As XPCollectionSun = DirectCast(EditObject, tVtzPoziarnyUzaver).DefiniciePrehliadok

        ' With no collection at all, the lookup keeps its current state.
        If DefiniciePrehliadok IsNot Nothing Then
            If DefiniciePrehliadok.Count < 1 Then
                'moze byt len jeden tak dat vybrat moze len ked nie ma nic, inak ho nechce aby mu do gridu prihadzal dalsi do takej plochy

                BLookUpEditXnoSkupinaDruh.Enabled = True
            Else
                ' In developer or service mode the empty branch leaves the lookup as it already
                ' was, even with rows present.
                If Systemove.VyvojarskyMod Or Systemove.ServisnyMod Then
                Else
                    BLookUpEditXnoSkupinaDruh.Enabled = False
                End If
            End If
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Layout upgrades are handed to the base class reset.
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace
