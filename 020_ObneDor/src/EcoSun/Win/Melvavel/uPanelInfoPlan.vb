' Shows a church rite record's planned start, end and all-day flag in date and time editors, and
' lets the user edit that plan in a separate dialog. Nabinduj runs first: it binds the editors to
' the edited object's Plan, but only if a plan already exists. Clicking the next-step button
' builds a plan if none exists and fills it from the rite record. It then opens the plan editor in
' the same unit of work. When that dialog returns OK, the plan's values are copied back into the
' editors.
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data.Melvavel
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Namespace EcoSun.Win.Melvavel
Public Class uPanelInfoPlan
    Inherits uPanelInfo

#Region "Overrides"
    Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    ' Nabinduje ovladacie prvky
    Public Overrides Sub Nabinduj(ByVal lofrmEditDetail As Fw.Win._frmEditDetail, ByVal lxpobject As String, luPanelInfoParametre As uPanelInfoParametre)
        MyBase.Nabinduj(lofrmEditDetail, lxpobject, luPanelInfoParametre)
        ' Binding uses a path through Plan, so it is attempted only when Plan is already set;
        ' otherwise the editors stay unbound until the click handler fills them.
        If lofrmEditDetail.EditObject.GetMemberValue(lxpobject & "Plan") IsNot Nothing Then
            lofrmEditDetail.BindXpoDateEdit(Me.BDateEditZaciatok, lxpobject & "Plan.Termin")
            lofrmEditDetail.BindXpoTextEdit(BTimeEditZaciatok, lxpobject & "Plan.Termin")
            lofrmEditDetail.BindXpoDateEdit(Me.BDateEditKoniec, lxpobject & "Plan.TerminDo")
            lofrmEditDetail.BindXpoTextEdit(BTimeEditKoniec, lxpobject & "Plan.TerminDo")
            lofrmEditDetail.BindXpoCheckEdit(Me.BCheckEditCelodenna, lxpobject & "Plan.CelyDen")
        End If

        ' The "t" mask is the short time pattern, so these editors show and accept only the time
        ' part of the same Termin and TerminDo values that the date editors show.
        BTimeEditZaciatok.Properties.Mask.EditMask = "t"
        BTimeEditKoniec.Properties.Mask.EditMask = "t"

        ' Ak je otvoreny z rodica vypneme potvrdzovacie tlacitko
        If lofrmEditDetail.EditParametre.VolalRodic Then
            BSimpleButtonDalsiKrok.Enabled = False
        End If
    End Sub

#End Region
    Private Sub BSimpleButtonDalsiKrok_Click(sender As Object, e As EventArgs) Handles BSimpleButtonDalsiKrok.Click
        ' The edited object must be a rite record, or this conversion fails at run time.
        Dim lMelvavelKazualia As tMelvavelKazualia = ofrmEditDetail.EditObject
        Dim lMelvavelPlanKazualie As tMelvavelPlanKazualii = lMelvavelKazualia.Plan
        If lMelvavelPlanKazualie Is Nothing Then
            ' The new plan is created in the form's unit of work, so it is saved or discarded
            ' together with the rite record.
            lMelvavelPlanKazualie = New tMelvavelPlanKazualii(ofrmEditDetail.EditUnitOfWork)
            lMelvavelPlanKazualie.Kalendar = True
            lMelvavelPlanKazualie.Kazualie.Add(lMelvavelKazualia)
            lMelvavelPlanKazualie.Termin = lMelvavelKazualia.dajdatum
            lMelvavelPlanKazualie.Zadanie = lMelvavelKazualia.dajpopis
            lMelvavelPlanKazualie.CirkZbor = lMelvavelKazualia.CirkZbor
            lMelvavelPlanKazualie.TypKazualie = lMelvavelKazualia.TypKazualie
            ' The person and place are copied by rite type. For a wedding the groom becomes the
            ' person. Any other type leaves both unset.
            If lMelvavelKazualia.TypKazualie = EnumTypKazualie.Krst Then
                lMelvavelPlanKazualie.Osoba = CType(lMelvavelKazualia, tMelvavelKrst).Osoba
                lMelvavelPlanKazualie.MiestoKazualie = CType(lMelvavelKazualia, tMelvavelKrst).MiestoKrstu
            ElseIf lMelvavelKazualia.TypKazualie = EnumTypKazualie.Konfirmácia Then
                lMelvavelPlanKazualie.Osoba = CType(lMelvavelKazualia, tMelvavelKonfirmacia).Osoba
                lMelvavelPlanKazualie.MiestoKazualie = CType(lMelvavelKazualia, tMelvavelKonfirmacia).MiestoKonfirmacie
            ElseIf lMelvavelKazualia.TypKazualie = EnumTypKazualie.Sobáš Then
                lMelvavelPlanKazualie.Osoba = CType(lMelvavelKazualia, tMelvavelSobas).Zenich
                lMelvavelPlanKazualie.MiestoKazualie = CType(lMelvavelKazualia, tMelvavelSobas).MiestoSobasa
            ElseIf lMelvavelKazualia.TypKazualie = EnumTypKazualie.Pohreb Then
                lMelvavelPlanKazualie.Osoba = CType(lMelvavelKazualia, tMelvavelPohreb).Osoba
                lMelvavelPlanKazualie.MiestoKazualie = CType(lMelvavelKazualia, tMelvavelPohreb).MiestoPohrebu
            End If
            lMelvavelKazualia.Plan = lMelvavelPlanKazualie
        End If
        Dim lEdp As New Fw.Win.EditDetailParametre
        lEdp.EditObjectType = GetType(tMelvavelPlanKazualii)
        ' The dialog must not commit, so the new plan stays pending in the shared unit of work.
        lEdp.Commit = False ' Aby sa len tak zbuznovalo nemame commitovat
        lEdp.EditObject = lMelvavelPlanKazualie
        lEdp.AplikaciaWin = ofrmEditDetail.AplikaciaWin
        lEdp.EditMod = Fw.Win.EditMod.Update
        lEdp.Uow = ofrmEditDetail.EditUnitOfWork
        lEdp.PanelGrid = Nothing
        ' This makes the plan dialog run as if opened from a parent form, as Nabinduj checks
        ' through VolalRodic.
        lEdp.VolalRodic = True
        lEdp.PomocnyObjekt = Nothing
        Dim lP1 As New EditMelvavelPlanKazualia(lEdp)
        If lP1.ShowDialog() = DialogResult.OK Then
            ' The editors are set by hand because a plan created in this click was never bound in
            ' Nabinduj.
            BDateEditZaciatok.EditValue = lMelvavelKazualia.Plan.Termin
            BTimeEditZaciatok.EditValue = lMelvavelKazualia.Plan.Termin
            BDateEditKoniec.EditValue = lMelvavelKazualia.Plan.TerminDo
            BTimeEditKoniec.EditValue = lMelvavelKazualia.Plan.TerminDo
            BCheckEditCelodenna.EditValue = lMelvavelKazualia.Plan.CelyDen

        End If
    End Sub
End Class
End Namespace
