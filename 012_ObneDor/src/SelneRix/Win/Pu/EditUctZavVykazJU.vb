' Edits one statement record in a detail form. Page three's editors are bound to properties of the
' edited object, and every amount editor gets the same numeric mask. Several control events defer
' a commit of pending edits through BeginInvoke. Before the object is saved, three check boxes
' decide the DruhUctovnejZavierky value written to EditObjectDP. Two toolbar buttons pass
' EditObjectDP to methods of uPanelGridUctZavVykazJU, and switching tabs shows a wait cursor
' around the page change.
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.Pu
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
    Partial Public Class EditUctZavVykazJU
        Inherits ObneDor.Fw.Win._frmEditDetail

        ''' <summary>
        ''' Parameterless delegate used to wrap SetEnableDisable so BeginInvoke can queue it on the
        ''' form's UI thread.
        ''' </summary>
        Public Delegate Sub InvokeDelegate()



        ''' <summary>
        ''' Binds page three: two identity fields first, then rows r01 through r21, each as a p/b
        ''' pair of editors bound to S03rNN properties with the matching row number. Each amount
        ''' editor is formatted right after it is bound, so a new row needs the same
        ''' bind-then-SetFormat pair to show masked.
        ''' </summary>
        Private Sub UctZavStrana03()
            ' These two editors bind to S01 properties, so page three shows the same DIC and ICO
            ' values as page one.
            BindXpoTextEdit(BTs03DIC, "S01DIC")
            BindXpoTextEdit(BTs03ico, "S01ICO")
            BindXpoTextEdit(BCs03r01pNehmotny, "S03r01pnehmotnyMajetok")
            BCs03r01pNehmotny.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r01bNehmotny, "S03r01bnehmotnyMajetok")
            BCs03r01bNehmotny.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r02pHmotny, "S03r02phmotnyMajetok")
            BCs03r02pHmotny.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r02bHmotny, "S03r02bhmotnyMajetok")
            BCs03r02bHmotny.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r03pFinancny, "S03r03pfinancnyMajetok")
            BCs03r03pFinancny.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r03bFinancny, "S03r03bfinancnyMajetok")
            BCs03r03bFinancny.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r04pZasoby, "S03r04pzasobyCelkom")
            BCs03r04pZasoby.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r04bZasoby, "S03r04bzasobyCelkom")
            BCs03r04bZasoby.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r05pMaterial, "S03r05pmaterial")
            BCs03r05pMaterial.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r05bMaterial, "S03r05bmaterial")
            BCs03r05bMaterial.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r06pTovar, "S03r06ptovar")
            BCs03r06pTovar.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r06bTovar, "S03r06btovar")
            BCs03r06bTovar.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r07pVyrobky, "S03r07pvyrobky")
            BCs03r07pVyrobky.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r07bVyrobky, "S03r07bvyrobky")
            BCs03r07bVyrobky.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r08pPohladavky, "S03r08ppohladavky")
            BCs03r08pPohladavky.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r08bPohladavky, "S03r08bpohladavky")
            BCs03r08bPohladavky.SetFormat("## ### ### ##0")
            ' The property string decides the binding, not the control name: BCs03r09pKratky and
            ' BCs03r12pKratky share a stem but bind to different properties.
            BindXpoTextEdit(BCs03r09pKratky, "S03r09pfinancnyCelkom")
            BCs03r09pKratky.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r09bKratky, "S03r09bfinancnyCelkom")
            BCs03r09bKratky.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r10pPeniaze, "S03r10ppeniaze")
            BCs03r10pPeniaze.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r10bPeniaze, "S03r10bpeniaze")
            BCs03r10bPeniaze.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r11pBanky, "S03r11pucty")
            BCs03r11pBanky.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r11bBanky, "S03r11bucty")
            BCs03r11bBanky.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r12pKratky, "S03r12pfinMaj")
            BCs03r12pKratky.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r12bKratky, "S03r12bfinMaj")
            BCs03r12bKratky.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r13pPriebezne, "S03r13ppriebeznePolozky")
            BCs03r13pPriebezne.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r13bPriebezne, "S03r13bpriebeznePolozky")
            BCs03r13bPriebezne.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r14pOpravne, "S03r14popravnePolozky")
            BCs03r14pOpravne.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r14bOpravne, "S03r14bopravnePolozky")
            BCs03r14bOpravne.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r15pMajetok, "S03r15pmajetokCelkom")
            BCs03r15pMajetok.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r15bMajetok, "S03r15bmajetokCelkom")
            BCs03r15bMajetok.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r16pRezervy, "S03r16prezervy")
            BCs03r16pRezervy.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r16bRezervy, "S03r16brezervy")
            BCs03r16bRezervy.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r17pZavazky, "S03r17pzavazky")
            BCs03r17pZavazky.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r17bZavazky, "S03r17bzavazky")
            BCs03r17bZavazky.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r18pUvery, "S03r18puvery")
            BCs03r18pUvery.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r18bUvery, "S03r18buvery")
            BCs03r18bUvery.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r19pOpravne, "S03r19popravnaPolozka")
            BCs03r19pOpravne.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r19bOpravne, "S03r19bopravnaPolozka")
            BCs03r19bOpravne.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r20pZavazky, "S03r20pzavazkyCelkom")
            BCs03r20pZavazky.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r20bZavazky, "S03r20bzavazkyCelkom")
            BCs03r20bZavazky.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r21pRozdielMZ, "S03r21prozdielMajetokZavazky")
            BCs03r21pRozdielMZ.SetFormat("## ### ### ##0")
            BindXpoTextEdit(BCs03r21bRozdielMZ, "S03r21brozdielMajetokZavazky")
            BCs03r21bRozdielMZ.SetFormat("## ### ### ##0")
        End Sub

        ''' <summary>
        ''' Commits any pending edit on the current item of EditCollection's binding manager. Values
        ''' typed into bound editors then reach the edited object before later code reads them.
        ''' </summary>
        Private Sub SetEnableDisable()

            BindingContext(EditCollection).EndCurrentEdit()
        End Sub

        Private Sub EditDphVykaz_Shown(sender As Object, e As EventArgs) Handles Me.Shown

            ' Runs one commit as soon as the form is first displayed, after all bindings exist.
            SetEnableDisable()

            If EditMod = EditMod.ZmenaZaznamu Then
            End If
        End Sub

        Private Sub BImageComboBoxTyp_EditValueChanged(sender As Object, e As EventArgs)

            ' BeginInvoke posts the commit to the message queue, so it runs only after this
            ' EditValueChanged handler and the editor's own value update have returned.
            BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
        End Sub


        Private Sub BLookUpEditObdDo_EditValueChanged(sender As Object, e As EventArgs)
            NastavPopis()
        End Sub

        Private Sub NastavPopis()

        End Sub


        ''' <summary>
        ''' Runs before the edited object is saved and maps the three check boxes to one enum value.
        ''' They are tested in a fixed order, so the first checked box wins. For example, if
        ''' BCheckEditDruhDPopr and BCheckEditDruhDPdod are both checked, the result is opravná. If
        ''' none is checked, the value falls back to pôvodná.
        ''' </summary>
        Private Sub EditUctZav_BeforeEditObjectSave() Handles Me.BeforeEditObjectSave

            If BCheckEditDruhDP1.Checked Then
                EditObjectDP.DruhUctovnejZavierky = eUZFOdruh.pôvodná
            ElseIf BCheckEditDruhDPopr.Checked Then
                EditObjectDP.DruhUctovnejZavierky = eUZFOdruh.opravná
            ElseIf BCheckEditDruhDPdod.Checked Then
                EditObjectDP.DruhUctovnejZavierky = eUZFOdruh.dodatočná
            Else
                EditObjectDP.DruhUctovnejZavierky = eUZFOdruh.pôvodná
            End If

        End Sub

        ''' <summary>
        ''' Toggling BCheckEditZamknuty queues the same deferred commit, so the new checked state is
        ''' committed after the event finishes.
        ''' </summary>
        Private Sub BCheckEditZamknuty_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditZamknuty.EditValueChanged

            BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
        End Sub

        ''' <summary>
        ''' Refreshes the description first, then queues the commit so it runs after the lookup
        ''' value has settled.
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
        ''' Hands layout upgrade handling to the inherited LayoutUpgradeReset helper, passing the
        ''' event arguments through unchanged.
        ''' </summary>
        Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
            LayoutUpgradeReset(sender, e)
        End Sub

        Private Sub BarButtonItemNapocetzHK_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNapocetzHK.ItemClick

            ' Passes the current edited object, with False as the second argument, to the panel's
            ' NacitatUdajeZHK, which works on that object directly.
            uPanelGridUctZavVykazJU.NacitatUdajeZHK(EditObjectDP, False)
        End Sub

        Private Sub BarButtonItemNapocetVlOrg_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNapocetVlOrg.ItemClick

            ' Same pattern as the previous button, but calls NacitatUdajeFirmy on the panel with
            ' the edited object and False.
            uPanelGridUctZavVykazJU.NacitatUdajeFirmy(EditObjectDP, False)
        End Sub

        Private Sub BTabbedGroup1_SelectedPageChanging(sender As Object, e As DevExpress.XtraLayout.LayoutTabPageChangingEventArgs) Handles BTabbedGroup1.SelectedPageChanging
            ' Shows a wait cursor while the tabbed group switches pages, since building a page
            ' with many bound editors can take noticeable time.
            Cursor = Cursors.WaitCursor
        End Sub

        Private Sub BTabbedGroup1_SelectedPageChanged(sender As Object, e As DevExpress.XtraLayout.LayoutTabPageChangedEventArgs) Handles BTabbedGroup1.SelectedPageChanged
            ' Restores the default cursor once the new page has been selected, closing the pair
            ' started in SelectedPageChanging.
            Cursor = Cursors.Default
        End Sub
    End Class
End Namespace
