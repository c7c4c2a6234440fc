' Edits a tax return record held in EditObjectDP through DevExpress editors and layout labels. It
' binds the page-19 editors to record fields with display formats and fills the summary labels
' from the record's computed amounts. Before save, it turns groups of checkboxes into enum values
' on the record. Several change handlers queue SetEnableDisable with BeginInvoke, so the pending
' binding edit is committed after the triggering event has returned. Toolbar buttons load data
' into the record through uPanelGridDanovePriznanieVykazJU, and a group of editors re-reads their
' bound value once validated.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykazJU_2025
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Parameterless delegate used with BeginInvoke to queue SetEnableDisable on the form's message
    ''' loop instead of running it inside the current event.
    ''' </summary>
    Public Delegate Sub InvokeDelegate()

#Region "Bindovanie udajov detail"

    ''' <summary>
    ''' Binds editors BCs19r1 to BCs19r14 to record fields s19r1 to s19r14 by name. Spaces in the
    ''' format strings separate digit groups.
    ''' </summary>
    Private Sub DPFOBstrana19()


        Me.BindXpoTextEdit(BCs19r1, "s19r1")
        BCs19r1.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BCs19r2, "s19r2")
        BCs19r2.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BCs19r3, "s19r3")
        BCs19r3.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BCs19r4, "s19r4")
        ' Row 4 is the only row on this page formatted without a decimal part.
        BCs19r4.SetFormat("### ### ##0")

        Me.BindXpoTextEdit(BCs19r5, "s19r5")
        BCs19r5.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BCs19r6, "s19r6")
        BCs19r6.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BCs19r7, "s19r7")
        BCs19r7.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BCs19r8, "s19r8")
        BCs19r8.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BCs19r9, "s19r9")
        BCs19r9.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BCs19r10, "s19r10")
        BCs19r10.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BCs19r11, "s19r11")
        BCs19r11.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BCs19r12, "s19r12")
        BCs19r12.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BCs19r13, "s19r13")
        BCs19r13.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BCs19r14, "s19r14")
        BCs19r14.SetFormat("### ### ##0.00")
    End Sub

    ''' <summary>
    ''' Builds label text from the record's zDennika amounts and child bonus values, formatted with
    ''' the current culture's decimal separator. The income label sums S014 to S016, and the expense
    ''' label sums S018 to S023. For example, S014=100, S015=20.5 and S016=0 show "Príjmy: 120.50
    ''' EUR", with a comma in a Slovak culture.
    ''' </summary>
    Private Sub DPFOBlabely()
        SimpleLabelItemss014.Text = "S014: " & EditObjectDP.zDennikaS014.ToString("0.00") & " EUR"
        SimpleLabelItemss015.Text = "S015: " & EditObjectDP.zDennikaS015.ToString("0.00") & " EUR"
        SimpleLabelItemss016.Text = "S016: " & EditObjectDP.zDennikaS016.ToString("0.00") & " EUR"
        SimpleLabelItemSSprijmy.Text = "Príjmy: " & (EditObjectDP.zDennikaS014 + EditObjectDP.zDennikaS015 + EditObjectDP.zDennikaS016).ToString("0.00") & " EUR"
        SimpleLabelItemss018.Text = "S018: " & EditObjectDP.zDennikaS018.ToString("0.00") & " EUR"
        SimpleLabelItemSS019.Text = "S019: " & EditObjectDP.zDennikaS019.ToString("0.00") & " EUR"
        SimpleLabelItemSS020.Text = "S020: " & EditObjectDP.zDennikaS020.ToString("0.00") & " EUR"
        SimpleLabelItemSS021.Text = "S021: " & EditObjectDP.zDennikaS021.ToString("0.00") & " EUR"
        SimpleLabelItemSs022.Text = "S022: " & EditObjectDP.zDennikaS022.ToString("0.00") & " EUR"
        SimpleLabelItemSS023.Text = "S023: " & EditObjectDP.zDennikaS023.ToString("0.00") & " EUR"
        SimpleLabelItemSSvydavky.Text = "Výdavky: " & (EditObjectDP.zDennikaS018 + EditObjectDP.zDennikaS019 + EditObjectDP.zDennikaS020 + EditObjectDP.zDennikaS021 + EditObjectDP.zDennikaS022 + EditObjectDP.zDennikaS023).ToString("0.00") & " EUR"
        ' Each child label pairs the child's name field with that child's bonus amount, so an
        ' empty name leaves only ": amount EUR".
        SimpleLabelItemDieta1.Text = EditObjectDP.S02r33_1meno & ": " & EditObjectDP.DanovyBonusDieta1d.ToString("# ##0.00") & " EUR"
        SimpleLabelItemDieta2.Text = EditObjectDP.S02r33_2meno & ": " & EditObjectDP.DanovyBonusDieta2d.ToString("# ##0.00") & " EUR"
        SimpleLabelItemDieta3.Text = EditObjectDP.S02r33_3meno & ": " & EditObjectDP.DanovyBonusDieta3d.ToString("# ##0.00") & " EUR"
        SimpleLabelItemDieta4.Text = EditObjectDP.S02r33_4meno & ": " & EditObjectDP.DanovyBonusDieta4d.ToString("# ##0.00") & " EUR"

        ' Total bonus is the plain sum of the four per-child amounts.
        SimpleLabelItemDietaSpolu.Text = "Spolu DB:" & (EditObjectDP.DanovyBonusDieta1d + EditObjectDP.DanovyBonusDieta2d + EditObjectDP.DanovyBonusDieta3d + EditObjectDP.DanovyBonusDieta4d).ToString("# ##0.00") & " EUR"
        ' Taxpayer base adds row 38 and row 45. For example, 5000 + 1200 shows "6 200.00" under
        ' this format.
        SimpleLabelItemZakladDanovnik.Text = "Základ daňovník (r38+r45): " & (EditObjectDP.S03r038 + EditObjectDP.S05r045).ToString("### ##0.00") & " EUR"
        SimpleLabelItemZakladDruhaOsoba.Text = "Základ druhá osoba (r34a): " & EditObjectDP.S02r34aZakladDane.ToString("### ##0.00") & " EUR"
        ' "n0" rounds to a whole number with group separators. The count and percent here use
        ' "n0", while the HK button handler formats them differently.
        SimpleLabelItemPocetDeti.Text = "Počet detí: " & EditObjectDP.DanovyBonusPocetDeti.ToString("n0")
        SimpleLabelItemPercentoZoZakladu.Text = "Percento zo základu: " & EditObjectDP.DanovyBonusPercentoZoZakladu.ToString("n0") & "%"
        SimpleLabelItemPrepocitanyZaklad.Text = "Prepočítaný základ : "
    End Sub

