' Pairs the editors of tax-return pages 14, 15 and 16 with named properties of the edited record,
' using BindXpoTextEdit or BindXpoDateEdit, and gives numeric editors display patterns. Several
' change handlers defer SetEnableDisable through BeginInvoke, so pending editor input is committed
' to EditCollection's current item only after the raising event returns. Before the record is
' saved, two check boxes are turned into a single payment-method value. Toolbar buttons hand
' EditObjectDP to the grid panel for loading, and tab switches show a wait cursor until the new
' page is selected.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.Xpo

Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Parameterless delegate type that lets BeginInvoke queue SetEnableDisable on the form's
    ''' message loop instead of calling it immediately.
    ''' </summary>
    Public Delegate Sub InvokeDelegate()

    ''' <summary>
    ''' Page 14 editors. Like pages 15 and 16, the page's DIC editor is paired with the shared
    ''' "S01r01DIC" property, so every page shows that same value. Amount editors get the
    ''' two-decimal pattern with space-separated digit groups.
    ''' </summary>
    Private Sub DPPOstrana14()
        BindXpoTextEdit(BTs14dic, "S01r01DIC")
        BindXpoTextEdit(BCs14par13r01, "S14par13r01")
        BCs14par13r01.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BTs14par13softver, "S14par13softver")
        BindXpoTextEdit(BCs14par13r02, "S14par13r02")
        BCs14par13r02.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BTs14par13cislo, "S14par13cislo")
        BindXpoTextEdit(BCs14par13r03, "S14par13r03")
        BCs14par13r03.SetFormat("### ### ##0.00")
    End Sub

    ''' <summary>
    ''' Page 15 repeats one row shape five times (r01 to r05). Each row has an Od/Do date pair and
    ''' two amount editors, narok and odpocet. Rows r06 to r09 and the goals text follow. Counts use
    ''' the "##0" pattern with no decimals, and amounts use the two-decimal grouped pattern.
    ''' </summary>
    Private Sub DPPOstrana15()
        BindXpoTextEdit(BTs15dic, "S01r01DIC")
        BindXpoTextEdit(BCs15projektCislo, "S15projektCislo")
        BCs15projektCislo.SetFormat("##0")
        BindXpoTextEdit(BCs15pocetProjektov, "S15pocetProjektov")
        BCs15pocetProjektov.SetFormat("##0")
        BindXpoDateEdit(BDs15datumRealizacie, "S15datumRealizacie")
        BindXpoDateEdit(BDs15datumR01s01od, "S15datumr01s01Od")
        BindXpoDateEdit(BDs15datumR01s01do, "S15datumr01s01Do")
        BindXpoTextEdit(BCs15r01s02narok, "S15r01s02narok")
        BCs15r01s02narok.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs15r01s03odpocet, "S15r01s03odpocet")
        BCs15r01s03odpocet.SetFormat("### ### ##0.00")
        BindXpoDateEdit(BDs15datumr02s01od, "S15datumr02s01Od")
        BindXpoDateEdit(BDs15datumr02s01do, "S15datumr02s01Do")
        BindXpoTextEdit(BCs15r02s02narok, "S15r02s02narok")
        BCs15r02s02narok.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs15r02s03odpocet, "S15r02s03odpocet")
        BCs15r02s03odpocet.SetFormat("### ### ##0.00")
        BindXpoDateEdit(BDs15datumR03s01od, "S15datumr03s01Od")
        BindXpoDateEdit(BDs15datumR03s01do, "S15datumr03s01Do")
        BindXpoTextEdit(BCs15r03s02narok, "S15r03s02narok")
        BCs15r03s02narok.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs15r03s03odpocet, "S15r03s03odpocet")
        BCs15r03s03odpocet.SetFormat("### ### ##0.00")
        BindXpoDateEdit(BDs15datumR04s01od, "S15datumr04s01Od")
        BindXpoDateEdit(BDs15datumR04s01do, "S15datumr04s01Do")
        BindXpoTextEdit(BCs15R04s02narok, "S15r04s02narok")
        BCs15R04s02narok.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs15R04s03odpocet, "S15r04s03odpocet")
        BCs15R04s03odpocet.SetFormat("### ### ##0.00")
        BindXpoDateEdit(BDs15datumR05s01od, "S15datumr05s01Od")
        BindXpoDateEdit(BDs15datumR05s01do, "S15datumr05s01Do")
        BindXpoTextEdit(BCs15R05s02narok, "S15r05s02narok")
        BCs15R05s02narok.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs15R05s03odpocet, "S15r05s03odpocet")
        BCs15R05s03odpocet.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs15R06, "S15r06")
        BCs15R06.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BTs15cieleProjektu, "S15ciele")
        BindXpoTextEdit(BCs15R07, "S15r07")
        BCs15R07.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs15R08, "S15r08")
        BCs15R08.SetFormat("### ### ##0.00")
        BindXpoTextEdit(BCs15R09, "S15r09")
        BCs15R09.SetFormat("### ### ##0.00")
    End Sub

    ''' <summary>
    ''' Page 16 holds three recipient blocks with identical structure. Each block has an order
    ''' number shown with "##0", an amount with two decimals, and seven text fields covering
    ''' identifier, form, name, street, number, postal code and municipality. Adding a fourth
    ''' recipient means repeating one whole block with the next index.
    ''' </summary>
    Private Sub DPPOstrana16()
        BindXpoTextEdit(BTs16dic, "S01r01DIC")
        BindXpoTextEdit(BCs16prijimatel1poradie, "S16prijimatel1poradie")
        BCs16prijimatel1poradie.SetFormat("##0")
        BindXpoTextEdit(BCs16prijimatel1suma, "S16prijimatel1Suma")
        BCs16prijimatel1suma.SetFormat("### ### ##0.00")

        BindXpoTextEdit(BTs16prijimatel1ico, "S16prijimatel1ico")
        BindXpoTextEdit(BTs16prijimatel1forma, "S16prijimatel1forma")
        BindXpoTextEdit(BTs16prijimatel1meno, "S16prijimatel1meno")
        BindXpoTextEdit(BTs16prijimatel1ulica, "S16prijimatel1ulica")
        BindXpoTextEdit(BTs16prijimatel1cislo, "S16prijimatel1cislo")
        BindXpoTextEdit(BTs16prijimatel1psc, "S16prijimatel1psc")
        BindXpoTextEdit(BTs16prijimatel1obec, "S16prijimatel1obec")

        BindXpoTextEdit(BCs16prijimatel2poradie, "S16prijimatel2poradie")
        BCs16prijimatel2poradie.SetFormat("##0")
        BindXpoTextEdit(BCs16prijimatel2suma, "S16prijimatel2Suma")
        BCs16prijimatel2suma.SetFormat("### ### ##0.00")

        BindXpoTextEdit(BTs16prijimatel2ico, "S16prijimatel2ico")
        BindXpoTextEdit(BTs16prijimatel2forma, "S16prijimatel2forma")
        BindXpoTextEdit(BTs16prijimatel2meno, "S16prijimatel2meno")
        BindXpoTextEdit(BTs16prijimatel2ulica, "S16prijimatel2ulica")
        BindXpoTextEdit(BTs16prijimatel2cislo, "S16prijimatel2cislo")
        BindXpoTextEdit(BTs16prijimatel2psc, "S16prijimatel2psc")
        BindXpoTextEdit(BTs16prijimatel2obec, "S16prijimatel2obec")

        BindXpoTextEdit(BCs16prijimatel3poradie, "S16prijimatel3poradie")
        BCs16prijimatel3poradie.SetFormat("##0")
        BindXpoTextEdit(BCs16prijimatel3suma, "S16prijimatel3Suma")
        BCs16prijimatel3suma.SetFormat("### ### ##0.00")

        BindXpoTextEdit(BTs16prijimatel3ico, "S16prijimatel3ico")
        BindXpoTextEdit(BTs16prijimatel3forma, "S16prijimatel3forma")
        BindXpoTextEdit(BTs16prijimatel3meno, "S16prijimatel3meno")
        BindXpoTextEdit(BTs16prijimatel3ulica, "S16prijimatel3ulica")
        BindXpoTextEdit(BTs16prijimatel3cislo, "S16prijimatel3cislo")
        BindXpoTextEdit(BTs16prijimatel3psc, "S16prijimatel3psc")
        BindXpoTextEdit(BTs16prijimatel3obec, "S16prijimatel3obec")
    End Sub

    ''' <summary>
    ''' Despite its name, this only ends the current edit on the binding context of EditCollection.
    ''' That pushes values still held by bound editors into the current item, so code that later
    ''' reads the record sees the latest input.
    ''' </summary>
    Private Sub SetEnableDisable()
        BindingContext(EditCollection).EndCurrentEdit()
    End Sub

    ''' <summary>
    ''' Commits pending editor values once the form first becomes visible, after the controls have
    ''' been bound.
    ''' </summary>
    Private Sub EditDphVykaz_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        SetEnableDisable()
        If EditMod = EditMod.modInsert Then
        End If
    End Sub

    ''' <summary>
    ''' BeginInvoke defers the commit until this change event has finished. The commit then runs
    ''' after the editor has completed its own value update, not in the middle of it.
    ''' </summary>
    Private Sub BImageComboBoxTyp_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
    End Sub

    Private Sub BLookUpEditObdDo_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Called before any deferred commit, so it runs while the event is still being handled.
        NastavPopis()
    End Sub

    Private Sub NastavPopis()

    End Sub

    ''' <summary>
    ''' Runs before the record is saved and sets S13sposobPlatby from two check boxes. The account
    ''' box is tested first, so if both are checked the result is Na_účet. If neither is checked the
    ''' result is Nič, which means the stored value never keeps a stale choice.
    ''' </summary>
    Private Sub EditUctZav_BeforeEditObjectSave() Handles Me.BeforeEditObjectSave
        If BChs13ziadamUcet.Checked Then
            EditObjectDP.S13sposobPlatby = eDppoSposobPlatby.Na_účet
        ElseIf BChs13ziadamPoukazkou.Checked Then
            EditObjectDP.S13sposobPlatby = eDppoSposobPlatby.Poštovou_poukážkou
        Else
            EditObjectDP.S13sposobPlatby = eDppoSposobPlatby.Nič
        End If
    End Sub

    ''' <summary>
    ''' Toggling the lock box queues the same deferred commit as the other change handlers.
    ''' </summary>
    Private Sub BCheckEditZamknuty_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditZamknuty.EditValueChanged
        BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
    End Sub

    ''' <summary>
    ''' Updates the description right away, then queues the commit to run after this event returns.
    ''' </summary>
    Private Sub BLookUpEditDefinicia_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        NastavPopis()
        BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
    End Sub

    Private Sub EditUctZav_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If napocet Then

        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Delegates layout-upgrade handling to LayoutUpgradeReset, passing the original sender and
        ' arguments unchanged.
        LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub BarButtonItemNapocetzHK_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNapocetzHK.ItemClick
        ' Passes the edited record and False to the grid panel's NacitatUdajeZHK, so the loaded
        ' values land directly in EditObjectDP.
        uPanelGridDanovePriznanieVykaz.NacitatUdajeZHK(EditObjectDP, False)
    End Sub

    Private Sub BarButtonItemNapocetVlOrg_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNapocetVlOrg.ItemClick
        ' Same pattern as the button above, but the record is passed to NacitatUdajeFirmy.
        uPanelGridDanovePriznanieVykaz.NacitatUdajeFirmy(EditObjectDP, False)
    End Sub

    Private Sub BTabbedGroup1_SelectedPageChanging(sender As Object, e As LayoutTabPageChangingEventArgs) Handles BTabbedGroup1.SelectedPageChanging
        ' Switches to a wait cursor while the tab page is changing. The SelectedPageChanged
        ' handler below restores the default cursor once the switch completes.
        Cursor = Cursors.WaitCursor
    End Sub

    Private Sub BTabbedGroup1_SelectedPageChanged(sender As Object, e As LayoutTabPageChangedEventArgs) Handles BTabbedGroup1.SelectedPageChanged
        Cursor = Cursors.Default
    End Sub
End Class
End Namespace
