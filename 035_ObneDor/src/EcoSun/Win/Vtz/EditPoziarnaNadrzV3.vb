' Edit form for a fire tank record, a tVtzPoziarnaNadrz that is handled as a tZariadenie.
' InitProperties binds the form's editors and the embedded technical-parameter control to fields
' of EditObject, and SetGridPanels attaches child grids to its collections. On load, a new record
' is pre-filled with a group, organization, location and inspection definitions copied from the
' catalog. Changing the organization or operation re-filters the dependent lookups and rebuilds
' the window title. The main image can be replaced, and the change is rolled back if the old image
' cannot be deleted.
Imports ObneDor.Fw.Base
Imports System.Windows.Forms
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraLayout
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Win
Imports DevExpress.Utils

Namespace EcoSun.Win.Vtz
    Partial Public Class EditPoziarnaNadrzV3
        Inherits EditZariadenieBase

        ''' <summary>
        ''' Marks the edited equipment as kind Nadrz and then binds every editor. The group,
        ''' measurement-type and, later, definition queries all filter on this same kind.
        ''' </summary>
        Private Sub InitProperties()
            CType(EditObject, tZariadenie).DruhVtz = EnumDruhVTZ.Nadrz
            oPomocnyObjekt = EnumDruhVTZ.Nadrz
            InicializujNahladObrazkaZariadenia()
            ' The evidence-number editor is initialised with the unit of work, the tank type and
            ' the property name before it is bound like the other text editors.
            BTextEditEvidCislo.Init(EditUnitOfWork, GetType(tVtzPoziarnaNadrz), tZariadenie.Fields.EvidencneCislo.PropertyName)
            BindXpoTextEdit(BTextEditEvidCislo, tZariadenie.Fields.EvidencneCislo.PropertyName)
            BindXpoTextEdit(BTextEditVyrobneCislo, tZariadenie.Fields.SerioveCislo.PropertyName)
            BindXpoTextEdit(BTextUmiestnenie2, tZariadenie.Fields.UmiestnenieText.PropertyName)
            BindXpoRtfPanel(RtFpanel1, tZariadenie.Fields.Poznamka.PropertyName)
            BindXpoGridLookup(BGridLookUpEditXnoOrganizacia, tOrganizacia.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)), tZariadenie.Fields.Organizacia.PropertyName & "!", {tOrganizacia.Fields.Nazov.PropertyName, tOrganizaciaBase.Fields.PostovaAdresa.PropertyName}, 0)
            ' Visibility of the operation lookup follows the application setting
            ' "CrmModulyPrevadzky". The load handler later calls SkryLayoutItem with this editor
            ' and its layout item.
            BGridLookUpEditXnoPrevadzka.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyPrevadzky")
            BindXpoGridLookup(BGridLookUpEditXnoPrevadzka, tPrevadzka.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka)), tZariadenie.Fields.Prevadzka.PropertyName & "!", {tPrevadzka.Fields.Nazov.PropertyName}, 0)
            BindXpoTextEdit(BTextEditNazov, tZariadenie.Fields.Nazov.PropertyName)
            BindXpoLookup(BLookUpEditXnoUmiestnenie, tUmiestnenie.Fields.Popis.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tUmiestnenie)), "UmiestnenieObjekt!", {tUmiestnenie.Fields.Popis.PropertyName})
            ' Only groups whose DruhVtz equals Nadrz are offered. The measurement types on the
            ' next line use the same filter.
            BindXpoLookup(BLookUpEditXnoSkupinaDruh, tSkupinaVtz.Fields.SkupinaKod.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tSkupinaVtz), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Nadrz)), tZariadenie.Fields.Skupina.PropertyName & "!", {tSkupinaVtz.Fields.SkupinaKod.PropertyName, tSkupinaVtz.Fields.SkupinaNazov.PropertyName})
            BindXpoLookup(BLookUpEditXnoDruhMerania, tDruhMerania.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tDruhMerania), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Nadrz)), tZariadenie.Fields.DruhMerania.PropertyName & "!", {tDruhMerania.Fields.Nazov.PropertyName})

            ' The technical-parameter user control has no bindings of its own. Its editors are
            ' bound here to fields of the same EditObject, some declared on tZariadenie and some
            ' on tVtzPoziarnaNadrz.
            BindXpoTextEdit(TechParamPoziadnyUzaverV31.BTextPoznamkaZariadenia, tZariadenie.Fields.PoznamkaZariadenia.PropertyName)
            BindXpoTextEdit(TechParamPoziadnyUzaverV31.BDateEditDatumZaradenia, tZariadenie.Fields.DatumZaradenia.PropertyName)
            BindXpoTextEdit(TechParamPoziadnyUzaverV31.BDateEditDatumVyroby, tZariadenie.Fields.DatumVyroby.PropertyName)
            BindXpoLookup(TechParamPoziadnyUzaverV31.BLookUpEditXnoZodpovedny, tUzivatel.Fields.LoginMeno.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tUzivatel)), tZariadenie.Fields.Technik.PropertyName & "!", {tUzivatel.Fields.LoginMeno.PropertyName, tUzivatel.Fields.Priezvisko.PropertyName, tUzivatel.Fields.Meno.PropertyName})
            BindXpoGridLookup(TechParamPoziadnyUzaverV31.BGridLookUpEditXnoVyrobca, tCisVyrobca.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tCisVyrobca)), tZariadenie.Fields.VyrobcaZariadeni.PropertyName & "!", {tCisVyrobca.Fields.Nazov.PropertyName}, 0)
            BindXpoLookup(TechParamPoziadnyUzaverV31.BLookUpEditXnoStav, tStavZariadenia.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tStavZariadenia)), tZariadenie.Fields.Stav.PropertyName & "!", {tStavZariadenia.Fields.Nazov.PropertyName})
            BindXpoTextEdit(TechParamPoziadnyUzaverV31.BTextEditPopisStavu, tVtzPoziarnaNadrz.Fields.PopisStavu.PropertyName)
            BindXpoCheckEdit(TechParamPoziadnyUzaverV31.BCheckEditVyhovujePrevadzke, tVtzPoziarnaNadrz.Fields.VyhovujePrevadzke.PropertyName)
            SetGridPanels()

        End Sub

        ''' <summary>
        ''' Connects each child grid to a collection of EditObject. Only the definition and
        ''' inspection grids get an editor form type; the others pass Nothing. The defect grid uses
        ''' a shorter overload without a property name.
        ''' </summary>
        Friend Sub SetGridPanels()
            UPanelGridDefiniciaPrehliadok.InitAsChildEdit(EditObject, tVtzPoziarnaNadrz.Fields.DefiniciePrehliadok.PropertyName, GetType(EditDefiniciaPrehliadky), AplikaciaWin, True, Nothing, True)
            ' The definition grid hides its revision-report and unlock bar buttons.
            UPanelGridDefiniciaPrehliadok.BarButtonReviznaSprava.Visibility = BarItemVisibility.Never
            UPanelGridDefiniciaPrehliadok.BarButtonItemUnlock.Visibility = BarItemVisibility.Never
            ' DC_Postfix is assigned before InitAsChildEdit is called on the inspection grid.
            UPanelGridPrehliadky1.DC_Postfix = "Polozky"
            UPanelGridPrehliadky1.InitAsChildEdit(EditObject, tVtzPoziarnaNadrz.Fields.Prehliadky.PropertyName, GetType(EditPrehliadka), AplikaciaWin, True, Nothing, True)
            UPanelGridPorucha.InitAsChildEdit(EditObject, tVtzPoziarnaNadrz.Fields.Poruchy.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
            UPanelGridFilePrilohy.InitAsChildEdit(EditObject, tVtzPoziarnaNadrz.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
            UPanelGridNedostatky.InitAsChildEdit(EditObject, AplikaciaWin)
            UPanelGridPolozkyZariadenia1.InitAsChildEdit(EditObject, tVtzPoziarnaNadrz.Fields.Polozky.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
            UPanelGridZoznamDokumetnacie1.InitAsChildEdit(EditObject, tVtzPoziarnaNadrz.Fields.ZoznamDokumentacie.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
        End Sub

        Private Sub EditPoziarnyUzaver_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
            ' In the designer nothing is pre-filled or hidden, because no real record is loaded.
            If Not Systemove.IsDesignMode() Then
                NovyZaznam()
                ' Ends the current edit on EditCollection's binding context after NovyZaznam has
                ' set its values.
                BindingContext(EditCollection).EndCurrentEdit()
                SkryLayoutItem(BGridLookUpEditXnoPrevadzka, LayoutControlItemPrevadzka)
            End If
        End Sub

        ''' <summary>
        ''' Runs only in new-record mode, so opening an existing record leaves its group, parent
        ''' links and definitions untouched.
        ''' </summary>
        Private Sub NovyZaznam()
            If Me.EditMod = ObneDor.Fw.Win.EditMod.cNovy Then
                ' FindObject takes a single group of kind Nadrz. If none exists, the group lookup
                ' stays empty.
                Dim oSkupinaVtz = EditUnitOfWork.FindObject(GetType(tSkupinaVtz), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Nadrz))
                If oSkupinaVtz IsNot Nothing Then BLookUpEditXnoSkupinaDruh.EditValue = CType(oSkupinaVtz, tSkupinaVtz)
                If ParentObject IsNot Nothing Then
                    ' Only a location parent supplies defaults. Its organization and the location
                    ' itself are copied to the record and both lookups are locked, so the new tank
                    ' cannot be moved to another place from this form.
                    If TypeOf ParentObject Is tUmiestnenie Then
                        CType(EditObject, tVtzPoziarnaNadrz).Organizacia = CType(ParentObject, tUmiestnenie).Organizacia
                        BGridLookUpEditXnoOrganizacia.EditValue = CType(EditObject, tVtzPoziarnaNadrz).Organizacia
                        BGridLookUpEditXnoOrganizacia.Enabled = False
                        CType(EditObject, tVtzPoziarnaNadrz).UmiestnenieObjekt = CType(ParentObject, tUmiestnenie)
                        BLookUpEditXnoUmiestnenie.EditValue = CType(EditObject, tVtzPoziarnaNadrz).UmiestnenieObjekt
                        BLookUpEditXnoUmiestnenie.Enabled = False
                    End If
                End If

                ' Creates one tDefiniciaPrehliadky per catalog definition of kind Nadrz in the
                ' record's session and adds it to DefiniciePrehliadok. Example: a catalog entry
                ' with Interval 12 and no Mierka yields a definition with Interval 12 and Mierka
                ' Mesiace.
                Dim collDefinicia = New XPCollectionSun(Of tCisDefiniciePrehliadky)(EditObject.Session, CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Nadrz))
                For Each pdfCis As tCisDefiniciePrehliadky In collDefinicia
                    Dim pdf As New tDefiniciaPrehliadky(CType(EditObject.Session, UnitOfWorkEcoSun))
                    pdf.Definicia = pdfCis
                    pdf.Interval = pdfCis.Interval

                    If DataSpolFun.MaHodnotu(pdfCis.Mierka) Then
                        pdf.Mierka = pdfCis.Mierka
                    Else
                        pdf.Mierka = eMierka.Mesiace
                    End If
                    CType(EditObject, tVtzPoziarnaNadrz).DefiniciePrehliadok.Add(pdf)
                Next

            End If
        End Sub

        ''' <summary>
        ''' After the base creates the new record, the image preview is refreshed for it, defaults
        ''' are filled in as on load, and focus moves to the evidence number.
        ''' </summary>
        Public Overrides Sub BarKlikNovy()
            MyBase.BarKlikNovy()
            InicializujNahladObrazkaZariadenia()
            NovyZaznam()
            BTextEditEvidCislo.Focus()
        End Sub

        ''' <summary>
        ''' Changing the operation re-filters the location lookup by both organization and
        ''' operation, then rebuilds the window title.
        ''' </summary>
        Private Sub ZmenaPriPrevadzke(sender As System.Object, e As System.EventArgs) Handles BGridLookUpEditXnoPrevadzka.EditValueChanged
            NastavLookupyPodlaOrganizacieAPrevadzky()
            SetFormText()

        End Sub

        Private Sub NastavLookupyPodlaOrganizacieAPrevadzky()
            SpolFunES.NastavFilterPodlaOrganizacieAPrevadzky(BLookUpEditXnoUmiestnenie, BGridLookUpEditXnoOrganizacia, BGridLookUpEditXnoPrevadzka)
        End Sub

        ''' <summary>
        ''' Runs after the base finish step. For a record that was new, the user is asked whether
        ''' inspections should be generated now; on Yes they are generated for EditObject with
        ''' Nothing as the second argument.
        ''' </summary>
        Public Overrides Sub PoUkonceniEditDetail()
            MyBase.PoUkonceniEditDetail()
            If Me.EditMod = ObneDor.Fw.Win.EditMod.cNovy Then
                If MsgBox("Chcete vygenerovať aj prehliadky ? Definície prehliadok môžete ešte zmeniť a prehliadky vygenerovať neskôr cez tlačidlo 'Generovať prehliadky'.", MsgBoxStyle.YesNo, "Generovanie definícií prehliadok") = vbYes Then
                    DatoveFunkcieVtz.PrehliadkaJedna(EditObject, Nothing)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Changing the organization re-filters both the operation and location lookups, then
        ''' rebuilds the title.
        ''' </summary>
        Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles BGridLookUpEditXnoOrganizacia.EditValueChanged
            NastavLookupyPodlaOrganizacie()
            SetFormText()
        End Sub

        Private Sub NastavLookupyPodlaOrganizacie()
            SpolFunES.NastavFilterPodlaOrganizacie(BGridLookUpEditXnoPrevadzka, BGridLookUpEditXnoOrganizacia)
            SpolFunES.NastavFilterPodlaOrganizacie(BLookUpEditXnoUmiestnenie, BGridLookUpEditXnoOrganizacia)
        End Sub

        ''' <summary>
        ''' Builds the title from the organization, operation and location, appending each only when
        ''' MaHodnotu reports a value. Example: organization "A", no operation and location "B" give
        ''' "Zariadenie / A / B".
        ''' </summary>
        Private Sub SetFormText()
            Me.Text = "Zariadenie"
            If DataSpolFun.MaHodnotu(BGridLookUpEditXnoOrganizacia.EditValue) Then
                Dim oOrganizacia As tOrganizacia = BGridLookUpEditXnoOrganizacia.EditValue
                Me.Text = $"{Me.Text} / {oOrganizacia.Nazov}"
            End If
            If DataSpolFun.MaHodnotu(BGridLookUpEditXnoPrevadzka.EditValue) Then
                Dim oPrevadzka As tPrevadzka = BGridLookUpEditXnoPrevadzka.EditValue
                Me.Text = $"{Me.Text} / {oPrevadzka.Nazov}"
            End If
            If DataSpolFun.MaHodnotu(BLookUpEditXnoUmiestnenie.EditValue) Then
                Dim oUmiestnenie As tUmiestnenie = BLookUpEditXnoUmiestnenie.EditValue
                Me.Text = $"{Me.Text} / {oUmiestnenie.Popis}"
            End If
        End Sub

        Private Sub EditUzaver_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        End Sub

        ''' <summary>
        ''' The override only refreshes the image preview, so its state matches the current record
        ''' and permissions.
        ''' </summary>
        Public Overrides Sub FormLoad()
            InicializujNahladObrazkaZariadenia()
        End Sub

        ''' <summary>
        ''' Image changes are allowed only for a live record with a unit of work, outside view-only
        ''' mode, when saving is permitted and the save button is enabled. The preview and both
        ''' image methods check this same rule.
        ''' </summary>
        Private Function MozeVybratHlavnyObrazok() As Boolean
            Return EditObjectZariadenie IsNot Nothing AndAlso
                EditUnitOfWork IsNot Nothing AndAlso
                Not EditObjectZariadenie.IsDeleted AndAlso
                Not EditObjectZariadenie.IsDisposed AndAlso
                Not EditObjectZariadenie.ZakazanySave AndAlso
                Me.EditMod <> ObneDor.Fw.Win.EditMod.cIBA_Prezeraj AndAlso
                BarButtonItemUloz.Enabled
        End Function

        Private Sub InicializujNahladObrazkaZariadenia()
            NahladHlavnehoObrazka1.MozeVybratObrazok = MozeVybratHlavnyObrazok()
            ' With no equipment object, the null-conditional passes Nothing, and the preview
            ' receives no image.
            NahladHlavnehoObrazka1.ZobrazObrazok(EditObjectZariadenie?.ObrazokZariadenia)
        End Sub

        ''' <summary>
        ''' Checks permission again before opening the dialog, because the state may have changed
        ''' since the preview was set up. Any exception from the assignment, including the
        ''' permission exceptions, ends in a warning box that shows its message.
        ''' </summary>
        Private Sub VybratHlavnyObrazok(sender As Object, e As EventArgs) Handles NahladHlavnehoObrazka1.VybratObrazok
            If Not MozeVybratHlavnyObrazok() Then Exit Sub
            Using dialog As New OpenFileDialog()
                dialog.Title = "Vybrať obrázok zariadenia"
                dialog.Filter = "Obrázky (*.jpg;*.jpeg;*.png;*.gif;*.bmp;*.tif;*.tiff)|*.jpg;*.jpeg;*.png;*.gif;*.bmp;*.tif;*.tiff"
                dialog.CheckFileExists = True
                dialog.Multiselect = False
                dialog.RestoreDirectory = True
                If dialog.ShowDialog(Me) <> DialogResult.OK Then Exit Sub

                Try
                    ' An existing image is replaced only after the user confirms; any answer other
                    ' than Yes leaves it as it is.
                    If EditObjectZariadenie.ObrazokZariadenia IsNot Nothing AndAlso
                       MessageBox.Show(Me, "Zariadenie už má priradený obrázok. Chcete ho nahradiť?",
                                       "Obrázok zariadenia", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then
                        Exit Sub
                    End If
                    PriradObrazokZariadenia(dialog.FileName)
                Catch ex As Exception
                    MessageBox.Show(Me, "Obrázok sa nepodarilo načítať." & Environment.NewLine & ex.Message,
                                    "Obrázok zariadenia", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
            End Using
        End Sub

        ''' <summary>
        ''' Replaces the main image in a fixed order: permission, proof that the file decodes as an
        ''' image, delete and create rights, loading the attachment, and only then the swap. Every
        ''' failure before the swap throws before the record is changed.
        ''' </summary>
        Private Sub PriradObrazokZariadenia(subor As String)
            If Not MozeVybratHlavnyObrazok() Then Throw New UnauthorizedAccessException("Nemáte oprávnenie meniť obrázok zariadenia.")
            Using objFromFile As IO.FileStream = IO.File.OpenRead(subor)
                Using testImage As Image = Image.FromStream(objFromFile)
                    ' overenie, že súbor je naozaj obrázok
                End Using
            End Using
            Dim povodnyObrazok As tObrazok = EditObjectZariadenie.ObrazokZariadenia
            If povodnyObrazok IsNot Nothing AndAlso povodnyObrazok.ZakazanyDelete Then Throw New UnauthorizedAccessException("Nemáte oprávnenie vymazať pôvodný obrázok.")

            ' The new image object is created in the equipment's own session, so it is part of the
            ' same unit of work as the equipment.
            Dim novyObrazok As New tObrazok(EditObjectZariadenie.Session)
            If novyObrazok.ZakazanyNovy Then Throw New UnauthorizedAccessException("Nemáte oprávnenie pridať obrázok.")

            PridajPrilohu.NaplnPrilohuZoSuboru(subor, String.Empty, novyObrazok, False)
            ' The image returned by NacitajObrazok is disposed at once. If the call throws, the
            ' method stops before the equipment's image is changed.
            Using obrazok As Image = PanelObrazkyDrahaVTZV3.NacitajObrazok(novyObrazok)
            End Using
            novyObrazok.KontrolovatSubor = True
            EditObjectZariadenie.ObrazokZariadenia = novyObrazok
            ' Deleting the old image may be refused, either by leaving it undeleted or by setting
            ' Nemazat on the unit of work. Both flags are saved first so they can be restored.
            If povodnyObrazok IsNot Nothing Then
                Dim sePovodnoleZablokovalMazanie = EditUnitOfWork.Nemazat
                Dim povodnyTextMazaniaZablokovany = EditUnitOfWork.TextNemozemMazat
                povodnyObrazok.Delete()

                ' On refusal, the reason text is captured before anything is restored. The old
                ' image is then put back, the new one is deleted, the flags return to their
                ' earlier values, and an exception carries the reason to the caller's message box.
                If Not povodnyObrazok.IsDeleted OrElse EditUnitOfWork.Nemazat Then
                    Dim aktualnyTextPoMazani = EditUnitOfWork.TextNemozemMazat
                    EditObjectZariadenie.ObrazokZariadenia = povodnyObrazok
                    novyObrazok.Delete()
                    EditUnitOfWork.Nemazat = sePovodnoleZablokovalMazanie
                    EditUnitOfWork.TextNemozemMazat = povodnyTextMazaniaZablokovany
                    Throw New InvalidOperationException("Pôvodný obrázok nie je možné vymazať. " & aktualnyTextPoMazani)
                End If
            End If
            ' Refreshes the preview so it shows the new image.
            InicializujNahladObrazkaZariadenia()
        End Sub

        Private Sub BSimpleButtonDefiniciaPrehliadok_Click(sender As Object, e As EventArgs) Handles BSimpleButtonDefiniciaPrehliadok.Click
            ' Regenerates the definitions from the record's current group into its
            ' DefiniciePrehliadok collection, using the key "PoziarnaNadrz".
            SpolocneFunkcieVtz.GenerujDefiniciePrehliadok(EditObject, "PoziarnaNadrz", CType(EditObject, tZariadenie).Skupina, CType(EditObject, tVtzPoziarnaNadrz).DefiniciePrehliadok)
        End Sub

        ''' <summary>
        ''' Lets the group change only while no inspection definitions exist. Once any exist, the
        ''' group lookup is disabled, except in developer or service mode, where its enabled state
        ''' is left unchanged.
        ''' </summary>
        Public Sub EditPoziarnyUzaver_ZmenaRiadkovGridu() Handles UPanelGridDefiniciaPrehliadok.ZmenaRiadkovGridu
            Dim collDefinicia = CType(EditObject, tVtzPoziarnaNadrz).DefiniciePrehliadok
            If collDefinicia Is Nothing Then Exit Sub
            If collDefinicia.Count < 1 Then
                BLookUpEditXnoSkupinaDruh.Enabled = True
            Else
                If Systemove.VyvojarskyMod = True Or Systemove.ServisnyMod = True Then
                Else
                    BLookUpEditXnoSkupinaDruh.Enabled = False
                End If
            End If
        End Sub

        Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
            ' Layout upgrades are passed to LayoutUpgradeReset.
            LayoutUpgradeReset(sender, e)
        End Sub
    End Class

End Namespace