#End Region

#Region "Pravidla GUI"

    ''' <summary>
    ''' Commits the current item's pending edit on EditCollection's binding manager, so values typed
    ''' into a focused editor reach the record before other logic reads it.
    ''' </summary>
    Private Sub SetEnableDisable()
        Me.BindingContext(EditCollection).EndCurrentEdit()
    End Sub

    ''' <summary>
    ''' Commits any pending binding edit when the form is first displayed.
    ''' </summary>
    Private Sub EditDphVykaz_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        SetEnableDisable()
        If EditMod = Fw.Win.EditMod.Edit Then
        End If

    End Sub

    ''' <summary>
    ''' Deferred through BeginInvoke so the commit runs after the editor has finished raising its
    ''' change event.
    ''' </summary>
    Private Sub BImageComboBoxTyp_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
    End Sub

    Private Sub BLookUpEditObdDo_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        NastavPopis()
    End Sub

    Private Sub NastavPopis()
    End Sub

    ''' <summary>
    ''' Runs before the record is saved. Each group takes the first checked box in the order tested.
    ''' With nothing checked, payment falls back to Nič and the return kind to Daňové_priznanie. If
    ''' both the account and postal-order boxes are checked, Na_účet wins.
    ''' </summary>
    Private Sub EditUctZav_BeforeEditObjectSave() Handles Me.BeforeEditObjectSave
        If BChs13ziadamUcet.Checked Then
            EditObjectDP.S13sposobPlatby = eDpfoSposobPlatby.Na_účet
        ElseIf BChs13ziadamPoukazkou.Checked Then
            EditObjectDP.S13sposobPlatby = eDpfoSposobPlatby.Poštovou_poukážkou
        ElseIf BCs13ZiadamUcetZahranicny.Checked Then
            EditObjectDP.S13sposobPlatby = eDpfoSposobPlatby.Na_účet_v_zahranici
        Else
            EditObjectDP.S13sposobPlatby = eDpfoSposobPlatby.Nič
        End If
        If BCheckEditDruhDP1.Checked Then
            EditObjectDP.DruhDanovehoPriznania = eDpfoDruhPriznania.Daňové_priznanie
        ElseIf BCheckEditDruhDPopr.Checked Then
            EditObjectDP.DruhDanovehoPriznania = eDpfoDruhPriznania.Opravné_daňové_priznanie
        ElseIf BCheckEditDruhDPdod.Checked Then
            EditObjectDP.DruhDanovehoPriznania = eDpfoDruhPriznania.Dodatočné_daňové_priznanie
        Else
            EditObjectDP.DruhDanovehoPriznania = eDpfoDruhPriznania.Daňové_priznanie
        End If

    End Sub



    ''' <summary>
    ''' Toggling the lock checkbox also queues the binding commit rather than running it mid-event.
    ''' </summary>
    Private Sub BCheckEditZamknuty_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BCheckEditZamknuty.EditValueChanged
        BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
    End Sub

    ''' <summary>
    ''' Updates the description first, then queues the binding commit.
    ''' </summary>
    Private Sub BLookUpEditDefinicia_EditValueChanged(sender As Object, e As EventArgs)
        NastavPopis()
        BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))

    End Sub


    Private Sub EditUctZav_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If napocet Then
        End If
    End Sub

    ''' <summary>
    ''' Hands layout upgrades to the shared LayoutUpgradeReset handling.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

