' Lets the user plan an event of one of the EnumTypPlanKazualie kinds for a person, open or create
' the linked record, and keep a scheduler appointment in step with the plan. The next-step button
' first saves the plan. On first use it creates the typed record in the form's EditUnitOfWork;
' otherwise it reuses the first linked one. It then opens the matching editor dialog and copies
' that record's description into Zadanie. BeforeSave pushes the plan's fields into the appointment
' controller and reads the label, status and all-day values back, while changing the type picks a
' label by fixed id together with its color.
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.Melvavel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.UI


Namespace EcoSun.Win.Melvavel
Partial Public Class EditMelvavelPlanKazualia
    Inherits ObneDor.Fw.Win._frmEditDetail










    ''' <summary>
    ''' Checks run in order: a type other than Iné, then a person, then a type with a known record
    ''' class. t serves only as that last check, because each later branch creates its own object.
    ''' </summary>
    Private Sub BSimpleButtonDalsiKrok_Click(sender As Object, e As EventArgs) Handles BSimpleButtonDalsiKrok.Click
        If EditPlanKazualia.TypKazualie = EnumTypPlanKazualie.Iné Then
            Info.Vystraha("Vyberte si typ kazuálie.")
            Return
        End If


        Dim t As Type = Nothing
        Dim ks As XPObjectObneDor = Nothing
        Dim es As _frmEditDetail = Nothing
        Select Case EditPlanKazualia.TypKazualie

            Case EnumTypPlanKazualie.Krst
                t = GetType(tMelvavelKrst)
                Exit Select

            Case EnumTypPlanKazualie.Konfirmácia
                t = GetType(tMelvavelKonfirmacia)
                Exit Select

            Case EnumTypPlanKazualie.Sobáš
                t = GetType(tMelvavelSobase)
                Exit Select

            Case EnumTypPlanKazualie.Pohreb
                t = GetType(tMelvavelPohreb)
                Exit Select
        End Select
        Dim JeToSobas As Boolean = False
        If EditPlanKazualia.Osoba Is Nothing Then
            Info.Vystraha("Vyberte si osobu pre danú kauzaliu")
            Return
        End If
        Dim dennik As Boolean = False
        If t Is Nothing Then
            Info.Vystraha("Nepodporovany typ pre planovanie.")
            Return
        End If

        ' The plan is saved before any linked record is created or opened, and only when every
        ' check above has passed.
        MyBase.Save(SavedType.Ulozenie)

        ' A record is created when the form is in NEW mode or the plan has none linked yet. Later
        ' clicks on an existing plan open the first entry of Kazualie instead of creating another.
        If EditMod = EditMod.NEW Or EditPlanKazualia.Kazualie.Count = 0 Then
            ' Marks that the record was created in this call. When an existing wedding is opened,
            ' this stays False and EditMelvavelSobas is used.
            dennik = True
            Select Case EditPlanKazualia.TypKazualie

                Case EnumTypPlanKazualie.Krst
                    ' Each non-wedding branch creates the record in EditUnitOfWork, copies Termin,
                    ' Osoba and CirkZbor from the plan, and calls ZapisPriNovom before the commit
                    ' further down.
                    ks = New tMelvavelKrst(EditUnitOfWork)
                    Dim krst = DirectCast(ks, tMelvavelKrst)
                    krst.DatumKrstu = EditPlanKazualia.Termin
                    krst.Osoba = EditPlanKazualia.Osoba
                    krst.CirkZbor = EditPlanKazualia.CirkZbor
                    krst.ZapisPriNovom()
                    Exit Select

                Case EnumTypPlanKazualie.Konfirmácia
                    t = GetType(tMelvavelKonfirmacia)
                    ks = New tMelvavelKonfirmacia(EditUnitOfWork)
                    Dim konfir = DirectCast(ks, tMelvavelKonfirmacia)
                    konfir.Osoba = EditPlanKazualia.Osoba
                    konfir.DatumKonfirmacie = EditPlanKazualia.Termin
                    konfir.CirkZbor = EditPlanKazualia.CirkZbor
                    konfir.ZapisPriNovom()
                    Exit Select

                Case EnumTypPlanKazualie.Sobáš
                    t = GetType(tMelvavelSobase)
                    ' The wedding is not built here. EditVyberSobasiacich opens in NEW mode with
                    ' Commit set and the plan's person as ParentObject, and ks is still Nothing
                    ' when it is passed as EditObject.
                    es = New EditVyberSobasiacich(New EditDetailParametre With {
                                                  .EditObjectType = GetType(tMelvavelSobase),
                                                  .Commit = True,
                                                  .EditObject = ks,
                                                  .AplikaciaWin = AplikaciaWin,
                                                  .EditMod = EditMod.NEW,
                                                  .Uow = EditUnitOfWork,
                                                  .PanelGrid = Nothing,
                                                  .PomocnyObjekt = Nothing, .VolalRodic = True, .ParentObject = EditPlanKazualia.Osoba})
                    If EditPlanKazualia.CirkZbor IsNot Nothing Then
                        ' CirkZbor is looked up by Oid in the dialog's own unit of work, so the
                        ' assigned object belongs to the same session as the wedding it is set on.
                        DirectCast(es.EditObject, tMelvavelSobase).CirkZbor = DirectCast(es.EditUnitOfWork.FindObject(GetType(tCirkevnyZbor), CriteriaOperator.Parse("Oid = ?", EditPlanKazualia.CirkZbor.Oid)), tCirkevnyZbor)

                    End If
                    If es.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        ' On OK the tMelvavelSobase is fetched by Oid into this form's
                        ' EditUnitOfWork, and its Sobas becomes the linked record. On any other
                        ' result ks stays Nothing.
                        ks = DirectCast(EditUnitOfWork.FindObject(GetType(tMelvavelSobase), CriteriaOperator.Parse("Oid = ?", es.EditObject.Oid)), tMelvavelSobase).Sobas
                    End If
                    EditPlanKazualia.Zadanie = DirectCast(ks, tMelvavelSobas).dajpopis()
                    ' Setting this skips the second editor below, since the selection dialog has
                    ' already served as the editor for a new wedding.
                    JeToSobas = True
                    Exit Select

                Case EnumTypPlanKazualie.Pohreb
                    t = GetType(tMelvavelPohreb)
                    ks = New tMelvavelPohreb(EditUnitOfWork)
                    Dim pohreb = DirectCast(ks, tMelvavelPohreb)
                    pohreb.DatumPohrebu = EditPlanKazualia.Termin
                    pohreb.Osoba = EditPlanKazualia.Osoba
                    pohreb.CirkZbor = EditPlanKazualia.CirkZbor
                    pohreb.ZapisPriNovom()
                    Exit Select
            End Select
            If ks IsNot Nothing Then
                If (EditPlanKazualia.TypKazualie <> EnumTypPlanKazualie.Sobáš) Then
                    ' A wedding is not committed here because its dialog ran with Commit set. The
                    ' other kinds are committed through the session that owns the new object
                    ' before they are linked to the plan.
                    DirectCast(ks.Session, UnitOfWorkSelneRix).CommitChanges()
                End If
                EditPlanKazualia.Kazualie.Add(ks)

            End If

        Else
            ks = DirectCast(EditPlanKazualia.Kazualie(0), XPObjectObneDor)
        End If

        If JeToSobas = False Then
            ' The editor shares EditUnitOfWork in EDIT mode with Commit False, so its changes stay
            ' in this form's session rather than being committed by the editor.
            Dim detailParametre = New EditDetailParametre With {
                .EditObjectType = ks.GetType(),
                .EditObject = CType(ks, XPObjectObneDor),
                .Commit = False,
                .AplikaciaWin = AplikaciaWin,
                .EditMod = EditMod.EDIT,
                .Uow = EditUnitOfWork,
                .PanelGrid = Nothing,
                .PomocnyObjekt = Nothing, .VolalRodic = True
                }

            Select Case EditPlanKazualia.TypKazualie

                Case EnumTypPlanKazualie.Krst
                    es = New EditMelvavelKrst(detailParametre)
                    Exit Select

                Case EnumTypPlanKazualie.Konfirmácia
                    es = New EditMelvavelKonfirmacia(detailParametre)
                    Exit Select

                Case EnumTypPlanKazualie.Sobáš
                    ' A new wedding never reaches this point because JeToSobas is True, so this
                    ' branch runs only for an existing plan, where dennik is False.
                    If dennik = False Then
                        es = New EditMelvavelSobas(detailParametre)
                    End If
                    Exit Select
                Case EnumTypPlanKazualie.Pohreb
                    es = New EditMelvavelPohreb(detailParametre)
                    Exit Select
            End Select

            es.ShowDialog()
            ' The type and person lookups are disabled only after this editor pass. The
            ' new-wedding path leaves them enabled.
            BEnumGridLookUpEditTypKazualie.Enabled = False
            BSearchLookUpEditXnoOsoba.Enabled = False
        End If

        ' Zadanie is refreshed from the record the last dialog held, so edits made in the editor
        ' reach the plan. For a new wedding this overwrites the value set earlier from the same
        ' wedding.
        Select Case EditPlanKazualia.TypKazualie

            Case EnumTypPlanKazualie.Krst
                EditPlanKazualia.Zadanie = DirectCast(es.EditObject, tMelvavelKrst).dajpopis()
                Exit Select

            Case EnumTypPlanKazualie.Konfirmácia
                EditPlanKazualia.Zadanie = DirectCast(es.EditObject, tMelvavelKonfirmacia).dajpopis()
                Exit Select

            Case EnumTypPlanKazualie.Sobáš
                ' EditMelvavelSobas edits a tMelvavelSobas, while the selection dialog edits a tMelvavelSobase.
                ' The description is taken from whichever one the editor holds.
                If TypeOf es.EditObject Is tMelvavelSobas = True Then
                    EditPlanKazualia.Zadanie = DirectCast(es.EditObject, tMelvavelSobas).dajpopis()
                Else
                    EditPlanKazualia.Zadanie = DirectCast(es.EditObject, tMelvavelSobase).Sobas.dajpopis()
                End If

                Exit Select
            Case EnumTypPlanKazualie.Pohreb
                EditPlanKazualia.Zadanie = DirectCast(es.EditObject, tMelvavelPohreb).dajpopis()
                Exit Select
        End Select
    End Sub

    ''' <summary>
    ''' Returning Nezapisat stops the save when the appointment controller reports an unresolved
    ''' conflict. Without a controller the plan is saved with no appointment sync.
    ''' </summary>
    Public Overrides Function BeforeSave(ByVal TypSave As SavedType) As OdpovedPredSaved

        If controller IsNot Nothing Then
            If controller.IsConflictResolved() = False Then
                Return OdpovedPredSaved.Nezapisat
            End If


            ' Zadanie becomes the subject and Termin to TerminDo the span. Zodpovedny's Oid is
            ' used as the resource only when a person is set; otherwise the controller keeps its
            ' previous resource.
            controller.Subject = EditPlanKazualia.Zadanie
            controller.SetStatus(edStatus.AppointmentStatus)
            controller.SetLabel(edLabel.AppointmentLabel)

            If EditPlanKazualia.Zodpovedny IsNot Nothing Then
                controller.ResourceId = EditPlanKazualia.Zodpovedny.Oid
            End If
            controller.Location = bTextEditMiesto.Text
            controller.Description = BMemoEditPopisSchodzky.Text
            controller.Start = EditPlanKazualia.Termin
            controller.End = EditPlanKazualia.TerminDo
            controller.AllDay = BCheckEditCelodenna.Checked


            ' Label, status and all-day are read back from the controller, so the plan stores the
            ' keys the appointment ended up with.
            EditPlanKazualia.Label = controller.LabelKey
            EditPlanKazualia.StavSchodzky = controller.StatusKey
            EditPlanKazualia.CelyDen = controller.AllDay
        End If

        Return OdpovedPredSaved.Zapisat
    End Function

    ''' <summary>
    ''' Does nothing until the scheduler control and its Storage exist, so the color is applied only
    ''' once the calendar has been activated.
    ''' </summary>
    Private Sub NastavFarbickyApointmentu()
        If control IsNot Nothing Then

            If control.Storage IsNot Nothing Then
                Dim nov As AppointmentLabel = Nothing


                ' Each type maps to a fixed label id, from 0 for Iné up to 4 for Pohreb; for
                ' example, Sobáš takes label 3. That label's color is stored on the plan in Farba,
                ' and the label is shown in edLabel.
                Select Case EditPlanKazualia.TypKazualie
                    Case EnumTypPlanKazualie.Iné
                        nov = control.Storage.Appointments.Labels.GetById(0)
                        Exit Select
                    Case EnumTypPlanKazualie.Krst
                        nov = control.Storage.Appointments.Labels.GetById(1)
                        Exit Select
                    Case EnumTypPlanKazualie.Konfirmácia
                        nov = control.Storage.Appointments.Labels.GetById(2)
                        Exit Select
                    Case EnumTypPlanKazualie.Sobáš
                        nov = control.Storage.Appointments.Labels.GetById(3)
                        Exit Select
                    Case EnumTypPlanKazualie.Pohreb
                        nov = control.Storage.Appointments.Labels.GetById(4)
                        Exit Select
                End Select
                EditPlanKazualia.Farba = nov.Color
                edLabel.AppointmentLabel = nov
            End If
        End If
    End Sub

    Private Sub BEnumGridLookUpEditTypKazualie_EditValueChanged(sender As Object, e As EventArgs) Handles BEnumGridLookUpEditTypKazualie.EditValueChanged
        ' The TypeOf check ignores a cleared or non-enum value, leaving TypKazualie and the label
        ' untouched.
        If TypeOf BEnumGridLookUpEditTypKazualie.EditValue Is EnumTypPlanKazualie Then
            EditPlanKazualia.TypKazualie = CType(BEnumGridLookUpEditTypKazualie.EditValue, EnumTypPlanKazualie)

            NastavFarbickyApointmentu()
        End If
    End Sub

    Private Sub BCheckEditKalendar_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditKalendar.CheckedChanged
        ' The scheduler control is activated lazily on the first tick. Unticking, or ticking again
        ' once control exists, changes nothing.
        If BCheckEditKalendar.Checked Then
            If control Is Nothing Then
                ActivateSchedulerControl()
            End If

        End If
    End Sub
End Class
End Namespace
