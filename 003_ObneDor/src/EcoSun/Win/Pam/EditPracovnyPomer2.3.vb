' Backs the editor for one employment relationship record (EditObjectPP) whose parent is expected
' to be a tPamKmen. BeforeSave runs the pre-save checks: it raises warnings that do not block
' saving, cancels only when the kind of employment is empty, and otherwise lets the base form
' decide. The event handlers keep dependent editors consistent. A particular RLFO kind fixes other
' fields and locks the planning calendar, the fixed-fund checkbox switches the insurance
' checkboxes between manual and computed values, and the end date enables the termination reason.
' Leaving any of several key editors re-runs the input check.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Pam
Partial Public Class EditPracovnyPomer2
    Inherits ObneDor.Fw.Win._frmEditDetail

    Public Overrides Function BeforeSave(ByVal TypSave As ObneDor.Fw.Win.SavedType) As ObneDor.Fw.Win.OdpovedPredSaved
        ' The bank account warning applies only to an existing record that has no end, an end of
        ' Date.MinValue, or an end on or after the first day of the current period (year
        ' AppRok.Rok, month Obdobie). For example, Obdobie 3 gives the first of March of that
        ' year, so an end in February yields False and no warning.
        Dim UlozObdobieOd As Boolean

        If Not EditObjectPP.NovyZaznam Then
            If Not EditObjectPP.Koniec Is Nothing Then
                If EditObjectPP.Koniec = Date.MinValue Then
                    UlozObdobieOd = True
                Else
                    UlozObdobieOd = EditObjectPP.Koniec >= New Date(CInt(EditUnitOfWork.AplikaciaData.ROT.AppRok.Rok), EditUnitOfWork.AplikaciaData.ROT.Obdobie, 1)
                End If
            Else
                UlozObdobieOd = True
            End If
        Else
            UlozObdobieOd = False
        End If

        If UlozObdobieOd Then
            ' Both the tracked old account and the current one must exist, so setting or clearing
            ' the account never warns. A differing Oid only warns and does not stop the save.
            If Not EditObjectPP.Parametre?.GetOldValue("BankovyUcet", Nothing) Is Nothing AndAlso Not EditObjectPP.Parametre.BankovyUcet Is Nothing Then
                If CType(EditObjectPP.Parametre.GetOldValue("BankovyUcet", Nothing), tBankovyUcet).Oid <> EditObjectPP.Parametre.BankovyUcet.Oid Then
                    Info.Vystraha("Zmenený bankový účet na pracovnom pomere!")
                End If
            End If
        End If
        ' An empty kind of employment is the only case that cancels here; focus returns to that
        ' editor so the user can fill it in.
        If IsDBNull(BEnumGridLookUpEditDruhPracPomeru.EditValue) Then
            Info.Vystraha("Druh pracovného pomeru musí byť zadaný !")
            BEnumGridLookUpEditDruhPracPomeru.Focus()
            Return OdpovedPredSaved.Cancel
        Else

            ' A present but empty text still only warns, and the save goes on.
            If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(BTextEditMiestoVykonuPrace.EditValue) Then
                If String.IsNullOrEmpty(BTextEditMiestoVykonuPrace.EditValue.ToString) Then
                    Info.Vystraha("Miesto výkonu práce je potrebné zadať!")
                End If
            End If

            ' If the employee or citizenship is missing, the null-propagated comparison gives
            ' Nothing, which the If treats as False. The card warning therefore appears only for
            ' new records whose citizenship code is known and differs from "703".
            If Not EditObjectPP Is Nothing AndAlso EditObjectPP.Zamestnanec?.StatObcianstvo?.StatKod <> "703" AndAlso EditObjectPP?.NovyZaznam Then
                Info.Vystraha("Je potrebné vyplniť a odoslať informačnú kartu!")
            End If

            Return MyBase.BeforeSave(TypSave)
        End If

    End Function

    Private Sub BLookUpEditDruhRLFO_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BLookUpEditDruhRLFO.EditValueChanged
        ' For this employee type, the form forces the employment kind and looks up the job kind
        ' "030" in the record's session. It clears the planning calendar both in the editor and on
        ' Parametre, so the object does not keep the old value.
        If DataSpolFun.MaHodnotu(BLookUpEditDruhRLFO.EditValue) AndAlso CType(BLookUpEditDruhRLFO.EditValue, ObneDor.EcoSun.Data.tcisDruhRLFO)?.TypZamestnancaSP = "ZECODBVZDEL" Then
            BEnumGridLookUpEditDruhPracPomeru.EditValue = enumDruhPracovnehoPomeru.RodicFingujuciakomZamestnavatel
            BLookUpEditDruhZamestnania.EditValue = EditObjectPP.Session.FindObject(Of tcisDruhZamestnania)(CriteriaOperator.Parse(String.Format("{0}=?", "DruhZamestnania"), "030"))
            BLookUpEditPlanovaciKalendar.EditValue = Nothing
            BLookUpEditPlanovaciKalendar.Enabled = False
            EditObjectPP.Parametre.PlanovaciKalendar = Nothing
        Else
            BLookUpEditPlanovaciKalendar.Enabled = True
        End If
    End Sub

    Private Sub BCheckEditFondPevne_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditFondPevne.CheckedChanged

        ' The insurance checkboxes are editable only while the fund is fixed; otherwise they are
        ' read-only and filled from the computed ranges below.
        BCheckEditZdravotne.Properties.ReadOnly = Not BCheckEditFondPevne.Checked
        BCheckEditNemocenske.Properties.ReadOnly = Not BCheckEditFondPevne.Checked
        BCheckEditStarobne.Properties.ReadOnly = Not BCheckEditFondPevne.Checked
        BCheckEditInvalidne.Properties.ReadOnly = Not BCheckEditFondPevne.Checked
        BCheckEditPoistenieVNezamestnanosti.Properties.ReadOnly = Not BCheckEditFondPevne.Checked
        BCheckEditPoistenieFinPodpory.Properties.ReadOnly = Not BCheckEditFondPevne.Checked
        BCheckEditUrazove.Properties.ReadOnly = Not BCheckEditFondPevne.Checked
        BCheckEditGarancne.Properties.ReadOnly = Not BCheckEditFondPevne.Checked
        BCheckEditRezervnyFond.Properties.ReadOnly = Not BCheckEditFondPevne.Checked


        Dim ZdravotnyStav As enumZdravotnyStav?

        ZdravotnyStav = CType(ParentObject, tPamKmen)?.PamKmenParametre?.ZdravotnyStav

        ' Recomputation needs a known health state from the parent record; without it, the
        ' checkboxes keep their current values.
        If Not BCheckEditFondPevne.Checked AndAlso Not IsNothing(ZdravotnyStav) Then

            Dim Rozsahy As VypocetMzdy
            Rozsahy = New VypocetMzdy(AplikaciaData)

            Rozsahy.NastavRozsahOdvodov(EditObjectPP, ZdravotnyStav.Value, CType(ParentObject, tPamKmen))


            BCheckEditZdravotne.Checked = Rozsahy.rozsahZP = "1"

            ' rozsahSP holds one "1"/"0" flag per position, read from index 0 to 6, so it must be
            ' at least seven characters long. For example, "1111011" checks everything except
            ' accident insurance (index 4).
            BCheckEditNemocenske.Checked = Rozsahy.rozsahSP.Substring(0, 1) = "1"
            BCheckEditStarobne.Checked = Rozsahy.rozsahSP.Substring(1, 1) = "1"
            BCheckEditInvalidne.Checked = Rozsahy.rozsahSP.Substring(2, 1) = "1"
            BCheckEditPoistenieVNezamestnanosti.Checked = Rozsahy.rozsahSP.Substring(3, 1) = "1"
            ' The financial-support insurance flag comes from the record's PoistenecPFP, not from
            ' rozsahSP.
            If EditObjectPP.PoistenecPFP Then
                BCheckEditPoistenieFinPodpory.Checked = True
            Else
                BCheckEditPoistenieFinPodpory.Checked = False
            End If
            BCheckEditUrazove.Checked = Rozsahy.rozsahSP.Substring(4, 1) = "1"
            BCheckEditGarancne.Checked = Rozsahy.rozsahSP.Substring(5, 1) = "1"
            BCheckEditRezervnyFond.Checked = Rozsahy.rozsahSP.Substring(6, 1) = "1"

            Rozsahy.Dispose()

        End If
    End Sub

    Private Sub bDateEditKoniecPP_EditValueChanged(sender As Object, e As EventArgs) Handles bDateEditKoniecPP.EditValueChanged
        ' The DBNull test runs first so that CDate is never applied to an empty editor value.
        If bDateEditKoniecPP.EditValue IsNot DBNull.Value AndAlso CDate(bDateEditKoniecPP.EditValue) <> Date.MinValue Then
            BLookUpEditXpcDovodUkoncenia.Enabled = True
        Else
            BLookUpEditXpcDovodUkoncenia.Enabled = False
        End If
    End Sub


    Private Sub BEnumGridLookUpEditDruhPracPomeru_Leave(sender As Object, e As EventArgs) Handles BEnumGridLookUpEditDruhPracPomeru.Leave, BLookUpEditDruhZamestnania.Leave,
        BLookUpEditDruhRLFO.Leave, BCheckEditVynimkaStudent.Leave, BCheckEditNepravidelnyPrijem.Leave, BCheckEditUplatnitMinimum.Leave,
        BCheckEditUplatnitBonus.Leave, BCheckEditPrispevokOdbory.Leave, BLookUpEditXpcPracovnaFunkcia.Leave, BCheckEditUplatnitOPpreZP.Leave

        ' The same handler serves every control listed above, so leaving any of them re-runs
        ' KontrolaZadaniaUdajov.
        Dim froce As Integer = Me.KontrolaZadaniaUdajov()

    End Sub


End Class
End Namespace
