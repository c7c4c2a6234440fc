' Provides a panel of approval buttons that act on a single task (tUloha): approve, approve and
' pass on, request approval, move, and reject. InitAsPanel must run first, because every handler
' reads the task, unit of work, application objects and parent panel it stores. Each handler does
' nothing unless EditUloha is set. When the SG flag is on, it commits pending work first. It then
' opens an EditSchvalovanie dialog for the target state, and on OK it stamps the task, commits,
' closes the parent form and recalculates the case state. A rejection in SG mode can instead
' delete the whole case.
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class uPanelSchvalovanieTlacidla
    Inherits bPanelData

    Public EditObject As XPObjectObneDor
    Public ParentObject As XPObjectObneDor
    Property oAplikaciaData As AplikaciaData
    Property oAplikaciaWin As AplikaciaWin
    Public EditForm As Type

    ''' <summary>
    ''' Set only by InitAsPanel. While it is Nothing, every button handler returns without doing
    ''' anything.
    ''' </summary>
    Public EditUloha As tUloha
    Private _Uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' Unit of work shared by all handlers. Each CommitChanges here saves everything pending in
    ''' this session, not only the task.
    ''' </summary>
    Public Property Uow() As UnitOfWorkEcoSun
        Get
            Return _Uow
        End Get
        Set(ByVal Value As UnitOfWorkEcoSun)
            _Uow = Value
        End Set
    End Property

    Public Sub InitAsPanel(ByVal lEditObject As XPObjectObneDor, ByVal lParentObject As XPObjectObneDor, ByVal editForm As System.Type, ByVal lAplikaciaWin As AplikaciaWin, ByVal lParentPanel As uPanelGrid)

        oAplikaciaWin = lAplikaciaWin
        oAplikaciaData = oAplikaciaWin.AplikaciaData

        EditObject = lEditObject
        ParentObject = lParentObject
        ' The unit of work is the edited object's own session, so changes to EditUloha are
        ' committed through Uow. The cast requires that session to be a UnitOfWorkEcoSun.
        Uow = CType(EditObject.Session, UnitOfWorkEcoSun)
        EditForm = editForm


        ' This is an exact type match, so an object of a type derived from tUloha leaves EditUloha
        ' as Nothing and disables the buttons.
        If EditObject IsNot Nothing AndAlso EditObject.GetType() Is GetType(tUloha) Then
            EditUloha = CType(lEditObject, tUloha)
        End If

        Me.ParentPanel = lParentPanel
    End Sub

    ''' <summary>
    ''' Approves the task. The dialog works on a copy of the task loaded into a separate unit of
    ''' work, while the final stamping is done on the original EditUloha in Uow.
    ''' </summary>
    Private Sub BSimpleButtonSchvalit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonSchvalit.Click

        If EditUloha IsNot Nothing Then

            Dim AppdataEco As AplikaciaDataEcosun = oAplikaciaData
            ' In SG mode, pending edits are committed before the copy is loaded, so uowN reads
            ' them from the database rather than stale values.
            If AppdataEco.SpolocneAppData.SG Then
                Uow.CommitChanges()
            End If

            Dim uowN As New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
            ' The task is reloaded by Oid, so any edits the dialog makes stay in uowN and are kept
            ' apart from Uow.
            Dim EditUlohaN As tUloha = CType(uowN.GetObjectByKey(GetType(tUloha), EditUloha.Oid), tUloha)


            Dim lEditSchvalovanie As New EditSchvalovanie(uowN, oAplikaciaWin, EditUlohaN, ParentPanel, EnumStavSchvalovania.Schválené)
            ' Plain approval needs no next approver, deadline or order, so those dialog fields are
            ' hidden.
            lEditSchvalovanie.LayoutControlItemSchvalovatel.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lEditSchvalovanie.LayoutControlItemTerminDo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lEditSchvalovanie.LayoutControlItemPoradie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never


            If lEditSchvalovanie.ShowDialog() = Windows.Forms.DialogResult.OK Then
                EditUloha.Dokoncene = True
                EditUloha.Datum = Now
                ' The current user is resolved inside Uow, so the reference belongs to the same
                ' session as the task being saved.
                EditUloha.Vykonal = oAplikaciaData.AktualnyUzivatelFromUnit(Uow)
                EditUloha.SchvalovanieStav = EnumStavSchvalovania.Schválené

                Dim tPopisAktivity As String = String.Empty
                If DataSpolFun.MaHodnotu(lEditSchvalovanie.BMemoEditText.EditValue) Then
                    tPopisAktivity = lEditSchvalovanie.BMemoEditText.EditValue.ToString()
                End If

                ' The resource format gets CR LF as argument 0 and the dialog note as argument 1.
                ' An empty note yields an empty second part.
                EditUloha.PopisAktivity = String.Format(My.Resources.Pro_uPanelSchvalovanieTlacidla_Schvalene01, ChrW(13) & ChrW(10), tPopisAktivity)
                EditUloha.Save()
                Uow.CommitChanges()

                ' The mail is sent only after the commit, so it reflects the saved approval state.
                Schvalovanie.PosliMailPriDokonceniSchvalovania(Uow, Me.EditUloha)
                ParentForm.Refresh()
                ParentForm.Close()
                ' The overall case state is recalculated after the form is closed, using the Uow
                ' and ParentPanel this panel still holds.
                Schvalovanie.NastavCelkovyStavPripadu(Uow, ParentPanel, EditUloha)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Approves the task and passes it on. Unlike plain approval, the dialog shares Uow directly,
    ''' so its edits are committed together with the task stamp at the later commit.
    ''' </summary>
    Private Sub BSimpleButtonSchvalitAPosunut_Click(sender As Object, e As EventArgs) Handles BSimpleButtonSchvalitAPosunut.Click
        Dim PopisAktivity As String = String.Empty

        If EditUloha IsNot Nothing Then

            Dim AppdataEco As AplikaciaDataEcosun = oAplikaciaData
            If AppdataEco.SpolocneAppData.SG Then
                Uow.CommitChanges()
            End If

            Dim editSchvalovanie As New EditSchvalovanie(Uow, oAplikaciaWin, EditUloha, ParentPanel, EnumStavSchvalovania.Schválené_a_posunuté)

            If editSchvalovanie.ShowDialog() = Windows.Forms.DialogResult.OK Then
                EditUloha.Dokoncene = True
                EditUloha.Datum = Now
                EditUloha.Vykonal = oAplikaciaData.AktualnyUzivatelFromUnit(Uow)
                EditUloha.SchvalovanieStav = EnumStavSchvalovania.Schválené_a_posunuté
                If DataSpolFun.MaHodnotu(editSchvalovanie.BLookUpEditSchvalovatel.EditValue) Then
                    ' The chosen approver's surname is wrapped in single quotes, for example X
                    ' becomes 'X'. The cast assumes the lookup's EditValue holds a tUzivatel
                    ' object.
                    PopisAktivity = String.Concat("'", CType(editSchvalovanie.BLookUpEditSchvalovatel.EditValue, tUzivatel).Priezvisko, "'")
                End If

                Dim tPopisAktivity As String = String.Empty
                If DataSpolFun.MaHodnotu(editSchvalovanie.BMemoEditText.EditValue) Then
                    tPopisAktivity = editSchvalovanie.BMemoEditText.EditValue.ToString()
                End If
                ' The arguments are the quoted surname {0}, CR LF {1} and the note {2}. With no
                ' approver selected, {0} is an empty string.
                EditUloha.PopisAktivity = String.Format(My.Resources.Pro_uPanelSchvalovanieTlacidla_SchvaleneAPosunuteNaPouzivatela012, PopisAktivity, ChrW(13) & ChrW(10), tPopisAktivity)

                Uow.CommitChanges()


                ParentForm.Close()
                Schvalovanie.NastavCelkovyStavPripadu(Uow, ParentPanel, EditUloha)

            End If

        End If
    End Sub

    ''' <summary>
    ''' Requests approval from another user. Dokoncene is not set here, so the task stays open,
    ''' unlike the other outcomes.
    ''' </summary>
    Private Sub BSimpleButtonPosunutASchvalit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPosunutASchvalit.Click

        Dim PopisAktivity As String = String.Empty

        If EditUloha IsNot Nothing Then

            Dim AppdataEco As AplikaciaDataEcosun = oAplikaciaData
            If AppdataEco.SpolocneAppData.SG Then
                Uow.CommitChanges()
            End If

            Dim editSchvalovanie As New EditSchvalovanie(Uow, oAplikaciaWin, EditUloha, ParentPanel, EnumStavSchvalovania.Vyžiadané_schválenie)
            If editSchvalovanie.ShowDialog() = Windows.Forms.DialogResult.OK Then
                EditUloha.Datum = Now
                EditUloha.Vykonal = oAplikaciaData.AktualnyUzivatelFromUnit(Uow)
                EditUloha.SchvalovanieStav = EnumStavSchvalovania.Vyžiadané_schválenie


                If DataSpolFun.MaHodnotu(editSchvalovanie.BLookUpEditSchvalovatel.EditValue) Then
                    PopisAktivity = String.Concat("'", CType(editSchvalovanie.BLookUpEditSchvalovatel.EditValue, tUzivatel).Priezvisko, "'")
                End If

                Dim tPopisAktivity As String = String.Empty
                If DataSpolFun.MaHodnotu(editSchvalovanie.BMemoEditText.EditValue) Then
                    tPopisAktivity = editSchvalovanie.BMemoEditText.EditValue.ToString()
                End If
                EditUloha.PopisAktivity = String.Format(My.Resources.Pro_uPanelSchvalovanieTlacidla_VyziadaneSchvalenieOdPouzivatela012, PopisAktivity, ChrW(13) & ChrW(10), tPopisAktivity)

                Uow.CommitChanges()

                ParentForm.Close()
                Schvalovanie.NastavCelkovyStavPripadu(Uow, ParentPanel, EditUloha)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves the task to another user. The task is marked done and its description names the quoted
    ''' surname of the target user.
    ''' </summary>
    Private Sub BSimpleButtonPresunut_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPresunut.Click


        Dim PopisAktivity As String = String.Empty

        If EditUloha IsNot Nothing Then
            Dim AppdataEco As AplikaciaDataEcosun = oAplikaciaData
            If AppdataEco.SpolocneAppData.SG Then
                Uow.CommitChanges()
            End If


            Dim editSchvalovanie As New EditSchvalovanie(Uow, oAplikaciaWin, EditUloha, ParentPanel, EnumStavSchvalovania.Presunuté)

            If editSchvalovanie.ShowDialog() = Windows.Forms.DialogResult.OK Then
                EditUloha.Dokoncene = True
                EditUloha.Datum = Now
                EditUloha.Vykonal = oAplikaciaData.AktualnyUzivatelFromUnit(Uow)
                EditUloha.SchvalovanieStav = EnumStavSchvalovania.Presunuté

                If DataSpolFun.MaHodnotu(editSchvalovanie.BLookUpEditSchvalovatel.EditValue) Then
                    PopisAktivity = String.Concat("'", CType(editSchvalovanie.BLookUpEditSchvalovatel.EditValue, tUzivatel).Priezvisko, "'")
                End If

                Dim tPopisAktivity As String = String.Empty
                If DataSpolFun.MaHodnotu(editSchvalovanie.BMemoEditText.EditValue) Then
                    tPopisAktivity = editSchvalovanie.BMemoEditText.EditValue.ToString()
                End If
                EditUloha.PopisAktivity = String.Format(My.Resources.Pro_uPanelSchvalovanieTlacidla_PresunuteNaPouzivatela012, PopisAktivity, ChrW(13) & ChrW(10), tPopisAktivity)

                Uow.CommitChanges()
                ParentForm.Close()
                Schvalovanie.NastavCelkovyStavPripadu(Uow, ParentPanel, EditUloha)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Rejects the task. The approver, deadline and order fields are hidden, and nothing changes
    ''' unless a reason is entered.
    ''' </summary>
    Private Sub BSimpleButtonOdmietnut_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOdmietnut.Click

        If EditUloha IsNot Nothing Then
            Dim AppdataEco As AplikaciaDataEcosun = oAplikaciaData
            If AppdataEco.SpolocneAppData.SG Then
                Uow.CommitChanges()
            End If


            Dim lEditSchvalovanie As New EditSchvalovanie(Uow, oAplikaciaWin, EditUloha, ParentPanel, EnumStavSchvalovania.Odmietnuté)

            lEditSchvalovanie.LayoutControlItemSchvalovatel.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lEditSchvalovanie.LayoutControlItemTerminDo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lEditSchvalovanie.LayoutControlItemPoradie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            If lEditSchvalovanie.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' If OK is pressed with an empty note, the dialog closes but the task is left
                ' untouched and nothing is committed.
                If DataSpolFun.MaHodnotu(lEditSchvalovanie.BMemoEditText.EditValue) Then
                    EditUloha.Dokoncene = True
                    EditUloha.Datum = Now
                    EditUloha.Vykonal = oAplikaciaData.AktualnyUzivatelFromUnit(Uow)
                    EditUloha.SchvalovanieStav = EnumStavSchvalovania.Odmietnuté

                    Dim tPopisAktivity As String = String.Empty
                    If DataSpolFun.MaHodnotu(lEditSchvalovanie.BMemoEditText.EditValue) Then
                        tPopisAktivity = lEditSchvalovanie.BMemoEditText.EditValue.ToString()
                    End If
                    ' The format gets CR LF {0} and the rejection reason {1}.
                    EditUloha.PopisAktivity = String.Format(My.Resources.Pro_uPanelSchvalovanieTlacidla_OdmietnuteZDovodu01, ChrW(13) & ChrW(10), tPopisAktivity)


                    Uow.CommitChanges()
                    Schvalovanie.PosliMailPriDokonceniSchvalovania(Uow, Me.EditUloha)
                    ' In SG mode, a rejected task that is the only task of its case removes the
                    ' whole case. The grandparent panel's grid is then refreshed instead of
                    ' recalculating the state of a case that no longer exists.
                    If AppdataEco.SpolocneAppData.SG Then
                        If PrvaOdmietnutaPoziadavka(Uow) = True Then
                            ' This second commit persists the deletions made by
                            ' PrvaOdmietnutaPoziadavka, since the earlier commit ran before them.
                            Uow.CommitChanges()
                            ParentForm.Close()
                            If ParentPanel IsNot Nothing AndAlso ParentPanel.ParentPanel IsNot Nothing Then
                                ParentPanel.ParentPanel.RefreshGrid()
                            End If
                        Else

                            ParentForm.Close()
                            Schvalovanie.NastavCelkovyStavPripadu(Uow, ParentPanel, EditUloha)

                        End If
                    Else
                        ParentForm.Close()
                        Schvalovanie.NastavCelkovyStavPripadu(Uow, ParentPanel, EditUloha)
                    End If

                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns True only when the task's case has exactly one task. In that case it marks the
    ''' attachments, the task and the case for deletion in the session, and the caller must commit.
    ''' With zero or several tasks, nothing is deleted and it returns False.
    ''' </summary>
    Private Function PrvaOdmietnutaPoziadavka(ByVal lUow As UnitOfWorkEcoSun) As Boolean

        Dim Odstranene As Boolean = False
        Dim tudRiesitel As tUloha = Me.EditUloha

        Dim pripad As tPripad = tudRiesitel.Pripad

        If pripad.Ulohy IsNot Nothing AndAlso pripad.Ulohy.Count = 1 Then

            ' Deleting the collection through the unit of work marks every attachment of the case
            ' for deletion in one call.
            lUow.Delete(pripad.Prilohy)
            EditUloha.Delete()
            ' The case itself is deleted last, after its attachments and its only task.
            pripad.Delete()
            Odstranene = True
        End If


        Return Odstranene
    End Function

End Class
