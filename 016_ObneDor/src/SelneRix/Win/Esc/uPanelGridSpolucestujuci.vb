' Builds a new tPrikazSC for the focused tSpolucestujuci row by copying the order in its
' Spolucestuje. The copy is made inside the original order's unit of work. Its linked records are
' deleted, it gets the next PrikazCislo, its employee becomes the row's Spolucestujuci, and its
' kilometre and report fields are reset. One commit then persists it before the parent grid
' reloads.
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns

Namespace EcoSun.Win.Esc

Public Class uPanelGridSpolucestujuci

    Private Sub VytvorSC_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles VytvorSC.ItemClick
        Dim oSpolucestujuci As tSpolucestujuci = GridView.GetFocusedRow()
        Dim oPrikazSC As tPrikazSC = oSpolucestujuci.Spolucestuje
        ' The same unit of work is both source and target, so the copy and the deletions commit
        ' with the original's session.
        Dim oCopyHelper As Fw.Data.CopyXPOHelper = New Fw.Data.CopyXPOHelper(oPrikazSC.Uow, oPrikazSC.Uow)
        Dim oPrikazScComm As tPrikazSC = oCopyHelper.Copy(oPrikazSC)
        oPrikazScComm.Uow.Delete(oPrikazScComm.CestaVyuctovanie)
        oPrikazScComm.Uow.Delete(oPrikazScComm.Spolucestujuci)
        oPrikazScComm.Uow.Delete(oPrikazScComm.ZalohaSC)
        oPrikazScComm.Uow.Delete(oPrikazScComm.VydavokCesta)

        Using uow = New UnitOfWorkSelneRix(oPrikazScComm.oAplikaciaData)
            ' A separate unit of work reads the stored maximum over all orders, so a maximum of 41
            ' gives the copy 42.
            Dim PrikazCisloMax As Integer = uow.Evaluate(Of tPrikazSC)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Max(PrikazCislo)"), Nothing)
            oPrikazScComm.PrikazCislo = PrikazCisloMax + 1
        End Using

        oPrikazScComm.PrikazZamestnanec = oSpolucestujuci.Spolucestujuci

        For Each oSC As tSluzobnaCesta In oPrikazScComm.SluzobnaCesta
            oSC.SCPocetKM = 0
            oSC.SCPocetKMMesto = 0
        Next
        oPrikazScComm.SpravaZoSC = Nothing
        oPrikazScComm.VydavokVedlaTuzemsky = 0

        oPrikazScComm.Uow.CommitChanges()

        ParentPanel.RefreshGrid()
        ParentPanel.Refresh()
    End Sub

End Class
End Namespace
