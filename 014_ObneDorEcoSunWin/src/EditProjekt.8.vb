' Prepares a project record for saving and drives several of its edit-form controls. BeforeSave
' behaves differently depending on the Telvinor and CC flags in SpolocneAppData. Under Telvinor it
' builds a number from the contact source, the year and a four-character counter. Under CC it
' fills the number, sets the state and sends pending approval mails, and in every case it then
' refreshes the parent grid. Other handlers derive a sub-project number from the chosen parent,
' open linked CRM documents in a dialog or grid, and set the initial focus.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class EditProjekt
    Inherits _frmEditDetail

    ''' <summary>
    ''' Returns Yes on every path, so the save always proceeds once the flag-specific steps have
    ''' run.
    ''' </summary>
    Public Overrides Function BeforeSave(TypSave As SavedType) As OdpovedPredSaved

        Dim Rok As String
        Dim Zdroj As String
        Dim lZdroj As tZdrojKontaktu
        Dim CisloPop As String


        If AplikaciaData.SpolocneAppData.Telvinor Then
            If Not MaHodnotu(BTextEditCislo.EditValue) Then
                CisloPop = String.Empty
                '/pravidlo OP:ZdrojKontaktu_ rrCisloCitace \ / "OP" + ZdrojKontaktu + Rok + CisloCitaca
                If MaHodnotu(BDateEditDatumVytvorenia.EditValue) AndAlso BDateEditDatumVytvorenia.EditValue <> DateTime.MinValue Then
                    ' A creation date equal to DateTime.MinValue is treated as missing, and the
                    ' current year is used instead.
                    Rok = CDate(BDateEditDatumVytvorenia.EditValue).Year.ToString
                Else
                    Rok = Now.Year.ToString
                End If

                ' Keeps the last two digits of a four-digit year, so 2024 becomes "24".
                Rok = Rok.Substring(2)

                If MaHodnotu(BLookUpEditXpcZdrojKontaktu.EditValue) Then
                    lZdroj = CType(BLookUpEditXpcZdrojKontaktu.EditValue, tZdrojKontaktu)
                    If lZdroj IsNot Nothing Then
                        ' If no contact source is selected, CisloPop stays empty and the prefix is
                        ' just "OP".
                        CisloPop = lZdroj.Cislo
                    End If
                End If

                Zdroj = String.Empty
                Zdroj = GetMaxFieldValueByPrefix(GetType(tPripad), "CisloSort", "OP" + CisloPop, AplikaciaData, 4)
                ' Only the last four characters of the returned value are kept, so that value must
                ' be at least four characters long or Substring throws.
                Zdroj = Zdroj.Substring(Len(Zdroj) - 4, 4)

                ' For source number "K", year "24" and a value ending in "0007", the result is
                ' "OPK240007".
                EditObjectProjekt.Cislo = "OP" + CisloPop + Rok + Zdroj
                ' Writing the number back to the editor shows it, and a later BeforeSave then
                ' skips generation because the field has a value.
                Me.BTextEditCislo.EditValue = EditObjectProjekt.Cislo


            End If

        End If

        Dim lStavPripadu As tStavPripadu
        If AplikaciaData.SpolocneAppData.CC Then
            ' A number is filled only when the user has left the field empty.
            If Not MaHodnotu(BTextEditCislo.EditValue) Then NastavCisloDokladu()

            If MaHodnotu(BLookUpKategoria.EditValue) AndAlso MaHodnotu(BLookUpPodkategoria.EditValue) Then
                ' The state is looked up by its text, and if none exists a new one is created in
                ' the same unit of work, so it is saved together with the project.
                lStavPripadu = EditUnitOfWork.FindObject(Of tStavPripadu)(CriteriaOperator.Parse("Stav=?", "Spracované"))
                If lStavPripadu Is Nothing Then
                    lStavPripadu = New tStavPripadu(EditUnitOfWork)
                    lStavPripadu.Stav = "Spracované"
                End If

                ' This runs only when both category and subcategory are selected.
                EditObjectProjekt.Stav = lStavPripadu

            End If


            If posliMailNovaSablona Then
                For Each Uloha As tUloha In ulohyMail
                    EditSchvalovanie.PosliMailPriSchvalovani(EditUnitOfWork, Uloha, False)
                Next
                ' Clearing the flag stops a repeated save from sending the same mails again.
                posliMailNovaSablona = False
            End If


        End If

        Try
            ParentPanel?.RefreshGrid()
        Catch ex As Exception
            'pri načítaní pop up okna sa neaktualizuje grid v mainform
        End Try

        Return OdpovedPredSaved.Yes '/ Napriklad zapojenie Spolocneho dialogu na otazky ano, nie, Da sa uplatnit aj ze hned ulozi prip napr ak je to Yes

    End Function

    Private Sub BGridLookUpEditNadProjekt_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditNadProjekt.EditValueChanged


        Dim lNadradenyPripad As tPripad
        Dim pom As Integer = 1

        ' Changes are ignored unless bolLoad is set.
        If Not bolLoad Then Exit Sub

        If AplikaciaData.SpolocneAppData.Brarotor Then
            If MaHodnotu(BGridLookUpEditNadProjekt.EditValue) Then
                lNadradenyPripad = CType(BGridLookUpEditNadProjekt.EditValue, tPripad)
                If lNadradenyPripad.PodPripady IsNot Nothing Then
                    If lNadradenyPripad.PodPripady.Count > 0 Then
                        ' The suffix is one past the current number of sub-cases, so a parent with
                        ' three sub-cases yields "_4". A parent with none, or with Nothing, yields
                        ' "_1".
                        pom = lNadradenyPripad.PodPripady.Count + 1
                    End If
                End If

                EditObjectProjekt.Pripad = CType(BGridLookUpEditNadProjekt.EditValue, tPripad)
                EditObjectProjekt.Cislo = lNadradenyPripad.Cislo & "_" & pom.ToString
                Me.BTextEditCislo.EditValue = EditObjectProjekt.Cislo
            End If

        End If

    End Sub

    Private Sub BGridLookUpEditVendor_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditVendor.EditValueChanged


        NastavLookupyPodlaOrganizacie()

    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonExtFA.Click
        dajExterDoklady(DruhDokladuCrm.FA)
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButtonExtObj.Click
        dajExterDoklady(DruhDokladuCrm.obj)
    End Sub

    Private Sub dajExterDoklady(lDruhDokladuCrm As DruhDokladuCrm)
        Dim p As EditDetailParametre
        Dim prip As tPripad

        ' For a new or copied project, the document editor shares this form's unit of work with
        ' Commit off, so its changes stay pending with the project.
        If EditMod = EditMod.EditNew Or NovyCopy Then ' EditNew
            p = New EditDetailParametre()
            p.EditMod = EditMod.EditNew
            If lDruhDokladuCrm = DruhDokladuCrm.FA Then
                p.EditObjectType = GetType(tDokladyCrmExt)
            Else
                p.EditObjectType = GetType(tDokladyCrmObj)
            End If

            p.Commit = False
            p.AplikaciaWin = AplikaciaWin
            p.Uow = EditUnitOfWork
            p.ParentObject = EditObject

            Dim EditEmptyObjectID As System.Guid = System.Guid.Empty

            ' An empty Oid on the edited object is replaced with a fresh Guid before the object is
            ' passed as ParentObject.
            If EditEmptyObjectID.Equals(EditObject.Oid) Then
                EditObject.Oid = System.Guid.NewGuid
            End If

            Dim FrmEditDPS As EditDokladCrm = New EditDokladCrm(p)

            Dim lDialogResult As DialogResult
            lDialogResult = FrmEditDPS.ShowDialog()
            If lDialogResult = DialogResult.OK Then

            End If

        Else
            ' For an existing project, a grid is opened listing only documents whose Pripad equals
            ' this project's Oid.
            prip = CType(EditObject, tPripad)
            If prip Is Nothing Then Exit Sub

            Dim par As New GridFormParametre

            par.Criteria = CriteriaOperator.Parse(String.Format("{0} = ?", "Pripad"), prip.Oid)
            par.PomocnyObjekt = prip
            Dim gl As GridDokladyCrm = Nothing
            If lDruhDokladuCrm = DruhDokladuCrm.FA Then
                gl = New GridDokladyCrmExterne(AplikaciaWin, par)
            Else
                gl = New GridDokladyCrmObjednavky(AplikaciaWin, par)
            End If

            If gl IsNot Nothing Then gl.ShowDialog()

        End If

    End Sub

    Private Sub EditProjekt_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' New records start focused on BTextEditPopis, and existing ones on BCalcEditPercenta.
        If EditMod = EditMod.EditNew Then
            ActiveControl = BTextEditPopis
        Else
            ActiveControl = BCalcEditPercenta
        End If

    End Sub

End Class
