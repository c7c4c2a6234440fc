' Code-behind for a detail edit form that inherits most behaviour from _frmEditDetail and adds
' toolbar, tab and editor event handlers. Two toolbar buttons hand the edited object EditObjectDP
' to load methods on the panel uPanelGridDanovePriznanieVykazJU; only the first then rebuilds the
' summary labels from that object. A group of editors shares one Validated handler that re-reads
' its bound value. The tab group swaps the cursor between its changing and changed events.
Imports ObneDor.Fw.Base, ObneDor.Fw.Data, ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports DevExpress.Utils

Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykazJU_2024
	Inherits ObneDor.Fw.Win._frmEditDetail

#Region "Declarations"
#End Region

    ''' <summary>
    ''' The base form's reset routine handles layout upgrades, so this form keeps no layout upgrade
    ''' logic of its own.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub BarButtonItemNapocetzHK_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNapocetzHK.ItemClick
        ' The labels below are set after this call because they show fields of EditObjectDP that
        ' the load fills.
        uPanelGridDanovePriznanieVykazJU.NacitatUdajeZHK(Me.EditObjectDP, False)
        Me.SimpleLabelItemDieta1.Text = Me.EditObjectDP.S02r33_1meno & ": " & Me.EditObjectDP.DanovyBonusDieta1d.ToString("# ##0,00") & " EUR"
        Me.SimpleLabelItemDieta2.Text = Me.EditObjectDP.S02r33_2meno & ": " & Me.EditObjectDP.DanovyBonusDieta2d.ToString("# ##0,00") & " EUR"
        Me.SimpleLabelItemDieta3.Text = Me.EditObjectDP.S02r33_3meno & ": " & Me.EditObjectDP.DanovyBonusDieta3d.ToString("# ##0,00") & " EUR"
        Me.SimpleLabelItemDieta4.Text = Me.EditObjectDP.S02r33_4meno & ": " & Me.EditObjectDP.DanovyBonusDieta4d.ToString("# ##0,00") & " EUR"
        ' The total is summed here from the four per-child values rather than read from a stored
        ' field, so it always matches the four labels above.
        Me.SimpleLabelItemDietaSpolu.Text = "Spolu DB:" & (Me.EditObjectDP.DanovyBonusDieta1d + Me.EditObjectDP.DanovyBonusDieta2d + Me.EditObjectDP.DanovyBonusDieta3d + Me.EditObjectDP.DanovyBonusDieta4d).ToString("# ##0,00") & " EUR"
        ' The value is S03r038 plus S05r045, which matches the r38+r45 caption; for example, 1000
        ' and 200 give 1200.
        Me.SimpleLabelItemZakladDanovnik.Text = "Základ daňovník (r38+r45): " & (Me.EditObjectDP.S03r038 + Me.EditObjectDP.S05r045).ToString("### ##0,00") & " EUR"
        Me.SimpleLabelItemZakladDruhaOsoba.Text = "Základ druhá osoba (r34a): " & Me.EditObjectDP.S02r34aZakladDane.ToString("### ##0,00") & " EUR"
        Me.SimpleLabelItemPocetDeti.Text = "Počet detí: " & Me.EditObjectDP.DanovyBonusPocetDeti.ToString
        Me.SimpleLabelItemPercentoZoZakladu.Text = "Percento zo základu: " & Me.EditObjectDP.DanovyBonusPercentoZoZakladu.ToString("000") & "%"
        Me.SimpleLabelItemPrepocitanyZaklad.Text = "Prepočítaný základ : "
    End Sub

    Private Sub BarButtonItemNapocetVlOrg_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNapocetVlOrg.ItemClick
        ' The summary labels are not refreshed after this load, so they keep whatever the last
        ' load from the other button wrote.
        uPanelGridDanovePriznanieVykazJU.NacitatUdajeFirmy(Me.EditObjectDP, False)
    End Sub

    Private Sub BTabbedGroup1_SelectedPageChanging(ByVal sender As Object, ByVal e As DevExpress.XtraLayout.LayoutTabPageChangingEventArgs) Handles BTabbedGroup1.SelectedPageChanging
        ' This pairs with the handler below, which puts the default cursor back once the new page
        ' is shown.
        Me.Cursor = Cursors.WaitCursor
    End Sub

    Private Sub BTabbedGroup1_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraLayout.LayoutTabPageChangedEventArgs) Handles BTabbedGroup1.SelectedPageChanged
        Me.Cursor = Cursors.Default
    End Sub

#Region "Potrebne pre ostatne Entity"

    ''' <summary>
    ''' One handler serves every listed editor, so the sender is cast to BaseEdit rather than read
    ''' from a named control.
    ''' </summary>
    Private Sub Polia_Validated(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles BCs07tab3r11vydavky.Validated,
            BCs07tab3r12vydavky.Validated,
            BCs07tab3r13vydavky.Validated,
            BCs07tab3r14vydavky.Validated,
            BCs07tab3r15vydavky.Validated,
            BCs07tab3r16vydavky.Validated,
            BCs07tab3r17vydavky.Validated,
            BCs10r107.Validated,
            BCs07tab3r10vydavky.Validated,
            BCs07tab3r09vydavky.Validated,
            BCs07tab3r08vydavky.Validated,
            BCs07tab3r07vydavky.Validated,
            BCs07tab3r06vydavky.Validated,
            BCs07tab3r05vydavky.Validated,
            BCs07tab3r04vydavky.Validated,
            BCs07tab3r03vydavky.Validated,
            BCs07tab3r02vydavky.Validated,
            BCs07tab3r01vydavky.Validated,
            BCs10r110.Validated,
            BCs03tab1r12vydavky.Validated,
            BCs03tab1r11vydavky.Validated
        ' Checking the binding count first keeps an unbound editor from failing on the index 0
        ' lookup.
        If (CType(sender, DevExpress.XtraEditors.BaseEdit).DataBindings IsNot Nothing) AndAlso (CType(sender, DevExpress.XtraEditors.BaseEdit).DataBindings.Count > 0) Then
            ' ReadValue copies the data source value back into the editor, so the editor shows the
            ' bound object's current value after validation. Only the first binding is refreshed.
            CType(sender, DevExpress.XtraEditors.BaseEdit).DataBindings(0).ReadValue()
        End If
    End Sub

#End Region

    Public Delegate Sub InvokeDelegate()

End Class
End Namespace
