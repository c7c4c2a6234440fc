' Binds the editors of three form pages to properties of the edited object by property name, and
' sets display masks on the amount and count editors. It also handles form, toolbar and tab
' events. Several value-change handlers queue SetEnableDisable through BeginInvoke, so it runs
' after the current event finishes. SetEnableDisable commits any pending edit on the binding
' context of EditCollection. Before a save, one payment-method property is set from two check
' boxes. The toolbar handlers ask for confirmation before refilling data on EditObjectDP.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraLayout
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.Fenrevel
Imports ObneDor.SelneRix.Data.Pu
Imports ObneDor.SelneRix.Win.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2021
    Inherits Fw.Win._frmEditDetail




    ''' <summary>
    ''' Parameterless delegate type that lets SetEnableDisable be passed to BeginInvoke and run
    ''' later on the form's thread.
    ''' </summary>
    Public Delegate Sub InvokeDelegate()

    Private Sub DPPOstrana14()
        ' The same "S01r01DIC" property is also bound in DPPOstrana15 and DPPOstrana16, so all
        ' three pages show one shared value; a change made on one page affects the others.
        BindXpoTextEdit(BTs14dic, "S01r01DIC")

        BindXpoTextEdit(BCs14par13r01, "S14par13r01")
        ' Amount editors all get the two-decimal mask "### ### ##0.00", while count and order
        ' editors get the whole-number mask "##0".
        BCs14par13r01.SetFormat("### ### ##0.00")

        BindXpoTextEdit(BTs14par13softver, "S14par13softver")

        BindXpoTextEdit(BCs14par13r02, "S14par13r02")
        BCs14par13r02.SetFormat("### ### ##0.00")

        BindXpoTextEdit(BTs14par13cislo, "S14par13cislo")

        BindXpoTextEdit(BCs14par13r03, "S14par13r03")
        BCs14par13r03.SetFormat("### ### ##0.00")
    End Sub

    Private Sub DPPOstrana15()
        BindXpoTextEdit(BTs15dic, "S01r01DIC")

        BindXpoTextEdit(BCs15projektCislo, "S15projektCislo")
        ' The "##0" mask shows whole numbers only, so this field holds a count and not an amount.
        BCs15projektCislo.SetFormat("##0")

        BindXpoTextEdit(BCs15pocetProjektov, "S15pocetProjektov")
        BCs15pocetProjektov.SetFormat("##0")

        BindXpoDateEdit(BDs15datumRealizacie, "S15datumRealizacie")

        ' Rows r01 to r05 repeat one pattern: a from/to date pair, a "narok" amount and an
        ' "odpocet" amount. Property strings do not always match the control names in case, for
        ' example BDs15datumR01s01od is bound to "S15datumr01s01Od". When adding or changing a
        ' row, copy the property string exactly rather than deriving it from the control name.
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
        ' This text field sits between the r06 and r07 amounts. It gets no mask because it is
        ' bound with a plain text editor.
        BindXpoTextEdit(BTs15cieleProjektu, "S15ciele")

        BindXpoTextEdit(BCs15R07, "S15r07")

        BCs15R07.SetFormat("### ### ##0.00")

        BindXpoTextEdit(BCs15R08, "S15r08")
        BCs15R08.SetFormat("### ### ##0.00")

        BindXpoTextEdit(BCs15R09, "S15r09")
        BCs15R09.SetFormat("### ### ##0.00")

    End Sub

    Private Sub DPPOstrana16()
        BindXpoTextEdit(BTs16dic, "S01r01DIC")

        ' Three recipient blocks follow, each with the same fields: an order number, an amount,
        ' and ico, forma, meno, ulica, cislo, psc and obec text fields. Only the digit 1, 2 or 3
        ' in each name changes.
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
    ''' EndCurrentEdit writes the value still held in an editor into the current item of
    ''' EditCollection. Code that reads the bound object afterwards therefore sees that value. The
    ''' method does nothing beyond this commit.
    ''' </summary>
    Private Sub SetEnableDisable()
        BindingContext(EditCollection).EndCurrentEdit()
    End Sub

    Private Sub EditDphVykaz_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        SetEnableDisable()
        If Me.EditMod = Fw.Win.EditMod.emNew Then
        End If
    End Sub



    Private Sub BImageComboBoxTyp_EditValueChanged(sender As Object, e As EventArgs)
        ' BeginInvoke posts the call to the form's message queue instead of running it inside this
        ' event. The commit then happens after the editor has finished applying its new value.
        BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
    End Sub


    Private Sub BLookUpEditObdDo_EditValueChanged(sender As Object, e As EventArgs)
        NastavPopis()
    End Sub

    Private Sub NastavPopis()
    End Sub


    ''' <summary>
    ''' The check boxes are tested in order, so if both are checked, payment to an account wins over
    ''' the postal order. If neither is checked, the value becomes Nič. This runs just before the
    ''' object is saved, so the property always matches the boxes at save time.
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


    Private Sub BCheckEditZamknuty_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditZamknuty.EditValueChanged
        ' Deferred for the same reason as the other handlers: the lock value is committed only
        ' after its editor finishes the change.
        BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
    End Sub

    Private Sub BLookUpEditDefinicia_EditValueChanged(sender As Object, e As EventArgs)
        ' NastavPopis runs right away, while SetEnableDisable is queued to run after this event
        ' returns.
        NastavPopis()
        BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
    End Sub

    Private Sub EditUctZav_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If napocet Then
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Forwards the layout upgrade event unchanged to the inherited LayoutUpgradeReset.
        LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub BarButtonItemNapocetzHK_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemNapocetzHK.ItemClick
        ' NapocetzHK runs only if Info.Yn returns True, so refusing the prompt leaves every field
        ' as it is.
        If Info.Yn("Načítať údaje z hlavnej knihy?", "Pozor, prepíšu sa ručne zadané údaje!") Then
            Me.EditObjectDP.NapocetzHK()

            ' These strings are display text only. Each one pairs a form row with an account or
            ' account class, for example "Tabuľka A r6" with account 513. Info.Oznam shows them
            ' all together after the recompute.
            Dim dphFDR1 = "Tabuľka F r1 ... 6-tkové účty"
            Dim dphFDR2 = "Tabuľka F r2 ... 5-tkové účty"
            Dim dphTabBr1 = "Tabuľka B r1 ... 551 účet"
            Dim dphTabAr6 = "Tabuľka A r6 ... 513 účet"
            Dim dphTabAr8 = "Tabuľka A r8 ... 543 účet"
            Dim dphStrana1r180 = "Strana1 r180 ... 545 účet"
            Dim dphStrana1r210 = "Strana1 r210 ... 662 účet"

            Info.Oznam(dphFDR1, dphFDR2, dphTabBr1, dphTabAr6, dphTabAr8, dphStrana1r180, dphStrana1r210)
        End If
    End Sub

    Private Sub BarButtonItemNapocetVlOrg_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemNapocetVlOrg.ItemClick
        If Info.Yn("Načítať údaje z vlastnej organizácie?", "Pozor, prepíšu sa ručne zadané údaje!") Then
            ' Runs only after confirmation. The True argument is passed on to VyplnFirmuAdresu on
            ' the edited object.
            Me.EditObjectDP.VyplnFirmuAdresu(True)
        End If
    End Sub

    Private Sub BTabbedGroup1_SelectedPageChanging(sender As Object, e As LayoutTabPageChangingEventArgs) Handles BTabbedGroup1.SelectedPageChanging
        ' The wait cursor set here stays until SelectedPageChanged sets the default cursor again.
        ' It covers the time taken to build the newly selected page.
        Cursor = Cursors.WaitCursor
    End Sub

    Private Sub BTabbedGroup1_SelectedPageChanged(sender As Object, e As LayoutTabPageChangedEventArgs) Handles BTabbedGroup1.SelectedPageChanged
        Cursor = Cursors.Default
    End Sub

End Class
End Namespace
