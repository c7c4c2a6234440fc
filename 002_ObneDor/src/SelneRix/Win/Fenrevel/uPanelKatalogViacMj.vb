' Provides the unit-of-measure panel of a catalog card editor. Inicializuj must run first, because
' it stores the editor that every handler later reads. It also binds the grid of all the item's
' units, a packaging-material grid initialized with that unit grid as its parent, and the receipt
' and issue unit lookups. The copy button lets the user pick another catalog item with the same
' base unit and appends its units to the grid.
Option Compare Text

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data

Namespace SelneRix.Win.Fenrevel
Public Class uPanelKatalogViacMj

    Private oEditKatalog As EditKatalogKarta

    ''' <summary>
    ''' Each lookup offers the catalog's own PrijmoveMJ or VydajoveMJ list and writes the chosen
    ''' value to PrijmovaMJ or VydajovaMJ through the editor's binding.
    ''' </summary>
    Public Sub Inicializuj(lEditKatalog As EditKatalogKarta)
        oEditKatalog = lEditKatalog
        UPanelGridMJPrijem.InitAsChildEdit(oEditKatalog.ObjektKatalog,
                                             "VsetkyMJ",
                                             GetType(EditMJPV),
                                             oEditKatalog.AplikaciaWin,
                                             True,
                                             Nothing,
                                             True)

        UPanelGridObalovyMaterialKatalog1.InitAsChildPanel(UPanelGridMJPrijem, "ObaloveMaterialy", GetType(EditObalovyMaterialKatalog), oEditKatalog.AplikaciaWin, False, False)

        SpolFun.BindXpoLookup(BLookUpEditMJP, "DefiniciaMJ", oEditKatalog.ObjektKatalog.PrijmoveMJ, "PrijmovaMJ!", {"DefiniciaMJ"}, oEditKatalog.BindingKatalog, 0)
        SpolFun.BindXpoLookup(BLookUpEditMJV, "DefiniciaMJ", oEditKatalog.ObjektKatalog.VydajoveMJ, "VydajovaMJ!", {"DefiniciaMJ"}, oEditKatalog.BindingKatalog, 0)
    End Sub


    ''' <summary>
    ''' Under a Mini licence the splitter and tabbed group are hidden. Otherwise both are shown.
    ''' </summary>
    Private Sub NastavMini()
        If Licencie.Mini Then
            SplitterItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BTabbedGroup1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        Else
            SplitterItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BTabbedGroup1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If
    End Sub

    Private Sub skopirujMJV()

        Dim lCrit As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        ' Only catalog items whose base MJ has the same Oid are offered, so ObjektKatalog.MJ must
        ' be set.
        lCrit = DevExpress.Data.Filtering.CriteriaOperator.Parse("MJ.Oid = ?", oEditKatalog.ObjektKatalog.MJ.Oid)
        Dim grid As New GridKatalogMJV(oEditKatalog.AplikaciaWin, lCrit)
        Dim ret As DialogResult = grid.ShowDialog
        If ret = DialogResult.OK Then
            Dim lObj As ObneDor.Fw.Data.XPObjectObneDor = grid.UPanelGridKarta.VybranyObject
            If lObj IsNot Nothing Then
                Dim lSubjekt As tKatalog = lObj
                kopirujMJV(lSubjekt.VsetkyMJ)
                ' Refreshes the grid so the appended rows appear.
                UPanelGridMJPrijem.GridControl.Refresh()
            End If
        End If


    End Sub

    Private Sub BSimpleButton1_Click_1(sender As Object, e As EventArgs) Handles BSimpleButton2.Click

        skopirujMJV()

    End Sub

    ''' <summary>
    ''' A source unit is skipped when the grid already holds one with the same DefiniciaMJ. For
    ''' example, with source units kg and ks and a grid holding ks, only kg is copied. The check
    ''' walks the same collection that copies are added to, so a repeated definition in the source
    ''' is added once.
    ''' </summary>
    Private Sub kopirujMJV(pxpCol As ObneDor.Fw.Data.XPCollectionSun(Of tMjPV))
        Dim lJe As Boolean = False
        Dim lObj As tMjPV = Nothing
        Dim lMjKarta As tKatalog = oEditKatalog.ObjektKatalog
        For Each lMJPV As tMjPV In pxpCol
            lJe = False
            For Each lMJDokladu As tMjPV In CType(UPanelGridMJPrijem.DataSource, ObneDor.Fw.Data.XPCollectionSun(Of tMjPV))
                If lMJDokladu.DefiniciaMJ = lMJPV.DefiniciaMJ Then
                    lJe = True
                    Exit For
                End If
            Next


            If lJe = False Then

                ' The source unit is fetched again by Oid in the editor's unit of work, so the
                ' copy is created there and reassigned to the current catalog.
                Dim lMJPVUOWa As tMjPV = DirectCast(oEditKatalog.EditUnitOfWork, UnitOfWorkSelneRix).FindObject(GetType(tMjPV), DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid= ?", lMJPV.Oid))

                lObj = CType(lMJPVUOWa.Kopia, tMjPV)

                lObj.Katalog = lMjKarta
                UPanelGridMJPrijem.DataSource.Add(lObj)

            End If


        Next

    End Sub
    ''' <summary>
    ''' The data source is reloaded on every popup, so units added since binding show up.
    ''' </summary>
    Private Sub BLookUpEditMJV_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles BLookUpEditMJV.QueryPopUp

        BLookUpEditMJV.Properties.DataSource = oEditKatalog.ObjektKatalog.VydajoveMJ

    End Sub

    Private Sub BLookUpEditMJP_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles BLookUpEditMJP.QueryPopUp

        BLookUpEditMJP.Properties.DataSource = oEditKatalog.ObjektKatalog.PrijmoveMJ

    End Sub

    ''' <summary>
    ''' Releases the editor reference when the panel is disposed.
    ''' </summary>
    Private Sub uPanel_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        oEditKatalog = Nothing
    End Sub

    Private Sub uPanelKatalogDoplUdaje_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        NastavMini()
    End Sub

End Class
End Namespace
