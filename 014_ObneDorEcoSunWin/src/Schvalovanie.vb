' Runs the approval workflow for tasks that belong to cases. It handles bulk processing of rows
' selected in a grid, recomputes a case's overall approval state from counts of its approval
' tasks, picks the current approver, creates follow-up approval tasks and sends notification
' mails. HromadneSchvalovanie is the entry point. For each eligible task it marks the task done,
' then either creates a follow-up task through VytvorSchvalovaciuHromadnuUlohu or calls
' NastavCelkovyStavPripadu, which in turn uses NastavAktualnehoSchvalovatela. All work goes
' through the single unit of work passed in, and objects are committed step by step. Option
' Compare Text makes string comparisons here case-insensitive, including the category Select Case
' and the login name check.
Option Compare Text

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data

''' <summary>
''' Holds only Shared members and keeps no state of its own; everything lives in the passed unit of
''' work and in the case and task objects.
''' </summary>
Public Class Schvalovanie
    ''' <summary>
    ''' Sends the mails for a finished task through independent blocks. In CC mode an approved
    ''' final-approval task sends one mail with all case attachments. Unless the user setting is on,
    ''' the method then returns. Otherwise it mails the task creator (not in CC mode), then on
    ''' rejection notifies responsible users of the parent prescription case (CC) or a fixed
    ''' recipient (SG).
    ''' </summary>
    Public Shared Sub PosliMailPriDokonceniSchvalovania(ByVal lUow As UnitOfWorkEcoSun, ByVal uloha As tUloha)
        Dim subject As String
        Dim aMailBody As String
        Dim NazovPripadu As String = String.Empty
        Dim ulohaCollectionSun As XPCollectionSun
        Dim lAplikaciaData As AplikaciaData = lUow.AplikaciaData
        ' The " - " separator is stored in the value itself, so the resource formats simply append
        ' it; with no case or no organization the suffix is empty.
        If uloha.Pripad IsNot Nothing AndAlso uloha.Pripad.Organizacia IsNot Nothing Then
            NazovPripadu = " - " & uloha.Pripad.Organizacia.Nazov
        Else
            NazovPripadu = String.Empty
        End If

        Dim CisloPripadu As String = String.Empty
        If uloha.Pripad IsNot Nothing AndAlso uloha.Pripad.Cislo IsNot Nothing Then CisloPripadu = uloha.Pripad.Cislo

        ' mergovacie data
        ulohaCollectionSun = New XPCollectionSun(lUow, GetType(tUloha), False)
        ' The collection holds only this task, so every MailyMerge.Jeden call below merges exactly
        ' one record.
        ulohaCollectionSun.Add(uloha)

        'vytvorenie prilohy
        Dim prilohy As New List(Of IO.FileInfo)
        Dim Prilohovysubor As IO.FileInfo
        If lAplikaciaData.SpolocneAppData.CC Then
            ' This mail is sent only when the task is approved, belongs to an approval case and
            ' its activity name equals the final-approval constant.
            If uloha.Pripad IsNot Nothing AndAlso uloha.Pripad.Typ = eTypPripadu.Schvaľovanie AndAlso uloha.SchvalovanieStav = EnumStavSchvalovania.Schválené AndAlso uloha.Aktivita IsNot Nothing AndAlso uloha.Aktivita.Nazov = Data.Konstanty.STR_TypUlohyFinalneSchvalovanie Then
                Dim mailaQuestor As String = "accounting.services@client-one.example"
                Dim lKategoria As String = "CC"
                Dim lFinalneSchvalenieMail As Object = Nothing
                If uloha.Pripad.Kategoria IsNot Nothing Then lKategoria = uloha.Pripad.Kategoria.Nazov
                ' The category's FinalneSchvalenieMail member, if set, wins over the per-category
                ' table below; with no category the name stays "CC" and the default recipient is
                ' kept.
                If uloha.Pripad.Kategoria IsNot Nothing Then lFinalneSchvalenieMail = uloha.Pripad.Kategoria.GetMemberValue("FinalneSchvalenieMail")

                If lFinalneSchvalenieMail IsNot Nothing Then    'ak je vyplnene v kategorii v polozke z formulara, tak sa vyplni defaultny mail
                    ' Assigns an Object straight to a String, so this relies on implicit
                    ' conversion of the member value.
                    mailaQuestor = lFinalneSchvalenieMail
                Else
                    ' Category names are matched case-insensitively because of Option Compare
                    ' Text, so "cz" selects the same branch as "CZ"; an unlisted category keeps
                    ' the initial default recipient.
                    Select Case lKategoria
                        Case "CC", "TO", "CE", "SK", "FG", "ST", "HP", "HS", "OH", "CR", "HU" : mailaQuestor = "accounting.services@client-one.example"
                        Case "CZ" : mailaQuestor = "fakturace@tax-office.example"
                        Case "PL" : mailaQuestor = "tax@accounting-office.example"
                        Case "II", "XO" : mailaQuestor = "approver@client-one.example"
                    End Select
                End If

                ' Each case attachment is written to a temporary file named from the case number
                ' plus its extension, e.g. case "A15" with ".pdf" gives "A15.pdf". Attachments for
                ' which no file is returned are left out.
                For Each prilohaPP As tPriloha In uloha.Pripad.Prilohy
                    Prilohovysubor = OtvorPrilohu.PrilohaTempSubor(lAplikaciaData, prilohaPP, CisloPripadu & prilohaPP.Pripona)
                    If Prilohovysubor IsNot Nothing Then prilohy.Add(Prilohovysubor)
                Next

                ' Sizing with Count - 1 gives a zero-length array when there are no attachments,
                ' because the upper bound is then -1.
                Dim prilohyArray(prilohy.Count - 1) As IO.FileInfo
                prilohy.CopyTo(prilohyArray)

                ' The subject of the final-approval mail is just the case number, or empty when
                ' the case has no number.
                subject = CisloPripadu
                aMailBody = MailyMerge.Jeden(lAplikaciaData, ulohaCollectionSun, "MailyMerge_FinalneSchvalenie.rtf")
                MailyEcoSun.Posli(mailaQuestor, String.Empty, String.Empty, subject, aMailBody, eMailyFormatTela.RTF, eMailySposobOdoslania.Postova_schrankia, prilohyArray)
            End If
        End If

        ' Everything after this point depends on the current user's setting for completion info
        ' mails; the final-approval mail above is sent regardless.
        If Not lAplikaciaData.Nastavenia.Uzivatel.CrmUlohyInfoMailDokoncena Then Return

        ' The subject and template depend on the case type and approval state. Approved and
        ' rejected tasks quote the case description, while any other state quotes the task's
        ' Zadanie.
        If uloha.Pripad IsNot Nothing AndAlso uloha.Pripad.Typ = eTypPripadu.Schvaľovanie Then
            If uloha.SchvalovanieStav = EnumStavSchvalovania.Schválené Then
                subject = String.Format(My.Resources.Pro_Schvalovanie_SchvalenaPoziadavka01, uloha.Pripad.Popis, NazovPripadu)
                aMailBody = MailyMerge.Jeden(lAplikaciaData, ulohaCollectionSun, "MailyMerge_SchvalenaUloha.rtf")
            ElseIf uloha.SchvalovanieStav = EnumStavSchvalovania.Odmietnuté Then
                subject = String.Format(My.Resources.Pro_Schvalovanie_OdmietnutaPoziadavka01, uloha.Pripad.Popis, NazovPripadu)
                aMailBody = MailyMerge.Jeden(lAplikaciaData, ulohaCollectionSun, "MailyMerge_OdmietnutaUloha.rtf")
            Else
                subject = String.Format(My.Resources.Pro_Schvalovanie_DokoncenaPoziadavka01, uloha.Zadanie, NazovPripadu)
                aMailBody = MailyMerge.Jeden(lAplikaciaData, ulohaCollectionSun, "MailyMerge_DokoncenaUloha.rtf")
            End If

        Else
            subject = "Dokončená úloha z CRM: " & uloha.Zadanie
            aMailBody = MailyMerge.Jeden(lAplikaciaData, ulohaCollectionSun, "MailyMerge_DokoncenaUloha.rtf")
        End If
        ' In SG mode no status file is made, so the one-element attachment arrays below carry
        ' Nothing.
        Dim prilohaInfo As IO.FileInfo = Nothing
        If Not lAplikaciaData.SpolocneAppData.SG Then prilohaInfo = DataSpolFun.UrobSosSubor(uloha)
        ' The creator is mailed only when a mail address is filled in and the application is not
        ' in CC mode.
        If Not String.IsNullOrEmpty(uloha.Zadal.Mail) AndAlso Not lAplikaciaData.SpolocneAppData.CC Then
            MailyEcoSun.Posli(
                uloha.Zadal.Mail,
                String.Empty,
                String.Empty,
                subject,
                aMailBody,
                eMailyFormatTela.RTF,
                eMailySposobOdoslania.Postova_schrankia,
                {prilohaInfo})
        End If


        ' In CC mode a rejection is forwarded to the responsible user of every task of the parent
        ' prescription case, skipping the current user by login name. A user responsible for
        ' several of those tasks gets one mail per task.
        If lAplikaciaData.SpolocneAppData.CC AndAlso uloha.Pripad IsNot Nothing AndAlso uloha.Pripad.Typ = eTypPripadu.Schvaľovanie AndAlso uloha.SchvalovanieStav = EnumStavSchvalovania.Odmietnuté Then
            subject = String.Format(My.Resources.Pro_Schvalovanie_OdmietnuteSchvalenieKPripaduC0, CisloPripadu)
            aMailBody = MailyMerge.Jeden(lAplikaciaData, ulohaCollectionSun, "MailyMerge_OdmietnutaUloha.rtf")
            Dim NadPripad As tPredpisPripad = uloha.Pripad.PredpisPripad
            If NadPripad IsNot Nothing AndAlso NadPripad.Ulohy.Count > 0 Then
                For Each podOdmietnutaUloha As tPredpisUloha In NadPripad.Ulohy
                    If Not String.IsNullOrEmpty(podOdmietnutaUloha.Zodpovedny.Mail) AndAlso podOdmietnutaUloha.Zodpovedny.LoginMeno <> lAplikaciaData.AktualnyUzivatel(lUow).LoginMeno Then
                        MailyEcoSun.Posli(
                            podOdmietnutaUloha.Zodpovedny.Mail,
                            String.Empty,
                            String.Empty,
                            subject,
                            aMailBody,
                            eMailyFormatTela.RTF,
                            eMailySposobOdoslania.Postova_schrankia,
                            {prilohaInfo})
                    End If
                Next
            End If
        End If

        ' In SG mode a rejection goes to one fixed address with a subject asking for a responsible
        ' person to be assigned.
        If lAplikaciaData.SpolocneAppData.SG AndAlso uloha.Pripad IsNot Nothing AndAlso uloha.Pripad.Typ = eTypPripadu.Schvaľovanie AndAlso uloha.SchvalovanieStav = EnumStavSchvalovania.Odmietnuté Then
            subject = String.Format(My.Resources.Pro_Schvalovanie_JePotrebnePridelitZodpovednuOsobu01, uloha.Pripad.Popis, NazovPripadu)
            aMailBody = MailyMerge.Jeden(lAplikaciaData, ulohaCollectionSun, "MailyMerge_OdmietnutaUloha.rtf")
            MailyEcoSun.Posli(
                "invoice@client-two.example",
                String.Empty,
                String.Empty,
                subject,
                aMailBody,
                eMailyFormatTela.RTF,
                eMailySposobOdoslania.Postova_schrankia,
                {prilohaInfo})
        End If

    End Sub
    ''' <summary>
    ''' Derives the case's overall approval state from Count() queries over its tasks whose plan
    ''' activity is named "Schvaľovanie". The checks run in order: any unfinished approval task
    ''' keeps the case in progress; an approved final-approval task leaves the case unchanged; any
    ''' rejection marks it rejected; otherwise it is approved when every approval task is approved.
    ''' Each branch that changes the state stamps the date and approvers, commits and refreshes the
    ''' grandparent grid.
    ''' </summary>
    Public Shared Sub NastavCelkovyStavPripadu(lUow As UnitOfWorkEcoSun, ParentPanel As uPanelGrid, EditUloha As tUloha)
        Dim PocetSchvalovacichUloh As Integer = CInt(lUow.Evaluate(GetType(tUloha), CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse("Pripad = ? AND PlanAktivita.Nazov = ?", EditUloha.Pripad, "Schvaľovanie")))
        Dim PocetSchvalenychUloh As Integer = CInt(lUow.Evaluate(GetType(tUloha), CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse("Pripad = ? AND PlanAktivita.Nazov = ? AND SchvalovanieStav = ?", EditUloha.Pripad, "Schvaľovanie", EnumStavSchvalovania.Schválené)))
        ' This count uses the final-approval constant as the activity name instead of
        ' "Schvaľovanie", so it covers a different set of tasks than the other counts.
        Dim PocetFinalnychSchvalenychUloh As Integer = CInt(lUow.Evaluate(GetType(tUloha), CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse("Pripad = ? AND PlanAktivita.Nazov = ? AND SchvalovanieStav = ?", EditUloha.Pripad, Data.Konstanty.STR_TypUlohyFinalneSchvalovanie, EnumStavSchvalovania.Schválené)))
        Dim PocetOdmietnutychUloh As Integer = CInt(lUow.Evaluate(GetType(tUloha), CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse("Pripad = ? AND PlanAktivita.Nazov = ? AND SchvalovanieStav = ?", EditUloha.Pripad, "Schvaľovanie", EnumStavSchvalovania.Odmietnuté)))

        Dim PocetDokoncenychSchvalovacichUloh As Integer = CInt(lUow.Evaluate(GetType(tUloha), CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse("Pripad = ? AND PlanAktivita.Nazov = ? AND Dokoncene = 1", EditUloha.Pripad, "Schvaľovanie")))
        Dim PocetAktualnychSchvalovacichUloh As Integer = CInt(lUow.Evaluate(GetType(tUloha), CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse("Pripad = ? AND PlanAktivita.Nazov = ? AND Dokoncene = 0", EditUloha.Pripad, "Schvaľovanie")))
        Dim AktualnyPripad As tPripad = EditUloha.Pripad

        ' Example: 3 approval tasks with 2 done gives 2 < 3, so the case stays in progress no
        ' matter how the finished ones were decided.
        If PocetDokoncenychSchvalovacichUloh < PocetSchvalovacichUloh Then
            'Rapid Fire - najprv sa vytvorí schvaľovacia Úloha a potom hneď aj dokončí ako schválená... hneď naspäť zmením stav prípadu na Čaká na schvál.
            AktualnyPripad.StavSchvalovania = eStavSchvalovania.Prebieha
            AktualnyPripad.SchvalovanieDatum = Now
            AktualnyPripad.AktualnySchvalovatel = NastavAktualnehoSchvalovatela(lUow, AktualnyPripad)
            AktualnyPripad.PoslednySchvalovatel = lUow.AplikaciaData.AktualnyUzivatel(lUow)
            AktualnyPripad.SaveAndCommit()
            ' The grid refreshed is the parent of the calling panel's parent, and only when both
            ' panels exist.
            If ParentPanel IsNot Nothing AndAlso ParentPanel.ParentPanel IsNot Nothing Then ParentPanel.ParentPanel.RefreshGrid()
        ElseIf PocetFinalnychSchvalenychUloh > 0 Then
        ElseIf PocetOdmietnutychUloh > 0 Then
            ' Reached only when every approval task is done, no final-approval task is approved
            ' and at least one is rejected; one rejection outweighs any number of approvals.
            AktualnyPripad.StavSchvalovania = eStavSchvalovania.Odmietnuté
            AktualnyPripad.SchvalovanieDatum = Now
            AktualnyPripad.AktualnySchvalovatel = NastavAktualnehoSchvalovatela(lUow, AktualnyPripad)
            AktualnyPripad.PoslednySchvalovatel = lUow.AplikaciaData.AktualnyUzivatel(lUow)
            AktualnyPripad.SaveAndCommit()
            If ParentPanel IsNot Nothing AndAlso ParentPanel.ParentPanel IsNot Nothing Then ParentPanel.ParentPanel.RefreshGrid()
        Else
            ' Example: 4 tasks all done with 3 approved and 1 moved gives 3 <> 4, so the case
            ' stays in progress. With no approval tasks at all, 0 = 0 marks the case approved.
            If PocetSchvalovacichUloh = PocetSchvalenychUloh Then
                AktualnyPripad.StavSchvalovania = eStavSchvalovania.Schválené
            Else
                AktualnyPripad.StavSchvalovania = eStavSchvalovania.Prebieha
            End If
            AktualnyPripad.SchvalovanieDatum = Now
            AktualnyPripad.AktualnySchvalovatel = NastavAktualnehoSchvalovatela(lUow, AktualnyPripad)
            AktualnyPripad.PoslednySchvalovatel = lUow.AplikaciaData.AktualnyUzivatel(lUow)
            AktualnyPripad.SaveAndCommit()
            If ParentPanel IsNot Nothing AndAlso ParentPanel.ParentPanel IsNot Nothing Then ParentPanel.ParentPanel.RefreshGrid()
        End If

    End Sub

    ''' <summary>
    ''' Returns the responsible user of an approval task of the case that is still in the requested
    ''' or pending approval state, or Nothing when there is none. FindObject yields a single object,
    ''' so when several tasks match only one of them decides the result.
    ''' </summary>
    Public Shared Function NastavAktualnehoSchvalovatela(lUow As UnitOfWorkEcoSun, lPripad As tPripad) As tUzivatel
        Dim AktualnySchvalovatel As tUzivatel = Nothing

        Dim Uloha As tUloha = lUow.FindObject(Of tUloha)(CriteriaOperator.Parse("Pripad = ? AND PlanAktivita.Nazov = ? AND (SchvalovanieStav = ? OR SchvalovanieStav = ?)", lPripad, "Schvaľovanie", EnumStavSchvalovania.Vyžiadané_schválenie, EnumStavSchvalovania.Na_schválenie))
        If Uloha IsNot Nothing Then
            AktualnySchvalovatel = Uloha.Zodpovedny
            Uloha.SaveAndCommit()
        End If

        Return AktualnySchvalovatel
    End Function

