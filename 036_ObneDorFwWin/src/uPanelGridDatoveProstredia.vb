' Grid panel that lists data environments. Its extra bar buttons test a connection, mark one
' environment as the default, open the login environment list and pick an environment. On load,
' outside the designer, the buttons from Bar1 are appended to the main bar. Picking stores the
' focused row in the public VybranyP and closes the host form, so the value stays readable after
' the form closes.
Imports DevExpress
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports System.Windows.Forms
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class uPanelGridDatoveProstredia
    Inherits uPanelGrid

    ''' <summary>
    ''' Passed on unchanged to the login environment grid.
    ''' </summary>
    Public oSpravaDatovehoProstredia As SpravaDatovehoProstredia
    Public VybranyP As tDatoveProstredie


    Private Sub uPanelGridVyber_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            NastavBarItems()
        End If
    End Sub
    Private Sub NastavBarItems()
        Dim oBarLink As DevExpress.XtraBars.BarItemLink
        ' Forces the bar manager to build its bars, so that Bar1.ItemLinks is filled before the
        ' items are copied.
        BarManagerGrid.ForceInitialize()
        For Each oBarLink In Bar1.ItemLinks
            ' Inserting at Count appends each item, which keeps Bar1's order.
            BarHlavny.ItemLinks.Insert(BarHlavny.ItemLinks.Count, oBarLink.Item)
        Next
    End Sub
    Private Sub BarButtonTest_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonTest.ItemClick
        Dim oDatoveProstredie As tDatoveProstredie
        Dim o As Object
        o = Me.Data.GetFocusedDataObject(GridView)
        If o Is Nothing Then
        Else
            ' The row may be an environment or a login record that wraps one. Either way, the
            ' environment is tested against its own session's data layer.
            If TypeOf o Is tDatoveProstredie Then
                oDatoveProstredie = o
            Else
                oDatoveProstredie = CType(o, tPrihlaseneDatoveProstredie).DatoveProstredie
            End If

            SpravaDatovehoProstredia.TestConnection(oDatoveProstredie, True, oDatoveProstredie.Session.DataLayer, Me.ParentForm)
        End If
    End Sub
    Private Sub BarButtonPrednastaveny_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonPrednastaveny.ItemClick
        Dim oPom As ObneDor.Fw.Data.XPCollectionSun
        Dim oDatoveProstredie As tDatoveProstredie
        ' Clears the flag on every environment first, so only the focused one is still the default
        ' after the commit.
        oPom = New ObneDor.Fw.Data.XPCollectionSun(Uow, GetType(tDatoveProstredie))
        For Each oDatoveProstredie In oPom
            oDatoveProstredie.Prednastaveny = False
        Next
        oDatoveProstredie = Me.Data.GetFocusedDataObject(GridView)
        oDatoveProstredie.Prednastaveny = True
        Uow.CommitChanges()

        RefreshGrid()

    End Sub

    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrihlasovacieDP.ItemClick
        Dim oGridDatoveProstrediaPrihlasenia As GridDatoveProstrediaPrihlasenia
        oGridDatoveProstrediaPrihlasenia = New GridDatoveProstrediaPrihlasenia(Me.oSpravaDatovehoProstredia, Me.oAplikaciaWin)
        oGridDatoveProstrediaPrihlasenia.Show()
    End Sub

    Private Sub BarButtonItem2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonVyber2.ItemClick
        ' If the row is of another type, CType throws. If no row is focused, VybranyP stays
        ' Nothing and the form stays open.
        VybranyP = CType(Me.Data.GetFocusedDataObject(GridView), tDatoveProstredie)
        If VybranyP Is Nothing Then
        Else
            ParentForm.Close()
        End If
    End Sub


End Class
