' When a tree node is chosen, opens the object with the given Oid read-only as a tPripad in the
' main form's edit window, then redraws that node's POpisPripadu cell.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class uPanelResourceTreePripadUlohaKalendar
    Public Overrides Sub ZavolajOkno(ByVal hi As DevExpress.XtraTreeList.TreeListHitInfo, ByVal akeOid As System.Guid)

        ObneDor.Fw.Win.AplikaciaWin.MainForm.SpustEditOknoEditObj(akeOid, Nothing, oAplikaciaWin, Nothing, EditMod.Only_Read, GetType(tPripad))
        BResourceTree1.RefreshCell(hi.Node, POpisPripadu)

    End Sub
End Class
