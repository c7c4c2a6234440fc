' Binds the controls of two form pages to fields of the edited object and handles the form's
' events. DPPOstrana16 and DPPOstrana17 each link controls to properties named by strings, and
' give numeric controls a display pattern; the S01r01DIC field is shown on both pages. Several
' change handlers defer SetEnableDisable through BeginInvoke, which commits the current binding
' edit. Before the object is saved, the payment-method checkboxes are folded into one enum value.
' Two toolbar commands refill the object from other data, but only after a yes/no confirmation.
Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2022
    Inherits Fw.Win._frmEditDetail

    ''' <summary>
    ''' Ten rows repeat one shape: a from/to date pair bound with BindXpoDateEdit, then three
    ''' amounts in columns s02 to s04, each followed by the same two-decimal grouping pattern.
    ''' Property names are plain strings, so if a property on the data class is renamed, the
    ''' compiler does not catch it and the string here must be changed too.
    ''' </summary>
    Private Sub DPPOstrana16()

        ' Bound to the same S01r01DIC property as BTs17dic, so both pages show one value.
        Me.BindXpoTextEdit(BTs16dic, "S01r01DIC")

        Me.BindXpoDateEdit(BDs16datumr01s01od, "S16datumr01s01Od")
        Me.BindXpoDateEdit(BDs16datumr01s01do, "S16datumr01s01Do")
        Me.BindXpoTextEdit(BCs16r01s02, "S16r01s02")
        ' Every amount control on this page gets the same pattern string. A new row needs its bind
        ' call and its SetFormat call, with matching rNN and sNN parts in both the control name
        ' and the property string.
        BCs16r01s02.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BCs16r01s03, "S16r01s03")
        BCs16r01s03.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BCs16r01s04, "S16r01s04")
        BCs16r01s04.SetFormat("### ### ##0.00")

        Me.BindXpoDateEdit(BDs16datumr02s01od, "S16datumr02s01Od")
        Me.BindXpoDateEdit(BDs16datumr02s01do, "S16datumr02s01Do")
        Me.BindXpoTextEdit(BCs16r02s02, "S16r02s02")
        BCs16r02s02.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BCs16r02s03, "S16r02s03")
        BCs16r02s03.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BCs16r02s04, "S16r02s04")
        BCs16r02s04.SetFormat("### ### ##0.00")

        Me.BindXpoDateEdit(BDs16datumr03s01od, "S16datumr03s01Od")
        Me.BindXpoDateEdit(BDs16datumr03s01do, "S16datumr03s01Do")
        Me.BindXpoTextEdit(BCs16r03s02, "S16r03s02")
        BCs16r03s02.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BCs16r03s03, "S16r03s03")
        BCs16r03s03.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BCs16r03s04, "S16r03s04")
        BCs16r03s04.SetFormat("### ### ##0.00")

        Me.BindXpoDateEdit(BDs16datumr04s01od, "S16datumr04s01Od")
        Me.BindXpoDateEdit(BDs16datumr04s01do, "S16datumr04s01Do")
        Me.BindXpoTextEdit(BCs16r04s02, "S16r04s02")
        BCs16r04s02.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BCs16r04s03, "S16r04s03")
        BCs16r04s03.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BCs16r04s04, "S16r04s04")
        BCs16r04s04.SetFormat("### ### ##0.00")

        Me.BindXpoDateEdit(BDs16datumr05s01od, "S16datumr05s01Od")
        Me.BindXpoDateEdit(BDs16datumr05s01do, "S16datumr05s01Do")
        Me.BindXpoTextEdit(BCs16r05s02, "S16r05s02")
        BCs16r05s02.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BCs16r05s03, "S16r05s03")
        BCs16r05s03.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BCs16r05s04, "S16r05s04")
        BCs16r05s04.SetFormat("### ### ##0.00")

        Me.BindXpoDateEdit(BDs16datumr06s01od, "S16datumr06s01Od")
        Me.BindXpoDateEdit(BDs16datumr06s01do, "S16datumr06s01Do")
        Me.BindXpoTextEdit(BCs16r06s02, "S16r06s02")
        BCs16r06s02.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BCs16r06s03, "S16r06s03")
        BCs16r06s03.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BCs16r06s04, "S16r06s04")
        BCs16r06s04.SetFormat("### ### ##0.00")

        Me.BindXpoDateEdit(BDs16datumr07s01od, "S16datumr07s01Od")
        Me.BindXpoDateEdit(BDs16datumr07s01do, "S16datumr07s01Do")
        Me.BindXpoTextEdit(BCs16r07s02, "S16r07s02")
        BCs16r07s02.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BCs16r07s03, "S16r07s03")
        BCs16r07s03.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BCs16r07s04, "S16r07s04")
        BCs16r07s04.SetFormat("### ### ##0.00")

        Me.BindXpoDateEdit(BDs16datumr08s01od, "S16datumr08s01Od")
        Me.BindXpoDateEdit(BDs16datumr08s01do, "S16datumr08s01Do")
        Me.BindXpoTextEdit(BCs16r08s02, "S16r08s02")
        BCs16r08s02.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BCs16r08s03, "S16r08s03")
        BCs16r08s03.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BCs16r08s04, "S16r08s04")
        BCs16r08s04.SetFormat("### ### ##0.00")

        Me.BindXpoDateEdit(BDs16datumr09s01od, "S16datumr09s01Od")
        Me.BindXpoDateEdit(BDs16datumr09s01do, "S16datumr09s01Do")
        Me.BindXpoTextEdit(BCs16r09s02, "S16r09s02")
        BCs16r09s02.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BCs16r09s03, "S16r09s03")
        BCs16r09s03.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BCs16r09s04, "S16r09s04")
        BCs16r09s04.SetFormat("### ### ##0.00")

        Me.BindXpoDateEdit(BDs16datumr10s01od, "S16datumr10s01Od")
        Me.BindXpoDateEdit(BDs16datumr10s01do, "S16datumr10s01Do")
        Me.BindXpoTextEdit(BCs16r10s02, "S16r10s02")
        BCs16r10s02.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BCs16r10s03, "S16r10s03")
        BCs16r10s03.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BCs16r10s04, "S16r10s04")
        BCs16r10s04.SetFormat("### ### ##0.00")

        ' Rows r11 and r12 have no date range or columns, only one amount each.
        Me.BindXpoTextEdit(BCs16r11, "S16r11")
        BCs16r11.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BCs16r12, "S16r12")
        BCs16r12.SetFormat("### ### ##0.00")

    End Sub
    ''' <summary>
    ''' Binds three recipient blocks of the same shape: an order number, an amount and seven text
    ''' fields. The controls and properties all carry the S16 prefix, although they sit on this
    ''' page.
    ''' </summary>
    Private Sub DPPOstrana17()

        ' Shares S01r01DIC with BTs16dic on the other page.
        Me.BindXpoTextEdit(BTs17dic, "S01r01DIC")

        ' The order number gets the integer pattern "##0" instead of the two-decimal one used for
        ' the amounts.
        Me.BindXpoTextEdit(BCs16prijimatel1poradie, "S16prijimatel1poradie")
        BCs16prijimatel1poradie.SetFormat("##0")
        Me.BindXpoTextEdit(BCs16prijimatel1suma, "S16prijimatel1Suma")
        BCs16prijimatel1suma.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BTs16prijimatel1ico, "S16prijimatel1ico")
        Me.BindXpoTextEdit(BTs16prijimatel1forma, "S16prijimatel1forma")
        Me.BindXpoTextEdit(BTs16prijimatel1meno, "S16prijimatel1meno")
        Me.BindXpoTextEdit(BTs16prijimatel1ulica, "S16prijimatel1ulica")
        Me.BindXpoTextEdit(BTs16prijimatel1cislo, "S16prijimatel1cislo")
        Me.BindXpoTextEdit(BTs16prijimatel1psc, "S16prijimatel1psc")
        Me.BindXpoTextEdit(BTs16prijimatel1obec, "S16prijimatel1obec")

        Me.BindXpoTextEdit(BCs16prijimatel2poradie, "S16prijimatel2poradie")
        BCs16prijimatel2poradie.SetFormat("##0")
        Me.BindXpoTextEdit(BCs16prijimatel2suma, "S16prijimatel2Suma")
        BCs16prijimatel2suma.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BTs16prijimatel2ico, "S16prijimatel2ico")
        Me.BindXpoTextEdit(BTs16prijimatel2forma, "S16prijimatel2forma")
        Me.BindXpoTextEdit(BTs16prijimatel2meno, "S16prijimatel2meno")
        Me.BindXpoTextEdit(BTs16prijimatel2ulica, "S16prijimatel2ulica")
        Me.BindXpoTextEdit(BTs16prijimatel2cislo, "S16prijimatel2cislo")
        Me.BindXpoTextEdit(BTs16prijimatel2psc, "S16prijimatel2psc")
        Me.BindXpoTextEdit(BTs16prijimatel2obec, "S16prijimatel2obec")

        Me.BindXpoTextEdit(BCs16prijimatel3poradie, "S16prijimatel3poradie")
        BCs16prijimatel3poradie.SetFormat("##0")
        Me.BindXpoTextEdit(BCs16prijimatel3suma, "S16prijimatel3Suma")
        BCs16prijimatel3suma.SetFormat("### ### ##0.00")
        Me.BindXpoTextEdit(BTs16prijimatel3ico, "S16prijimatel3ico")
        Me.BindXpoTextEdit(BTs16prijimatel3forma, "S16prijimatel3forma")
        Me.BindXpoTextEdit(BTs16prijimatel3meno, "S16prijimatel3meno")
        Me.BindXpoTextEdit(BTs16prijimatel3ulica, "S16prijimatel3ulica")
        Me.BindXpoTextEdit(BTs16prijimatel3cislo, "S16prijimatel3cislo")
        Me.BindXpoTextEdit(BTs16prijimatel3psc, "S16prijimatel3psc")
        Me.BindXpoTextEdit(BTs16prijimatel3obec, "S16prijimatel3obec")

    End Sub
    ''' <summary>
    ''' Calls EndCurrentEdit on the binding manager for EditCollection, which pushes pending control
    ''' values into the current bound object. It only commits; it sets no control's enabled state.
    ''' </summary>
    Private Sub SetEnableDisable()
        BindingContext(EditCollection).EndCurrentEdit()
    End Sub

    ''' <summary>
    ''' Runs once, when the form is first displayed, so values loaded before showing are committed
    ''' through SetEnableDisable.
    ''' </summary>
    Private Sub EditDphVykaz_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        SetEnableDisable()
        If EditMod = Fw.Win.EditMod.New Then

        End If
    End Sub
    Private Sub BImageComboBoxTyp_EditValueChanged(sender As Object, e As EventArgs)
        ' BeginInvoke queues the call on the form's message loop, so the commit runs after this
        ' event handler returns and not in the middle of the value change.
        BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
    End Sub

    Private Sub BLookUpEditObdDo_EditValueChanged(sender As Object, e As EventArgs)
        NastavPopis()
    End Sub
    Private Sub NastavPopis()
    End Sub

    ''' <summary>
    ''' Runs before the edited object is saved and turns the two checkboxes into the single
    ''' S13sposobPlatby value. The checks are ordered: if both are ticked, BChs13ziadamUcet wins and
    ''' the result is Na_účet; if neither is ticked, the value is Nič.
    ''' </summary>
    Private Sub EditUctZav_BeforeEditObjectSave() Handles Me.BeforeEditObjectSave
        If BChs13ziadamUcet.Checked Then
            EditObjectDP.S13sposobPlatby = Data.eDppoSposobPlatby.Na_účet
        ElseIf BChs13ziadamPoukazkou.Checked Then
            EditObjectDP.S13sposobPlatby = Data.eDppoSposobPlatby.Poštovou_poukážkou
        Else
            EditObjectDP.S13sposobPlatby = Data.eDppoSposobPlatby.Nič
        End If
    End Sub

    ''' <summary>
    ''' Toggling BCheckEditZamknuty commits the bound edit after the handler returns, through the
    ''' same deferred call.
    ''' </summary>
    Private Sub BCheckEditZamknuty_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditZamknuty.EditValueChanged
        BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
    End Sub

    ''' <summary>
    ''' Runs NastavPopis at once, then queues the commit, so the commit happens after this handler
    ''' has finished.
    ''' </summary>
    Private Sub BLookUpEditDefinicia_EditValueChanged(sender As Object, e As EventArgs)
        NastavPopis()
        BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
    End Sub
    Private Sub EditUctZav_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If napocet Then
        End If
    End Sub

    ''' <summary>
    ''' Passes the layout upgrade on to LayoutUpgradeReset from the base form, with the sender and
    ''' event arguments unchanged.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
    ''' <summary>
    ''' Calls NapocetzHK on the edited object only on a yes answer, since the confirmation text
    ''' warns that manually entered values will be overwritten. Afterwards it shows seven fixed
    ''' lines in one Info.Oznam message, each pairing a table row with an account number.
    ''' </summary>
    Private Sub BarButtonItemNapocetzHK_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNapocetzHK.ItemClick
        If Fw.Win.Info.Yn({"Načítať údaje z hlavnej knihy?", "Pozor, prepíšu sa ručne zadané údaje!"}) Then
            EditObjectDP.NapocetzHK()
            ' These texts are only displayed; changing them does not change what NapocetzHK fills
            ' in.
            Dim txtF1 As String = "Tabuľka F r1 ... 6-tkové účty"
            Dim txtF2 As String = "Tabuľka F r2 ... 5-tkové účty"
            Dim txtF3 As String = "Tabuľka B r1 ... 551 účet"
            Dim txtF4 As String = "Tabuľka A r6 ... 513 účet"
            Dim txtF5 As String = "Tabuľka A r8 ... 543 účet"
            Dim txtF31 As String = "Strana1 r180 ... 545 účet"
            Dim txtF32 As String = "Strana1 r210 ... 662 účet"

            Fw.Win.Info.Oznam({txtF1, txtF2, txtF3, txtF4, txtF5, txtF31, txtF32})
        End If
    End Sub
    ''' <summary>
    ''' Follows the same confirm-then-refill pattern: VyplnFirmuAdresu is called with True only
    ''' after a yes answer, and a no answer leaves the object untouched.
    ''' </summary>
    Private Sub BarButtonItemNapocetVlOrg_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNapocetVlOrg.ItemClick
        If Fw.Win.Info.Yn({"Načítať údaje z vlastnej organizácie?", "Pozor, prepíšu sa ručne zadané údaje!"}) Then
            EditObjectDP.VyplnFirmuAdresu(True)
        End If

    End Sub

    ''' <summary>
    ''' Shows the wait cursor while the tab switch runs; SelectedPageChanged below restores the
    ''' default cursor once the new page is selected.
    ''' </summary>
    Private Sub BTabbedGroup1_SelectedPageChanging(sender As Object, e As DevExpress.XtraLayout.LayoutTabPageChangingEventArgs) Handles BTabbedGroup1.SelectedPageChanging
        Cursor = Cursors.WaitCursor
    End Sub

    Private Sub BTabbedGroup1_SelectedPageChanged(sender As Object, e As DevExpress.XtraLayout.LayoutTabPageChangedEventArgs) Handles BTabbedGroup1.SelectedPageChanged
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' A parameterless delegate type that wraps SetEnableDisable for BeginInvoke, which needs a
    ''' delegate instance and not a method name.
    ''' </summary>
    Public Delegate Sub InvokeDelegate()
End Class
End Namespace
