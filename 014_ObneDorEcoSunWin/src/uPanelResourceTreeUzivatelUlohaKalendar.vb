' When a tree node is chosen, ZavolajOkno opens the object with the given Oid read-only as a
' tUzivatel, then redraws the LoginMeno cell of the hit node.
Imports ObneDor.Fw.Data
Imports DevExpress.XtraScheduler.Native
Imports ObneDor.Fw.Win

Public Class uPanelResourceTreeUzivatelUlohaKalendar

    Public Overrides Sub ZavolajOkno(ByVal hi As DevExpress.XtraTreeList.TreeListHitInfo, ByVal akeOid As System.Guid)

        ObneDor.Fw.Win.AplikaciaWin.MainForm.SpustEditOknoEditObj(akeOid, Nothing, oAplikaciaWin, Nothing, EditMod.Only_Read, GetType(tUzivatel))
        BResourceTree1.RefreshCell(hi.Node, LoginMeno)

    End Sub

    ''' <summary>
    ''' Opens the same read-only tUzivatel window as ZavolajOkno but takes no hit info, so it
    ''' redraws no tree cell.
    ''' </summary>
    Private Sub NewMethod(akeOid As Guid)
        ObneDor.Fw.Win.AplikaciaWin.MainForm.SpustEditOknoEditObj(akeOid, Nothing, oAplikaciaWin, Nothing, EditMod.Only_Read, GetType(tUzivatel))
    End Sub
End Class
