' Handles the licence page of the parameter form: entering an activation key, storing and
' reloading spare copies of a key, sending the licence online and editing the licensed
' organization. An accepted time or full key is validated by lText_xml, and OdlozLic writes a copy
' in its own unit of work as a secondary tLicencie record, keyed by its key type. The load button
' later finds those copies and copies one back into Editobject, which is then re-marked as the
' main record. After key changes PreverujPriZmeneAkt re-validates and refreshes the key text, day
' count and info icon. Several handlers commit Editobject's session at the end.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Filtering


Partial Public Class parLicencieN
    Inherits _parEcoSun


    Private Sub BSimpleButtonNacitajLic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonNacitajLic.Click
        ' mamOdlozene is set by OdlozLic once a copy has been stored; while it is False the
        ' lookups below are skipped.
        If mamOdlozene = False Then
            Info.Vystraha(My.Resources.NastaveniaparLicencieNNemateOdlozenyZiadnyKluc)
            Exit Sub
        End If
        Dim zadOdlozenyTypKluca As eakyTypKlucaVyber = eakyTypKlucaVyber.Ziaden
        Dim Casovy As Boolean
        Dim Objasny As Boolean
        Dim lLicenciaCas As tLicencie = Nothing
        Dim lLicenciaBezCas As tLicencie = Nothing
        '************************ začiatok zistenia platných odložených kľúčov
        Dim lColl As XPCollectionSun(Of tLicencie)
        ' Only the first matching record of each key type is used; OdlozLic reuses the first match
        ' instead of adding another, so normally there is one per type.
        lColl = New XPCollectionSun(Of tLicencie)(uow,
                                CriteriaOperator.Parse("DruhZaznamu = 1 And AkyJekluc = ? ", eAkyJeKluc.Casovy))
        If lColl.Count > 0 Then lLicenciaCas = lColl.Object(0)
        If lLicenciaCas IsNot Nothing Then Casovy = True

        lColl = New XPCollectionSun(Of tLicencie)(uow,
                                CriteriaOperator.Parse("DruhZaznamu = 1 And AkyJekluc = ? ", eAkyJeKluc.PlnyKluc))
        If lColl.Count > 0 Then lLicenciaBezCas = lColl.Object(0)
        If lLicenciaBezCas IsNot Nothing Then Objasny = True

        ' The two flags are folded into one choice for the dialog; for example, only a time key
        ' stored gives Casovy, and both stored give oba.
        If Casovy And Objasny Then
            zadOdlozenyTypKluca = eakyTypKlucaVyber.oba
        ElseIf Casovy And Objasny = False Then
            zadOdlozenyTypKluca = eakyTypKlucaVyber.Casovy
        ElseIf Casovy = False And Objasny Then
            zadOdlozenyTypKluca = eakyTypKlucaVyber.Plny
        ElseIf Casovy = False And Objasny = False Then
            zadOdlozenyTypKluca = eakyTypKlucaVyber.Ziaden
        End If
        '************************ koniec zistenia platných odložených kľúčov
        If zadOdlozenyTypKluca <> eakyTypKlucaVyber.Ziaden Then
            Dim navratOdlozenyTypKluca As eakyTypKlucaVyber = eakyTypKlucaVyber.Ziaden
            ' The dialog receives both stored records and the combined availability;
            ' navratOdlozenyTypKluca is then read to see which type was picked, and nothing is
            ' loaded unless the result is OK.
            Dim Res As DialogResult = lText_xml.NacitajOdlozenuLicenciu(navratOdlozenyTypKluca, zadOdlozenyTypKluca, lLicenciaBezCas, lLicenciaCas)
            If Res = DialogResult.OK Then

                Dim lLicencia As tLicencie = Nothing
                If navratOdlozenyTypKluca = eakyTypKlucaVyber.Casovy Then
                    If lLicenciaCas Is Nothing = False Then
                        lLicencia = lLicenciaCas
                        ' Copies the stored record into Editobject, with the destination as the
                        ' first argument as in OdlozLic; the next line resets the kind so
                        ' Editobject stays the main record whatever the copy brought over.
                        DataLicencie.PrelozZObjektuDo(Editobject, lLicencia, False)
                        Editobject.DruhZaznamu = eDruhZaznamu.HlavnyZaznam
                        ' Validates without writing a record (False); a key that is no longer
                        ' valid only produces a warning, and the copied values stay in Editobject.
                        If lText_xml.OverSpravnostKluca(False) Then
                            Info.Oznam(My.Resources.NastaveniaparLicencieNOdlozenyPlatnyCasovyKlucJeNacitany)
                        Else
                            Info.Vystraha(My.Resources.NastaveniaparLicencieNOdlozenyCasovyKlucUzNieJePlatny)
                        End If
                    Else
                        Info.Vystraha(My.Resources.NastaveniaparLicencieNNebolNajdenyOdlozenyCasovyKluc)
                    End If
                ElseIf navratOdlozenyTypKluca = eakyTypKlucaVyber.Plny Then
                    If lLicenciaBezCas Is Nothing = False Then
                        lLicencia = lLicenciaBezCas
                        DataLicencie.PrelozZObjektuDo(Editobject, lLicencia, False)
                        Editobject.DruhZaznamu = eDruhZaznamu.HlavnyZaznam
                        If lText_xml.OverSpravnostKluca(False) Then
                            Info.Oznam(My.Resources.NastaveniaparLicencieNOdlozenyPlatnyPlnyKlucJeNacitany)
                        Else
                            Info.Vystraha(My.Resources.NastaveniaparLicencieNOdlozenyPlnyKlucNieJePlatny)
                        End If

                    Else
                        Info.Vystraha(My.Resources.NastaveniaparLicencieNNebolNajdenyOdlozenyPlnyKluc)
                    End If
                End If
                ' Runs after either choice, refreshing the shown key text, day count and icon from
                ' lText_xml.
                PreverujPriZmeneAkt()
            End If
        Else
            Info.Vystraha(My.Resources.NastaveniaparLicencieNNemateOdlozenyZiadnyKluc)
        End If

        If lLicenciaCas Is Nothing = False Then lLicenciaCas = Nothing
        If lLicenciaBezCas Is Nothing = False Then lLicenciaBezCas = Nothing


    End Sub

    ''' <summary>
    ''' Saves a copy of the current licence under its own UnitOfWorkEcoSun, so this commit does not
    ''' commit pending edits in the form's session. The copy is looked up by kind 1 and the entered
    ''' key type, so each key type has one slot that is overwritten on the next store.
    ''' </summary>
    Private Sub OdlozLic()

        Dim lLicen As XPCollectionSun = Nothing
        Dim llLicencia As tLicencie
        Dim UJednotka As New UnitOfWorkEcoSun(aplikaciadata)

        lLicen = New XPCollectionSun(UJednotka, GetType(tLicencie),
                                DevExpress.Data.Filtering.CriteriaOperator.Parse("[DruhZaznamu] = ? And [AkyJekluc] = ? ", 1, lText_xml.ZadanyTypKluca))

        If lLicen.Count = 0 Then
            llLicencia = New tLicencie(UJednotka)
            lLicen.Add(llLicencia)
        Else
            llLicencia = DirectCast(lLicen.Object(0), tLicencie)
        End If

        ' Editobject is marked main before its values are copied, and the copy is then re-marked
        ' secondary below.
        Editobject.DruhZaznamu = eDruhZaznamu.HlavnyZaznam

        DataLicencie.PrelozZObjektuDo(llLicencia, Editobject, False)

        llLicencia.DruhZaznamu = eDruhZaznamu.VedlajsiZaznam
        ' Key text and type come from lText_xml rather than from the copied values; AkyJekluc is
        ' what the load button filters on.
        llLicencia.TextLic = lText_xml.getLicString
        llLicencia.AkyJekluc = lText_xml.ZadanyTypKluca

        UJednotka.CommitChanges()
        ' Enables the load button right away so the stored copy can be loaded in this session.
        mamOdlozene = True
        BSimpleButtonNacitajLic.Enabled = mamOdlozene
    End Sub


    Private Sub BSimpleButtonAKMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonAKMail.Click
        ' Refreshes lText_xml's parameters from the current form before the licence string is
        ' read, as the other send and key handlers do.
        lText_xml.PrepareParam()
        Dim toLic As AktivaciaPosliLicencie = New AktivaciaPosliLicencie(parentParamForm.AplikaciaWin, lText_xml)
        toLic.LicencnyString = lText_xml.getLicString
        toLic.OnlineAktivacia()
        ' Commits Editobject's session afterwards so changes made to the licence record during
        ' activation are saved with it.
        DirectCast(Editobject.Session, UnitOfWorkEcoSun).CommitChanges()
    End Sub

    Private Sub BSimpleButtonZadajAK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonZadajAK.Click
        ' The day count is cleared first so a rejected key leaves 0 instead of the previous key's
        ' days.
        BSpinEditPocDni.EditValue = 0
        lText_xml.PrepareParam()
        If lText_xml.ZadajKluc() = True Then
            BSpinEditPocDni.EditValue = lText_xml.RecodePocDni
            ' Only time and full keys get a stored copy; other accepted types go straight to the
            ' common refresh and commit below.
            If lText_xml.ZadanyTypKluca = eAkyJeKluc.Casovy Or lText_xml.ZadanyTypKluca = eAkyJeKluc.PlnyKluc Then
                OdlozLic()
                Editobject.DruhZaznamu = eDruhZaznamu.HlavnyZaznam
                DirectCast(Editobject.Session, UnitOfWorkEcoSun).CommitChanges()
            End If
        Else
            ' Only a key recognized as unknown is reported and cleared; other failures leave the
            ' text in place.
            If lText_xml.ZadanyTypKluca = eAkyJeKluc.NeznamyKluc Then
                Info.Vystraha(My.Resources.NastaveniaparLicencieNVasZadanyKlucJeNespravny)
                BTextEditAK.Text = String.Empty
            End If
        End If
        ' Runs on every path, so even a rejected key ends with Editobject marked main, refreshed
        ' and committed.
        Editobject.DruhZaznamu = eDruhZaznamu.HlavnyZaznam
        PreverujPriZmeneAkt()
        DirectCast(Editobject.Session, UnitOfWorkEcoSun).CommitChanges()
    End Sub

    ''' <summary>
    ''' zapisZaznam is passed straight to OverSpravnostKluca; its Boolean result is ignored because
    ''' the controls are filled from TextInfo, AktivacnyKluc and RecodePocDni whichever way
    ''' validation went.
    ''' </summary>
    Private Sub OverSpravnostAkt(ByVal zapisZaznam As Boolean)
        lText_xml.OverSpravnostKluca(zapisZaznam)
        BMemoEdit11.Text = lText_xml.TextInfo
        BTextEditAK.Text = lText_xml.AktivacnyKluc
        BSpinEditPocDni.EditValue = lText_xml.RecodePocDni
    End Sub


    Private Sub BLinkLabelOrga_LinkClicked_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles BLinkLabelOrga.LinkClicked
        lText_xml.PrepareParam()
        ' Nothing happens unless licence data with an organization has been loaded.
        If lText_xml.oNacitaneDataLic Is Nothing = False Then
            If Not (lText_xml.oNacitaneDataLic.Organizacia Is Nothing) Then

                AplikaciaWin.MainForm.SpustEditOknoEditObj(lText_xml.oNacitaneDataLic.Organizacia, Nothing, parentParamForm.AplikaciaWin _
                                                       , Nothing, EditMod.eEdit, GetType(tOrganizacia), Nothing, "", Nothing, Nothing, Nothing, True)
                ' Both organization objects are re-read after the edit call before obnovOrg
                ' refreshes the page, so values cached before the edit are not shown.
                lText_xml.oNacitaneDataLic.Organizacia.Reload()
                lNastvenaOrganizacia.Reload()
                obnovOrg()
            End If
        End If
    End Sub

    Private Sub PreverujPriZmeneAkt()
        ' Skipped until the form has finished starting and outside the standard parameter-window
        ' mode, so no validation runs during setup.
        If uzNastartoval = False Then Exit Sub
        If parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            OverSpravnostAkt(False)
            mazapnutenieco()
            ' The icon follows the shared application demo flag rather than the validation result
            ' just computed.
            If aplikaciadata.SpolocneAppData.JeDemoKluc = True Then
                BSimpleButtonInfo.Image = My.Resources.demo_mod
            Else
                BSimpleButtonInfo.Image = My.Resources.LicKeyOk
            End If
        End If
    End Sub

    Private Sub BSimpleButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        parentParamForm.PrepniNod(125)
    End Sub

    Private Sub mazapnutenieco()
        Dim zapnutie As Boolean
        zapnutie = lText_xml.mamNiecoZapnute(False)
    End Sub

    Private Sub BTextEditAK_Click(sender As Object, e As EventArgs) Handles BTextEditAK.Click
        parentParamForm.ZobrazToolTip(BTextEditAK)
    End Sub

    Private Sub BSimpleButtonInfo_Click(sender As Object, e As EventArgs) Handles BSimpleButtonInfo.Click
        ' Runs the web licence check and then closes the whole parameter form.
        AplikaciaWin.MainForm.WebKontrolaLicencie(True)
        parentParamForm.Close()
    End Sub

    Private Sub BSimpleButtonAkDalsie_Click(sender As Object, e As EventArgs) Handles BSimpleButtonAkDalsie.Click
        lText_xml.PrepareParam()
        ' Same pattern as the activation e-mail: prepare, send, then commit Editobject's session.
        lText_xml.PosliLicenciu()
        DirectCast(Editobject.Session, UnitOfWorkEcoSun).CommitChanges()
    End Sub

    Private Sub BTextEditFinstatApiKluc_Validated(sender As Object, e As EventArgs) Handles BTextEditFinstatApiKluc.Validated
        NastavFinstat()
    End Sub

    Private Sub BTextEditFinstatPrivatnyKluc_Validated(sender As Object, e As EventArgs) Handles BTextEditFinstatPrivatnyKluc.Validated
        NastavFinstat()
    End Sub

    ''' <summary>
    ''' Both Finstat key fields run this on validation. With both keys filled, the Finstat option is
    ''' switched off and its checkbox locked. Clearing either key unlocks the checkbox but leaves
    ''' the option's value unchanged.
    ''' </summary>
    Private Sub NastavFinstat()
        If NastaveniaLicencie.FinstatApiKluc.IsNotEmpty And NastaveniaLicencie.FinstatPrivatnyKluc.IsNotEmpty Then
            NastaveniaLicencie.Finstat = False
            chkGrFinstat.Enabled = False
        Else
            chkGrFinstat.Enabled = True
        End If
    End Sub
End Class
