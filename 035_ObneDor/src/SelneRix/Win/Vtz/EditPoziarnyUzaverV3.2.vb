' Builds the edit form for a fire closure device record and runs it. InitProperties marks the
' record's device kind as closures and binds every editor, including those on the technical
' parameter sub-panel, to the record's properties. It then hooks up the child grids through
' SetGridPanels. For a new record, NovyZaznam fills in defaults: a group, the organization and
' location from a parent location, and one inspection definition per closure catalogue entry.
' Changing the organization or the operation refilters the dependent lookups and rebuilds the
' window title. The main device image is replaced through a guarded path that restores the old
' image if it cannot be deleted.
Imports DevExpress.Data.Filtering
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Partial Public Class EditPoziarnyUzaverV3
    Inherits EditZariadenieBase

    ''' <summary>
    ''' Method to initialize all data-bound UI components on a form
    ''' </summary>
    Private Sub InitProperties()
        ' EditPoziarnyUzaverV3
        '
        CType(EditObject, tZariadenie).DruhVtz = EnumDruhVTZ.Uzavery
        oPomocnyObjekt = EnumDruhVTZ.Uzavery
        InicializujNahladObrazkaZariadenia()

        ' The registration-number editor is initialised with the unit of work, the entity type and
        ' the field name before it is bound to that same property.
        BTextEditEvidCislo.Init(EditUnitOfWork, GetType(tVtzPoziarnyUzaver), tVtzPoziarnyUzaver.Fields.EvidencneCislo.PropertyName)
        BindXpoTextEdit(BTextEditEvidCislo, "EvidencneCislo")

        BindXpoTextEdit(BTextEditVyrobneCislo, "SerioveCislo")
        BindXpoTextEdit(BTextUmiestnenie2, "UmiestnenieText")
        BindXpoTextEdit(BTextEditPoschodie, "Poschodie")
        BindXpoTextEdit(BTextEditKancelariaZ, "Kancelaria")
        BindXpoTextEdit(BTextEditKancelariaDO, "KancelariaDo")
        BindImageComboBoxEditEnum(BImageComboBoxEditStavebnyPrvok, GetType(EnumStavebnyPrvokPozUzaver), "StavebnyPrvok", False)

        BindXpoRtfPanel(RtFpanel1, tVtzPoziarnyUzaver.Fields.Poznamka.PropertyName)

        BindXpoGridLookup(BGridLookUpEditXnoOrganizacia, tOrganizacia.Fields.Nazov.PropertyName, (New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia))), tVtzPoziarnyUzaver.Fields.Organizacia.PropertyName & "!", New String() {tOrganizacia.Fields.Nazov.PropertyName, tOrganizacia.Fields.PostovaAdresa.PropertyName})
        ' The operation lookup's visibility comes from the application setting read here; the
        ' layout item holding it is handled again in the Load handler.
        BGridLookUpEditXnoPrevadzka.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyPrevadzky")
        BindXpoGridLookup(BGridLookUpEditXnoPrevadzka, tPrevadzka.Fields.Nazov.PropertyName, (New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka))), tVtzPoziarnyUzaver.Fields.Prevadzka.PropertyName & "!", New String() {tPrevadzka.Fields.Nazov.PropertyName})

        BindXpoTextEdit(BTextEditNazov, tVtzPoziarnyUzaver.Fields.Nazov.PropertyName)

        BindXpoLookup(BLookUpEditXnoUmiestnenie, tUmiestnenie.Fields.Popis.PropertyName, (New XPCollectionSun(EditUnitOfWork, GetType(tUmiestnenie))), "UmiestnenieObjekt!", New String() {tUmiestnenie.Fields.Popis.PropertyName})


        ' Only groups whose DruhVtz is Uzavery are listed, the same criterion NovyZaznam uses to
        ' pick a default group for a new record.
        BindXpoLookup(BLookUpEditXnoSkupinaDruh, tSkupinaVtz.Fields.SkupinaKod.PropertyName, (New XPCollectionSun(EditUnitOfWork, GetType(tSkupinaVtz), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Uzavery))), tVtzPoziarnyUzaver.Fields.Skupina.PropertyName & "!", New String() {tSkupinaVtz.Fields.SkupinaKod.PropertyName, tSkupinaVtz.Fields.SkupinaNazov.PropertyName})

        ' Measurement kinds are restricted to closures in the same way as the groups above.
        BindXpoLookup(BLookUpEditXnoDruhMerania, tDruhMerania.Fields.Nazov.PropertyName, (New XPCollectionSun(EditUnitOfWork, GetType(tDruhMerania), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Uzavery))), tVtzPoziarnyUzaver.Fields.DruhMerania.PropertyName & "!", New String() {tDruhMerania.Fields.Nazov.PropertyName})

        BindXpoLookup(BLookUpEditXnoDruhZariadenia, tDruhZariadeniaUzavery.Fields.Popis.PropertyName, (New XPCollectionSun(EditUnitOfWork, GetType(tDruhZariadeniaUzavery))), tVtzPoziarnyUzaver.Fields.DruhZariadeniaUzaver.PropertyName & "!", New String() {tDruhZariadeniaUzavery.Fields.Popis.PropertyName})


        ' These bindings target editors that live on the technical parameter sub-panel, yet they
        ' bind to the same EditObject as the main form's editors.
        BindXpoTextEdit(TechParamPoziadnyUzaverV31.BTextPoznamkaZariadenia, "PoznamkaZariadenia")
        BindXpoTextEdit(TechParamPoziadnyUzaverV31.BDateEditDatumZaradenia, "DatumZaradenia")
        BindXpoTextEdit(TechParamPoziadnyUzaverV31.BDateEditDatumVyroby, "DatumVyroby")

        BindXpoLookup(TechParamPoziadnyUzaverV31.BLookUpEditXnoZodpovedny, tUzivatel.Fields.LoginMeno.PropertyName, (New XPCollectionSun(EditUnitOfWork, GetType(tUzivatel))), tVtzPoziarnyUzaver.Fields.Technik.PropertyName & "!", New String() {tUzivatel.Fields.LoginMeno.PropertyName, tUzivatel.Fields.Priezvisko.PropertyName, tUzivatel.Fields.Meno.PropertyName})

        BindXpoLookup(TechParamPoziadnyUzaverV31.BLookUpEditXnoPoziarnaOdolnost, tPoziarnaOdolnost.Fields.Popis.PropertyName, (New XPCollectionSun(EditUnitOfWork, GetType(tPoziarnaOdolnost))), tVtzPoziarnyUzaver.Fields.PoziarnaOdolnost.PropertyName & "!", New String() {tPoziarnaOdolnost.Fields.Popis.PropertyName})

        BindXpoLookup(TechParamPoziadnyUzaverV31.BLookUpEditXnoVyhotovenie, tUzaverVyhotovenie.Fields.Popis.PropertyName, (New XPCollectionSun(EditUnitOfWork, GetType(tUzaverVyhotovenie))), tVtzPoziarnyUzaver.Fields.Vyhotovenie.PropertyName & "!", New String() {tUzaverVyhotovenie.Fields.Popis.PropertyName})

        BindXpoGridLookup(TechParamPoziadnyUzaverV31.BGridLookUpEditXnoVyrobca, tCisVyrobca.Fields.Nazov.PropertyName, (New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tCisVyrobca))), tVtzPoziarnyUzaver.Fields.VyrobcaZariadeni.PropertyName & "!", New String() {tCisVyrobca.Fields.Nazov.PropertyName})

        BindXpoCheckEdit(TechParamPoziadnyUzaverV31.BCheckEditSamozatvarac, tVtzPoziarnyUzaver.Fields.Samozatvarac.PropertyName)
        BindXpoCheckEdit(TechParamPoziadnyUzaverV31.BCheckEditKoordinator, tVtzPoziarnyUzaver.Fields.Koordinator.PropertyName)
        BindXpoCheckEdit(TechParamPoziadnyUzaverV31.BCheckEditkovanie, tVtzPoziarnyUzaver.Fields.PanikovaKovanie.PropertyName)

        ' BLookUpEditXnoStav
        BindXpoLookup(TechParamPoziadnyUzaverV31.BLookUpEditXnoStav, tStavZariadenia.Fields.Nazov.PropertyName, (New XPCollectionSun(EditUnitOfWork, GetType(tStavZariadenia))), tVtzPoziarnyUzaver.Fields.Stav.PropertyName & "!", New String() {tStavZariadenia.Fields.Nazov.PropertyName})

        BindXpoTextEdit(TechParamPoziadnyUzaverV31.BTextEditPopisStavu, tVtzPoziarnyUzaver.Fields.PopisStavu.PropertyName)
        BindXpoCheckEdit(TechParamPoziadnyUzaverV31.BCheckEditVyhovujePrevadzke, tVtzPoziarnyUzaver.Fields.VyhovujePrevadzke.PropertyName)

        ' Child grids are set up last, once all property bindings exist.
        SetGridPanels()
    End Sub

    ''' <summary>
    ''' Method to initialize all ChildEdit panels and other panels
    ''' </summary>
    Friend Sub SetGridPanels()
        ' The inspection definitions panel edits rows of the DefiniciePrehliadok collection in
        ' EditDefiniciaPrehliadky, and its report and unlock buttons are hidden for good.
        UPanelGridDefiniciaPrehliadok.InitAsChildEdit(EditObject, tVtzPoziarnyUzaver.Fields.DefiniciePrehliadok.PropertyName, GetType(EditDefiniciaPrehliadky), AplikaciaWin)
        UPanelGridDefiniciaPrehliadok.BarButtonReviznaSprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridDefiniciaPrehliadok.BarButtonItemUnlock.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        ' The postfix is assigned before InitAsChildEdit, so it is already set when the
        ' inspections panel is initialised.
        UPanelGridPrehliadky1.DC_Postfix = "Polozky"
        UPanelGridPrehliadky1.InitAsChildEdit(EditObject, tVtzPoziarnyUzaver.Fields.Prehliadky.PropertyName, GetType(EditPrehliadka), AplikaciaWin)
        ' Passing Nothing as the edit form type gives the faults, attachments, items and
        ' documentation panels no dedicated detail form.
        UPanelGridPorucha.InitAsChildEdit(EditObject, tVtzPoziarnyUzaver.Fields.Poruchy.PropertyName, Nothing, AplikaciaWin)
        UPanelGridFilePrilohy.InitAsChildEdit(EditObject, tVtzPoziarnyUzaver.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin)
        ' The deficiencies panel is initialised from the edit object alone, with no collection
        ' property name.
        UPanelGridNedostatky.InitAsChildEdit(EditObject, AplikaciaWin)

        UPanelGridPolozkyZariadenia1.InitAsChildEdit(EditObject, tVtzPoziarnyUzaver.Fields.Polozky.PropertyName, Nothing, AplikaciaWin)

        UPanelGridZoznamDokumetnacie1.InitAsChildEdit(EditObject, tVtzPoziarnyUzaver.Fields.ZoznamDokumentacie.PropertyName, Nothing, AplikaciaWin)

    End Sub

    Private Sub EditPoziarnyUzaver_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Nothing runs in the designer, because the edit object and unit of work only exist at run
        ' time.
        If Systemove.IsDesignMode Then Exit Sub
        NovyZaznam()
        ' Ends the pending binding edit so that defaults written by NovyZaznam through the editors
        ' are committed to the bound object.
        BindingContext(EditCollection).EndCurrentEdit()
        SkryLayoutItem(BGridLookUpEditXnoPrevadzka, LayoutControlItemPrevadzka)
    End Sub

    ''' <summary>
    '''   Pre novo vytvorený záznam sa nastaví skupina a vytvoria sa definície prehliadok
    ''' </summary>
    Private Sub NovyZaznam()
        Dim zaznam As Object

        If EditMod = EditMod.eNovy Then
            ' Takes the first closure group the unit of work finds. It is set through the editor
            ' so the binding writes it to the record; if no group exists, the field stays empty.
            zaznam = EditUnitOfWork.FindObject(GetType(tSkupinaVtz), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Uzavery))
            If Not zaznam Is Nothing Then BLookUpEditXnoSkupinaDruh.EditValue = CType(zaznam, tSkupinaVtz)

            If Not ParentObject Is Nothing Then
                ' Only a parent that is a location fixes the organization and location; they are
                ' copied to the record, shown in the editors and locked so they cannot disagree
                ' with the parent.
                If TypeOf ParentObject Is tUmiestnenie Then
                    CType(EditObject, tVtzPoziarnyUzaver).Organizacia = CType(ParentObject, tUmiestnenie).Organizacia
                    BGridLookUpEditXnoOrganizacia.EditValue = CType(EditObject, tVtzPoziarnyUzaver).Organizacia
                    BGridLookUpEditXnoOrganizacia.Enabled = False

                    CType(EditObject, tVtzPoziarnyUzaver).UmiestnenieObjekt = CType(ParentObject, tUmiestnenie)
                    BLookUpEditXnoUmiestnenie.EditValue = CType(EditObject, tVtzPoziarnyUzaver).UmiestnenieObjekt
                    BLookUpEditXnoUmiestnenie.Enabled = False
                End If

            End If


            ' Each closure inspection definition in the catalogue is copied into a new
            ' tDefiniciaPrehliadky on the record's own session, with the same interval and scale.
            ' For example, a catalogue entry with interval 6 and no scale gives a definition of 6
            ' weeks.
            Dim defprehliadky As New XPCollectionSun(Of tCisDefiniciePrehliadky)(CType(EditObject, tVtzPoziarnyUzaver).Session, CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Uzavery))
            For Each def As tCisDefiniciePrehliadky In defprehliadky
                Dim ndef As New tDefiniciaPrehliadky(CType(CType(EditObject, tVtzPoziarnyUzaver).Session, UnitOfWorkSelneRix))
                ndef.Definicia = def
                ndef.Interval = def.Interval
                If DataSpolFun.MaHodnotu(def.Mierka) Then
                    ndef.Mierka = def.Mierka
                Else
                    ' Weeks is the fallback scale whenever the catalogue entry's scale has no
                    ' value.
                    ndef.Mierka = eMierka.Tyzdne
                End If
                CType(EditObject, tVtzPoziarnyUzaver).DefiniciePrehliadok.Add(ndef)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Override metody, pre načítanie objektu. vyvoláva sa po kliknutí na tlačidlo Nový na paneli nastrojov
    ''' </summary>
    Public Overrides Sub BarKlikNovy()
        ' The base class runs first, then the image preview is reset and the same new-record
        ' defaults as on load are applied, before focus moves to the registration number.
        MyBase.BarKlikNovy()
        InicializujNahladObrazkaZariadenia()
        NovyZaznam()
        BTextEditEvidCislo.Focus()
    End Sub

    Private Sub ZmenaPriPrevadzke(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoPrevadzka.EditValueChanged
        ' A change of operation refilters the location lookup by both organization and operation,
        ' and then refreshes the title.
        NastavLookupyPodlaOrganizacieAPrevadzky()
        SetFormText()
    End Sub

    Private Sub NastavLookupyPodlaOrganizacieAPrevadzky()
        SpolFunES.NastavFilterPodlaOrganizacieAPrevadzky(BLookUpEditXnoUmiestnenie, BGridLookUpEditXnoOrganizacia, BGridLookUpEditXnoPrevadzka)
    End Sub

    ''' <summary>
    '''   vypythujeme sa po ukonceni editacie detailu
    ''' </summary>
    Public Overrides Sub PoUkonceniEditDetail()
        MyBase.PoUkonceniEditDetail()
        ' The question is asked only for a new record. Answering No leaves the definitions in
        ' place so inspections can be generated later.
        If (EditMod = EditMod.eNovy) AndAlso MsgBox("Chcete vygenerovať aj prehliadky ? Definície prehliadok môžete ešte zmeniť a prehliadky vygenerovať neskôr cez tlačidlo 'Generovať prehliadky'.", MsgBoxStyle.YesNo, "Generovanie definícií prehliadok") = MsgBoxResult.Yes Then
            DatoveFunkcieVtz.PrehliadkaJedna(EditObject, Nothing)
        End If
    End Sub

    Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoOrganizacia.EditValueChanged
        ' A change of organization refilters both the operation lookup and the location lookup by
        ' the chosen organization.
        NastavLookupyPodlaOrganizacie()
        SetFormText()
    End Sub

    Private Sub NastavLookupyPodlaOrganizacie()
        SpolFunES.NastavFilterPodlaOrganizacie(BGridLookUpEditXnoPrevadzka, BGridLookUpEditXnoOrganizacia)
        SpolFunES.NastavFilterPodlaOrganizacie(BLookUpEditXnoUmiestnenie, BGridLookUpEditXnoOrganizacia)
    End Sub


    ''' <summary>
    ''' The title is rebuilt from scratch every time, adding one segment for each lookup that has a
    ''' value. For example, an organization, an operation and a location give "Zariadenie / org /
    ''' operation / location", and a record with only a location gives "Zariadenie / location".
    ''' </summary>
    Private Sub SetFormText()
        Text = "Zariadenie"
        If DataSpolFun.MaHodnotu(BGridLookUpEditXnoOrganizacia.EditValue) Then
            Dim o As tOrganizacia = CType(BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia)
            Text = $"{Text} / {o.Nazov}"
        End If
        If DataSpolFun.MaHodnotu(BGridLookUpEditXnoPrevadzka.EditValue) Then
            Dim o As tPrevadzka = CType(BGridLookUpEditXnoPrevadzka.EditValue, tPrevadzka)
            Text = $"{Text} / {o.Nazov}"
        End If
        If DataSpolFun.MaHodnotu(BLookUpEditXnoUmiestnenie.EditValue) Then
            Dim u As tUmiestnenie = CType(BLookUpEditXnoUmiestnenie.EditValue, tUmiestnenie)
            Text = $"{Text} / {u.Popis}"
        End If
    End Sub


    Private Sub EditUzaver_Shown(sender As Object, e As EventArgs) Handles Me.Shown
    End Sub

    Public Overrides Sub FormLoad()
        InicializujNahladObrazkaZariadenia()
    End Sub

    ''' <summary>
    ''' A new image may be picked only for a live record that can be saved, when the form is not in
    ''' eOprava mode and the save button is enabled.
    ''' </summary>
    Private Function MozeVybratHlavnyObrazok() As Boolean
        Return EditObjectZariadenie IsNot Nothing AndAlso EditUnitOfWork IsNot Nothing AndAlso
            Not EditObjectZariadenie.IsDeleted AndAlso Not EditObjectZariadenie.IsDisposed AndAlso
            Not EditObjectZariadenie.ZakazanySave AndAlso EditMod <> Fw.Win.EditMod.eOprava AndAlso
            BarButtonItemUloz.Enabled
    End Function

    Private Sub InicializujNahladObrazkaZariadenia()
        ' The preview's selection permission and its image are refreshed together, on load, after
        ' New and after every image assignment. The null-conditional makes a missing record show
        ' no image.
        NahladHlavnehoObrazka1.MozeVybratObrazok = MozeVybratHlavnyObrazok()
        NahladHlavnehoObrazka1.ZobrazObrazok(EditObjectZariadenie?.ObrazokZariadenia)
    End Sub

    Private Sub VybratHlavnyObrazok(sender As Object, e As EventArgs) Handles NahladHlavnehoObrazka1.VybratObrazok
        ' The same permission check the preview uses is repeated here, so the dialog never opens
        ' for a record that cannot take an image.
        If Not MozeVybratHlavnyObrazok() Then Exit Sub

        Dim subor As New OpenFileDialog With {
            .Title = "Vybrať obrázok zariadenia",
            .Filter = "Obrázky (*.jpg;*.jpeg;*.png;*.gif;*.bmp;*.tif;*.tiff)|*.jpg;*.jpeg;*.png;*.gif;*.bmp;*.tif;*.tiff",
            .CheckFileExists = True,
            .Multiselect = False,
            .RestoreDirectory = True
        }

        Using subor
            ' Cancelling the dialog returns with nothing changed, and the Using block disposes the
            ' dialog on every path.
            If subor.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            ' Any failure while loading or assigning the image, including the permission
            ' exceptions thrown by PriradObrazokZariadenia, ends here as a warning message, and
            ' the dialog stays disposed.
            Try
                If EditObjectZariadenie.ObrazokZariadenia IsNot Nothing Then
                    If MessageBox.Show(Me, "Zariadenie už má priradený obrázok. Chcete ho nahradiť?", "Obrázok zariadenia",
                                        MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then
                        Exit Sub
                    End If
                End If

                PriradObrazokZariadenia(subor.FileName)
            Catch ex As Exception
                MessageBox.Show(Me, "Obrázok sa nepodarilo načítať." & Environment.NewLine & ex.Message, "Obrázok zariadenia",
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End Using
    End Sub

    Private Sub PriradObrazokZariadenia(subor As String)
        ' Permission is checked again, so the method refuses to change the image no matter where
        ' it is called from.
        If Not MozeVybratHlavnyObrazok() Then Throw New UnauthorizedAccessException("Nemáte oprávnenie meniť obrázok zariadenia.")

        ' The file is decoded and then disposed at once. This only proves it is a readable image,
        ' because Image.FromStream throws for data it cannot decode.
        Using str = System.IO.File.OpenRead(subor)
            Using obr = Image.FromStream(str)
            End Using
        End Using

        Dim povodnyObrazok = EditObjectZariadenie.ObrazokZariadenia
        ' Delete permission on the old image is checked before a new image object is created, so a
        ' refusal leaves the record untouched.
        If povodnyObrazok IsNot Nothing AndAlso povodnyObrazok.ZakazanyDelete Then Throw New UnauthorizedAccessException("Nemáte oprávnenie vymazať pôvodný obrázok.")

        Dim novyObrazok As New tObrazok(EditObjectZariadenie.Session)
        If novyObrazok.ZakazanyNovy Then Throw New UnauthorizedAccessException("Nemáte oprávnenie pridať obrázok.")

        PridajPrilohu.NaplnPrilohuZoSuboru(subor, String.Empty, novyObrazok, False)

        ' The object returned by NacitajObrazok is disposed straight away; only whether the load
        ' succeeds or throws matters here.
        Using PanelObrazkyDrahaVTZV3.NacitajObrazok(novyObrazok)
        End Using

        CType(novyObrazok, tPrilohaNpBase).KontrolovatSubor = True
        ' The new image is assigned before the old one is deleted, so the record points to the new
        ' one while the delete is attempted.
        EditObjectZariadenie.ObrazokZariadenia = novyObrazok

        If povodnyObrazok IsNot Nothing Then
            ' The unit of work's Nemazat flag and message are saved first, so they can be put back
            ' if the delete is refused.
            Dim nemazat = EditUnitOfWork.Nemazat
            Dim ntext = EditUnitOfWork.TextNemozemMazat
            povodnyObrazok.Delete()
            ' A delete that did not take effect, or that set Nemazat, is undone in full: the old
            ' image is reattached, the new one is deleted and the saved flag and message are
            ' restored. The error text is read before that restore, because restoring overwrites
            ' it.
            If Not povodnyObrazok.IsDeleted OrElse EditUnitOfWork.Nemazat Then
                Dim textChyby = EditUnitOfWork.TextNemozemMazat
                EditObjectZariadenie.ObrazokZariadenia = povodnyObrazok
                novyObrazok.Delete()
                EditUnitOfWork.Nemazat = nemazat
                EditUnitOfWork.TextNemozemMazat = ntext
                Throw New InvalidOperationException("Pôvodný obrázok nie je možné vymazať. " & textChyby)
            End If
        End If

        ' The preview is refreshed only after a successful swap; every failure path above throws
        ' before reaching this line.
        InicializujNahladObrazkaZariadenia()
    End Sub

End Class
End Namespace
