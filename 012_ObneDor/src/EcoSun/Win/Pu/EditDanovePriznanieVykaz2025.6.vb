' Edits a 2025 tax return statement and keeps its form controls in step with the object being
' edited (EditObjectDP). Just before saving, the checked boxes are turned into enum values for the
' payment method and the kind of return. Changes to the lock box queue a refresh of control states
' through BeginInvoke. Two toolbar commands ask for confirmation and then overwrite entered data
' from the ledger or from the organisation's own record. Tab switching shows a wait cursor until
' the new page is shown.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pu

Partial Public Class EditDanovePriznanieVykaz2025
    Inherits ObneDor.Fw.Win._frmEditDetail

    Private napocet As Boolean

    Friend WithEvents BChs13ziadamUcet As bCheckEdit
    Friend WithEvents BChs13ziadamPoukazkou As bCheckEdit

    ''' <summary>
    ''' Checkboxes are read in a fixed order, so the first checked one wins. If both payment boxes
    ''' are checked, Na_účet is chosen; if neither is, Nič is stored. If no return-kind box is
    ''' checked, the result is Daňové_priznanie, the same as when the first box is checked.
    ''' </summary>
    Private Sub EditUctZav_BeforeEditObjectSave() Handles Me.BeforeEditObjectSave
        If BChs13ziadamUcet.Checked = True Then
            EditObjectDP.S13sposobPlatby = eDppoSposobPlatby.Na_účet
        ElseIf BChs13ziadamPoukazkou.Checked = True Then
            EditObjectDP.S13sposobPlatby = eDppoSposobPlatby.Poštovou_poukážkou
        Else
            EditObjectDP.S13sposobPlatby = eDppoSposobPlatby.Nič
        End If

        If BCheckEditDruhDP1.Checked = True Then
            EditObjectDP.DruhDanovehoPriznania = eDppoDruhPriznania.Daňové_priznanie
        ElseIf BCheckEditDruhDPopr.Checked = True Then
            EditObjectDP.DruhDanovehoPriznania = eDppoDruhPriznania.Opravné_daňové_priznanie
        ElseIf BCheckEditDruhDPdod.Checked = True Then
            EditObjectDP.DruhDanovehoPriznania = eDppoDruhPriznania.Dodatočné_daňové_priznanie
        Else
            EditObjectDP.DruhDanovehoPriznania = eDppoDruhPriznania.Daňové_priznanie
        End If
    End Sub

    Private Sub BCheckEditZamknuty_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles BCheckEditZamknuty.EditValueChanged
        ' SetEnableDisable is queued to run after this event finishes instead of being called
        ' directly.
        BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
    End Sub

    Private Sub BLookUpEditDefinicia_EditValueChanged(sender As System.Object, e As System.EventArgs)
        ' The description is refreshed at once, while the enable/disable refresh is queued like
        ' the lock-box refresh.
        NastavPopis()
        BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
    End Sub


    Private Sub EditUctZav_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If napocet = True Then

        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub BarButtonItemNapocetzHK_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNapocetzHK.ItemClick
        ' Nothing is overwritten unless the user answers Yes. After the load, a notice lists the
        ' seven lines that were filled.
        If Info.Yn("Načítať údaje z hlavnej knihy?", "Pozor, prepíšu sa ručne zadané údaje!") = True Then
            EditObjectDP.NapocetzHK()
            Dim d1 As String = "Tabuľka F r1 ... 6-tkové účty"
            Dim d2 As String = "Tabuľka F r2 ... 5-tkové účty"
            Dim d3 As String = "Tabuľka B r1 ... 551 účet"
            Dim d4 As String = "Tabuľka A r6 ... 513 účet"
            Dim d5 As String = "Tabuľka A r8 ... 543 účet"
            Dim d6 As String = "Strana1 r180 ... 545 účet"
            Dim d7 As String = "Strana1 r210 ... 662 účet"
            Info.Oznam(d1, d2, d3, d4, d5, d6, d7)

        End If
    End Sub

    Private Sub BarButtonItemNapocetVlOrg_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNapocetVlOrg.ItemClick
        If Info.Yn("Načítať údaje z vlastnej organizácie?", "Pozor, prepíšu sa ručne zadané údaje!") = True Then
            ' Uses the same confirm-then-overwrite pattern as the ledger load.
            EditObjectDP.VyplnFirmuAdresu(True)
        End If
    End Sub

    Private Sub BTabbedGroup1_SelectedPageChanging(sender As Object, e As DevExpress.XtraLayout.LayoutTabPageChangingEventArgs) Handles BTabbedGroup1.SelectedPageChanging
        ' Paired with SelectedPageChanged, which puts the default cursor back once the page change
        ' is complete.
        Cursor = System.Windows.Forms.Cursors.WaitCursor
    End Sub

    Private Sub BTabbedGroup1_SelectedPageChanged(sender As Object, e As DevExpress.XtraLayout.LayoutTabPageChangedEventArgs) Handles BTabbedGroup1.SelectedPageChanged
        Cursor = System.Windows.Forms.Cursors.Default

    End Sub

    ''' <summary>
    ''' Used with BeginInvoke to queue parameterless methods on the form.
    ''' </summary>
    Public Delegate Sub InvokeDelegate()

End Class
End Namespace