#End Region


    ''' <summary>
    ''' Loads HK data into the record without saving it, then refreshes only the child bonus and tax
    ''' base labels. The income and expense labels are not updated here. The percent uses "000", so
    ''' 5 shows "005%", and the child count uses plain ToString().
    ''' </summary>
    Private Sub BarButtonItemNapocetzHK_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNapocetzHK.ItemClick
        uPanelGridDanovePriznanieVykazJU.NacitatUdajeZHK(EditObjectDP, False)
        SimpleLabelItemDieta1.Text = EditObjectDP.S02r33_1meno & ": " & EditObjectDP.DanovyBonusDieta1d.ToString("# ##0.00") & " EUR"
        SimpleLabelItemDieta2.Text = EditObjectDP.S02r33_2meno & ": " & EditObjectDP.DanovyBonusDieta2d.ToString("# ##0.00") & " EUR"
        SimpleLabelItemDieta3.Text = EditObjectDP.S02r33_3meno & ": " & EditObjectDP.DanovyBonusDieta3d.ToString("# ##0.00") & " EUR"
        SimpleLabelItemDieta4.Text = EditObjectDP.S02r33_4meno & ": " & EditObjectDP.DanovyBonusDieta4d.ToString("# ##0.00") & " EUR"

        SimpleLabelItemDietaSpolu.Text = "Spolu DB:" & (EditObjectDP.DanovyBonusDieta1d + EditObjectDP.DanovyBonusDieta2d + EditObjectDP.DanovyBonusDieta3d + EditObjectDP.DanovyBonusDieta4d).ToString("# ##0.00") & " EUR"
        SimpleLabelItemZakladDanovnik.Text = "Základ daňovník (r38+r45): " & (EditObjectDP.S03r038 + EditObjectDP.S05r045).ToString("### ##0.00") & " EUR"
        SimpleLabelItemZakladDruhaOsoba.Text = "Základ druhá osoba (r34a): " & EditObjectDP.S02r34aZakladDane.ToString("### ##0.00") & " EUR"
        SimpleLabelItemPocetDeti.Text = "Počet detí: " & EditObjectDP.DanovyBonusPocetDeti.ToString()
        SimpleLabelItemPercentoZoZakladu.Text = "Percento zo základu: " & EditObjectDP.DanovyBonusPercentoZoZakladu.ToString("000") & "%"
        SimpleLabelItemPrepocitanyZaklad.Text = "Prepočítaný základ : "
    End Sub

    ''' <summary>
    ''' Loads the organisation's own data into the record. No labels are refreshed afterwards, so
    ''' they keep showing earlier values until rebuilt.
    ''' </summary>
    Private Sub BarButtonItemNapocetVlOrg_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNapocetVlOrg.ItemClick
        uPanelGridDanovePriznanieVykazJU.NacitatUdajeFirmy(EditObjectDP, False)
    End Sub

    ''' <summary>
    ''' The wait cursor is shown between the page-changing and page-changed events, covering the
    ''' cost of building the new tab page.
    ''' </summary>
    Private Sub BTabbedGroup1_SelectedPageChanging(sender As Object, e As LayoutTabPageChangingEventArgs) Handles BTabbedGroup1.SelectedPageChanging
        Cursor = Cursors.WaitCursor
    End Sub

    ''' <summary>
    ''' Restores the normal cursor once the new tab page is selected.
    ''' </summary>
    Private Sub BTabbedGroup1_SelectedPageChanged(sender As Object, e As LayoutTabPageChangedEventArgs) Handles BTabbedGroup1.SelectedPageChanged
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Shared Validated handler for the listed expense and section 10 editors.
    ''' </summary>
    Private Sub Polia_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles BCs03tab1r12vydavky.Validated, BCs03tab1r11vydavky.Validated, BCs07tab3r01vydavky.Validated, BCs10r107.Validated, BCs10r110.Validated, BCs07tab3r09vydavky.Validated, BCs07tab3r08vydavky.Validated, BCs07tab3r07vydavky.Validated, BCs07tab3r06vydavky.Validated, BCs07tab3r05vydavky.Validated, BCs07tab3r04vydavky.Validated, BCs07tab3r03vydavky.Validated, BCs07tab3r02vydavky.Validated, BCs07tab3r10vydavky.Validated, BCs07tab3r17vydavky.Validated, BCs07tab3r16vydavky.Validated, BCs07tab3r15vydavky.Validated, BCs07tab3r14vydavky.Validated, BCs07tab3r13vydavky.Validated, BCs07tab3r12vydavky.Validated, BCs07tab3r11vydavky.Validated
        ' Skips editors without bindings. Only the first binding is refreshed, copying the data
        ' source value back into the control so it shows the stored value after validation.
        If CType(sender, BaseEdit).DataBindings IsNot Nothing AndAlso CType(sender, BaseEdit).DataBindings.Count > 0 Then
            CType(sender, BaseEdit).DataBindings(0).ReadValue()
        End If
    End Sub
End Class
End Namespace