#Region " Schvalovanie - aktuálne úlohy a dokončené "

    ''' <summary>
    ''' Hromadne schvalenie ulohy naraz pre vybrane prípady/úlohy Schválenie
    ''' </summary>
    Public Shared Sub HromadneSchvalovanie(ByVal lUow As UnitOfWorkEcoSun, ByVal lVolanyPanel As uPanelGrid, ByVal lStavSchvalovania As EnumStavSchvalovania)
        ' Maps each selected row's Oid text to its runtime type so rows can be reloaded later.
        ' Dictionary.Add throws if two selected rows have the same Oid text.
        Dim lSelectedDataItems As New Generic.Dictionary(Of String, Type)
        Dim obj As XPObjectObneDor = Nothing
        Dim ident, lDatovyTypObjektu As Object
        Dim lUloha As tUloha
        Dim lPopisUlohy As String
        Dim lTypAktivityNazov As String
        Dim lPocetOznacenychZaznamov As Integer = 0
        Dim lPrefix As String = String.Empty
        Dim lPopis As String = String.Empty
        Dim lZaciatokPopisu As String = String.Empty
        Dim lZodpovednyMeno As String = String.Empty
        Dim lTypObjektu As Type
        Dim lZodpovedny As tUzivatel = Nothing
        Dim lTermin As Date
        Dim OznaceneRiadky() As Integer = lVolanyPanel.GridView.GetSelectedRows
        For Each OznacenyRiadokZaznamu As Integer In OznaceneRiadky
            ' obj ends up holding the last selected row; that object is what the dialog below is
            ' built around.
            obj = CType(lVolanyPanel.GridView.GetRow(OznacenyRiadokZaznamu), XPObjectObneDor)
            ident = obj.GetMemberValue("Oid")
            lTypObjektu = CType(lVolanyPanel.GridView.GetRow(OznacenyRiadokZaznamu), Object).GetType
            lSelectedDataItems.Add(ident.ToString, lTypObjektu)
        Next

        ' The loop above does nothing on an empty selection, so this check only shows a message
        ' and returns.
        If OznaceneRiadky.Length = 0 Then
            Info.Oznam(My.Resources.Pro_Schvalovanie_NebolVybranyZiadnyZaznamNaSchvalenie)
            Return
        Else
            ' Captions and the description prefix are set only for the three states listed; any
            ' other state leaves them unset.
            Select Case lStavSchvalovania
                Case EnumStavSchvalovania.Schválené
                    lTypAktivityNazov = My.Resources.Pro_Schvalovanie_Schvalit
                    lPopisUlohy = My.Resources.Pro_Schvalovanie_Schvalenych
                    lZaciatokPopisu = String.Format(My.Resources.Pro_Schvalovanie_Schvalene0, vbNewLine)
                Case EnumStavSchvalovania.Schválené_a_posunuté
                    lTypAktivityNazov = My.Resources.Pro_Schvalovanie_SchvalitAPosunut
                    lPopisUlohy = My.Resources.Pro_Schvalovanie_SchvalenychAPosunutych
                    lZaciatokPopisu = My.Resources.Pro_Schvalovanie_SchvaleneAPosunuteNaPouzivatela
                Case EnumStavSchvalovania.Presunuté
                    lTypAktivityNazov = My.Resources.Pro_Schvalovanie_Presunut
                    lPopisUlohy = My.Resources.Pro_Schvalovanie_Presunutych
                    lZaciatokPopisu = My.Resources.Pro_Schvalovanie_PresunuteNaPouzivatela
            End Select

            ' The confirmation quotes the number of selected rows, not the number that later
            ' proves eligible.
            If Info.Yn(String.Format(My.Resources.Pro_Schvalovanie_PotvrdenieOznacenychZaznamov, OznaceneRiadky.Length, lTypAktivityNazov)) Then
                Dim EditSchvalovanieUloha As New EditSchvalovanie(lUow, lVolanyPanel.oAplikaciaWin, obj, lVolanyPanel, lStavSchvalovania)
                ' A plain approval creates no follow-up task, so the approver, deadline and order
                ' fields are hidden.
                If lStavSchvalovania = EnumStavSchvalovania.Schválené Then
                    EditSchvalovanieUloha.LayoutControlItemSchvalovatel.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    EditSchvalovanieUloha.LayoutControlItemTerminDo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    EditSchvalovanieUloha.LayoutControlItemPoradie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                End If
                EditSchvalovanieUloha.hromadneSchvalovanie = True

                If EditSchvalovanieUloha.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    lPopis = EditSchvalovanieUloha.BMemoEditText.EditValue
                    ' The approver is taken only when the dialog has a value. A missing deadline
                    ' defaults to tomorrow, e.g. a run today gives Today.AddDays(1).
                    If DataSpolFun.MaHodnotu(EditSchvalovanieUloha.BLookUpEditSchvalovatel.EditValue) Then lZodpovedny = EditSchvalovanieUloha.BLookUpEditSchvalovatel.EditValue
                    If DataSpolFun.MaHodnotu(EditSchvalovanieUloha.BDateEditTerminDo.EditValue) Then lTermin = EditSchvalovanieUloha.BDateEditTerminDo.EditValue Else lTermin = Today.AddDays(1)
                    EditSchvalovanieUloha.Close()
                    ' The splash progress is shown only for more than one row, and it is closed
                    ' under the same condition after the loop.
                    If OznaceneRiadky.Length > 1 Then
                        AplikaciaWin.SplashInit(OznaceneRiadky.Length, MLString.ml_string(6497, "Hromadné schvaľovanie"))
                    End If
                    For Each item As Object In lSelectedDataItems
                        ' Reloading by Oid with the stored type brings each object into lUow, so
                        ' the changes below are made and committed in this unit of work.
                        ident = lUow.FindObject(item.Value, CriteriaOperator.Parse("Oid = ?", item.Key)) ' pozor nezamenovaj to 2× za to angl. key
                        lDatovyTypObjektu = ident.GetType()
                        ' Is compares the exact type, so only rows whose runtime type is exactly
                        ' tUloha are processed.
                        If lDatovyTypObjektu Is GetType(tUloha) Then
                            lUloha = CType(ident, tUloha)
                            ' Only unfinished tasks on approval cases are counted and changed;
                            ' other rows are skipped silently, so the final count can be lower
                            ' than the selection.
                            If Not lUloha.Dokoncene AndAlso lUloha.Pripad IsNot Nothing AndAlso lUloha.Pripad.Typ = eTypPripadu.Schvaľovanie Then
                                lPocetOznacenychZaznamov += 1
                                lPrefix = My.Resources.Pro_Schvalovanie_UlohaPrePripadC
                                If OznaceneRiadky.Length > 1 Then
                                    If lUloha.Pripad IsNot Nothing Then lPrefix += lUloha.Pripad.Cislo
                                    AplikaciaWin.SplashUpdate(lPrefix, String.Empty, lPocetOznacenychZaznamov, False)
                                End If
                                ' Marks the task done by the current user at this moment, with the
                                ' chosen approval state.
                                lUloha.Dokoncene = True
                                lUloha.Datum = Now
                                lUloha.Vykonal = lUow.AplikaciaData.AktualnyUzivatel(lUow)
                                lUloha.SchvalovanieStav = lStavSchvalovania
                                ' The prefix is copied per task so that one task's approver name
                                ' does not pile up on the next. For a move or forward with an
                                ' approver whose surname is X, the description becomes the prefix,
                                ' then 'X', a new line and the entered text.
                                Dim lZaciatokPopisuUlohy As String = lZaciatokPopisu
                                If (lStavSchvalovania = EnumStavSchvalovania.Schválené_a_posunuté OrElse lStavSchvalovania = EnumStavSchvalovania.Presunuté) AndAlso lZodpovedny IsNot Nothing Then
                                    lZodpovednyMeno = "'" & lZodpovedny.Priezvisko & "'"
                                    lZaciatokPopisuUlohy &= lZodpovednyMeno & vbNewLine
                                End If
                                lUloha.PopisAktivity = lZaciatokPopisuUlohy & lPopis
                                lUloha.SaveAndCommit()
                                ' Only a plain approval sends the completion mail from here.
                                If lStavSchvalovania = EnumStavSchvalovania.Schválené Then PosliMailPriDokonceniSchvalovania(lUow, lUloha)
                                ' In forwarding states the case is set in progress before the
                                ' follow-up task exists. VytvorSchvalovaciuHromadnuUlohu then
                                ' overwrites AktualnySchvalovatel with the new task's responsible
                                ' user.
                                If lStavSchvalovania = EnumStavSchvalovania.Na_schválenie OrElse lStavSchvalovania = EnumStavSchvalovania.Schválené_a_posunuté OrElse lStavSchvalovania = EnumStavSchvalovania.Presunuté Then
                                    Dim AktualnyPripad As tPripad = lUloha.Pripad ' nie je tu 0, kontrolu resim dole
                                    AktualnyPripad.StavSchvalovania = eStavSchvalovania.Prebieha
                                    AktualnyPripad.SchvalovanieDatum = Now
                                    AktualnyPripad.AktualnySchvalovatel = NastavAktualnehoSchvalovatela(lUow, AktualnyPripad)
                                    AktualnyPripad.PoslednySchvalovatel = lUow.AplikaciaData.AktualnyUzivatel(lUow)
                                    AktualnyPripad.SaveAndCommit()
                                    If lVolanyPanel IsNot Nothing AndAlso lVolanyPanel.ParentPanel IsNot Nothing Then lVolanyPanel.ParentPanel.RefreshGrid()
                                    VytvorSchvalovaciuHromadnuUlohu(lUow, lUloha, lStavSchvalovania, True, lZodpovedny, lTermin, lPopis)
                                Else
                                    ' Every other state, such as a plain approval, recomputes the
                                    ' overall case state from its task counts.
                                    NastavCelkovyStavPripadu(lUow, lVolanyPanel, lUloha)
                                End If
                            End If
                        End If
                    Next
                    If OznaceneRiadky.Length > 1 Then
                        AplikaciaWin.SplashClose()
                    End If
                    ' The final message reports how many tasks were actually processed, using the
                    ' caption chosen for the state.
                    lVolanyPanel.RefreshGrid()
                    Info.Oznam(String.Format(My.Resources.Pro_Schvalovanie_Pocet0Zaznamov1, lPopisUlohy, CStr(lPocetOznacenychZaznamov)))
                Else
                    ' On cancel the dialog is closed and no task is changed.
                    EditSchvalovanieUloha.Close()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Creates the follow-up approval task under the completed one. It picks the task text by
    ''' state, assigns the chosen approver or else the case's responsible user, copies case data,
    ''' sends the approval mail and commits the unit of work. The created task is returned.
    ''' </summary>
    Private Shared Function VytvorSchvalovaciuHromadnuUlohu(lUow As UnitOfWorkEcoSun, EditUloha As tUloha, lStavSchvalovania As EnumStavSchvalovania, jePoduloha As Boolean, lZodpovedny As tUzivatel, lTermin As Date, lPopis As String) As tUloha
        Dim Pripad As tPripad = EditUloha.Pripad
        Dim ActTask As tUloha = Nothing
        ActTask = New tUloha(lUow)
        Dim lZadanie As String
        Select Case lStavSchvalovania
            Case EnumStavSchvalovania.Schválené_a_posunuté
                lZadanie = My.Resources.Pro_Schvalovanie_PosunutaPoziadavkaNaSchvalenie
            Case EnumStavSchvalovania.Na_schválenie
                lZadanie = My.Resources.Pro_Schvalovanie_VyziadaneSchvalenie
            Case EnumStavSchvalovania.Presunuté
                lZadanie = My.Resources.Pro_Schvalovanie_PresunutaPoziadavkaNaSchvalenie
            Case Else
                lZadanie = My.Resources.Pro_Schvalovanie_PoziadavkaNaSchvalenie
        End Select
        ActTask.Zadanie = lZadanie
        ActTask.PopisUlohy = lPopis
        ActTask.Zadal = lUow.AplikaciaData.AktualnyUzivatel(lUow)

        ' Without an approver chosen in the dialog, the follow-up task goes to the case's
        ' responsible user.
        If lZodpovedny IsNot Nothing Then
            ActTask.Zodpovedny = lZodpovedny
        Else
            ActTask.Zodpovedny = Pripad.Zodpovedny
        End If
        ' Keeps the case's current approver in step with the person who receives the new task.
        Pripad.AktualnySchvalovatel = ActTask.Zodpovedny
        ActTask.Termin = lTermin
        If Pripad.Stav IsNot Nothing Then
            Dim lStavUlohy As tStavUlohy
            ' Reuses the task status whose Stav text equals the case status, and creates a new one
            ' when none is found; with no case status the task status stays unset.
            lStavUlohy = lUow.FindObject(Of tStavUlohy)(CriteriaOperator.Parse("Stav=?", Pripad.Stav.Stav))
            If lStavUlohy Is Nothing Then
                lStavUlohy = New tStavUlohy(lUow)
                lStavUlohy.Stav = Pripad.Stav.Stav
            End If
            ActTask.Stav = lStavUlohy
        End If
        Dim EditItemAktivita As tTypAktivity
        ' Uses the same "Schvaľovanie" activity name that NastavCelkovyStavPripadu counts, so the
        ' new task counts as an open approval task in the next recomputation.
        EditItemAktivita = lUow.FindObject(Of tTypAktivity)(CriteriaOperator.Parse("Nazov=?", "Schvaľovanie"))
        If EditItemAktivita Is Nothing Then
            EditItemAktivita = New tTypAktivity(lUow)
            EditItemAktivita.Nazov = "Schvaľovanie"
            EditItemAktivita.PopisUloha = My.Resources.Pro_Schvalovanie_SchvalovanieZaznamov
        End If
        ActTask.PlanAktivita = EditItemAktivita
        ActTask.Pripad = Pripad
        ActTask.Prevadzka = Pripad.Prevadzka
        ActTask.Organizacia = Pripad.Organizacia
        ActTask.Kalendar = False
        ' Links the new task to the one just completed as its parent task.
        If jePoduloha Then ActTask.NadUloha = EditUloha
        ' The approval mail is sent before the commit, while the new task exists only in the unit
        ' of work.
        EditSchvalovanie.PosliMailPriSchvalovani(lUow, ActTask, False)

        ' One commit persists the new task together with any newly created status or activity and
        ' the case's changed approver.
        lUow.CommitChanges()

        Return ActTask
    End Function


#End Region

End Class
