' Builds the edit form for a device whose DruhVtz is PHP: it binds the form's editors and child
' grids to the edited object, seeds new records with defaults, and manages the device's main
' image. InitProperties wires all bindings and then calls SetGridPanels. The Load handler and
' BarKlikNovy both run NovyZaznam, which fills a new record from the parent placement and the PHP
' inspection catalogue. The organization and operation lookups cascade filters onto the placement
' lookup and rebuild the window title. Image selection checks the same permission predicate before
' the dialog, during assignment and when the preview is refreshed.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Partial Public Class EditPHPV3
    Inherits EditZariadenieBase

#Region "Inicializacia"

#Region "Properties"
    ''' <summary>
    ''' Marks the edited object as PHP, then binds each editor by property name. Lookup bindings
    ''' pass the property name with a "!" suffix plus the columns to show. The group and
    ''' measurement-kind sources are filtered by DruhVtz = PHP, so only PHP rows can be chosen. The
    ''' child grids are wired last.
    ''' </summary>
    Private Sub InitProperties()
        CType(EditObject, Data.tZariadenie).DruhVtz = Data.EnumDruhVTZ.PHP
        oPomocnyObjekt = Data.EnumDruhVTZ.PHP

        InicializujNahladObrazkaZariadenia()
        BTextEditEvidCislo.Init(EditUnitOfWork, GetType(tVtzZariadeniePHP), tVtzZariadeniePHP.Fields.EvidencneCislo.PropertyName)

        BindXpoTextEdit(BTextEditEvidCislo, tVtzZariadeniePHP.Fields.EvidencneCislo.PropertyName)
        BindXpoTextEdit(BTextEditVyrobneCislo, tVtzZariadeniePHP.Fields.SerioveCislo.PropertyName)
        BindXpoTextEdit(BTextUmiestnenie2, tVtzZariadeniePHP.Fields.UmiestnenieText.PropertyName)
        BindXpoRtfPanel(RtFpanel1, tVtzZariadeniePHP.Fields.Poznamka.PropertyName)

        BindXpoGridLookup(BGridLookUpEditXnoOrganizacia, tOrganizacia.Fields.Nazov.PropertyName, New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(Data.tOrganizacia)), tVtzZariadeniePHP.Fields.Organizacia.PropertyName + "!", {tOrganizacia.Fields.Nazov.PropertyName, tOrganizacia.Fields.PostovaAdresa.PropertyName}, 0)

        ' Visibility comes from the application setting "CrmModulyPrevadzky" and is set before
        ' binding; the Load handler later hides the matching layout item through SkryLayoutItem.
        BGridLookUpEditXnoPrevadzka.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyPrevadzky")
        BindXpoGridLookup(BGridLookUpEditXnoPrevadzka, tPrevadzka.Fields.Nazov.PropertyName, New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(Data.tPrevadzka)), tVtzZariadeniePHP.Fields.Prevadzka.PropertyName + "!", {tPrevadzka.Fields.Nazov.PropertyName}, 0)

        BindXpoLookup(BLookUpEditXnoUmiestnenie, tUmiestnenie.Fields.Popis.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tUmiestnenie)), "UmiestnenieObjekt!", {tUmiestnenie.Fields.Popis.PropertyName})

        BindXpoLookup(BLookUpEditXnoSkupinaDruh, tSkupinaVtz.Fields.SkupinaKod.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tSkupinaVtz), CriteriaOperator.Parse("DruhVtz = ?", Data.EnumDruhVTZ.PHP)), tVtzZariadeniePHP.Fields.Skupina.PropertyName + "!", {tSkupinaVtz.Fields.SkupinaKod.PropertyName, tSkupinaVtz.Fields.SkupinaNazov.PropertyName})

        BindXpoLookup(BLookUpEditXnoDruhMerania, tDruhMerania.Fields.Nazov.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tDruhMerania), CriteriaOperator.Parse("DruhVtz = ?", Data.EnumDruhVTZ.PHP)), tVtzZariadeniePHP.Fields.DruhMerania.PropertyName + "!", {tDruhMerania.Fields.Nazov.PropertyName})

        BindXpoLookup(BLookUpEditXnoDruhZariadenia, Data.tDruhZariadeniaPHP.Fields.Popis.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tDruhZariadeniaPHP)), tVtzZariadeniePHP.Fields.DruhZariadeniaPhp.PropertyName + "!", {Data.tDruhZariadeniaPHP.Fields.Popis.PropertyName})

        ' Editors inside the TechParamPHPV31 panel are bound to the same edited object as the
        ' form's own editors, so their changes go into the same unit of work.
        BindXpoTextEdit(TechParamPHPV31.BTextPoznamkaZariadenia, Data.tVtzZariadeniePHP.Fields.PoznamkaZariadenia.propertyName)
        BindXpoLookup(TechParamPHPV31.BLookUpEditXnoZodpovedny, Fw.Data.tUzivatel.Fields.LoginMeno.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Fw.Data.tUzivatel)), tVtzZariadeniePHP.Fields.Technik.PropertyName + "!", {Fw.Data.tUzivatel.Fields.LoginMeno.PropertyName, Fw.Data.tUzivatel.Fields.Priezvisko.PropertyName, Fw.Data.tUzivatel.Fields.Meno.PropertyName})
        BindXpoLookup(TechParamPHPV31.BLookUpEditXnoStav, tStavZariadenia.Fields.Nazov.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tStavZariadenia)), tVtzZariadeniePHP.Fields.Stav.PropertyName + "!", {tStavZariadenia.Fields.Nazov.PropertyName})
        BindXpoTextEdit(TechParamPHPV31.BTextEditPopisStavu, tVtzZariadeniePHP.Fields.PopisStavu.PropertyName)
        BindXpoCheckEdit(TechParamPHPV31.BCheckEditVyhovujePrevadzke, tVtzZariadeniePHP.Fields.VyhovujePrevadzke.PropertyName)
        BindXpoTextEdit(TechParamPHPV31.BDateEditDatumZaradenia, tVtzZariadeniePHP.Fields.DatumZaradenia.PropertyName)
        BindXpoTextEdit(TechParamPHPV31.BDateEditDatumVyroby, tVtzZariadeniePHP.Fields.DatumVyroby.PropertyName)
        BindXpoTextEdit(TechParamPHPV31.BTextEditPoradoveCislo, tVtzZariadeniePHP.Fields.PoradoveCislo.PropertyName)

        SetGridPanels()

    End Sub

    ''' <summary>
    ''' Binds each child grid panel to one collection property of EditObject. Only the inspection
    ''' definitions and the inspections get a row edit form type; the other panels pass Nothing. The
    ''' inspections panel has dc_Postfix assigned before its InitAsChildEdit call.
    ''' </summary>
    Friend Sub SetGridPanels()


        UPanelGridDefiniciaPrehliadok.InitAsChildEdit(EditObject, tVtzZariadeniePHP.Fields.DefiniciePrehliadok.PropertyName, GetType(EditDefiniciaPrehliadky), AplikaciaWin, True, Nothing, True)

        UPanelGridPrehliadky1.dc_Postfix = "Polozky"
        UPanelGridPrehliadky1.InitAsChildEdit(EditObject, tVtzZariadeniePHP.Fields.Prehliadky.PropertyName, GetType(EditPrehliadka), AplikaciaWin, True, Nothing, True)


        UPanelGridPorucha.InitAsChildEdit(EditObject, tVtzZariadeniePHP.Fields.Poruchy.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
        UPanelGridFilePrilohy.InitAsChildEdit(EditObject, tVtzZariadeniePHP.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
        ' The defects panel uses a shorter overload that takes only the object and the
        ' application, with no collection property name.
        UPanelGridNedostatky.InitAsChildEdit(EditObject, AplikaciaWin)
        UPanelGridPolozkyZariadenia1.InitAsChildEdit(EditObject, tVtzZariadeniePHP.Fields.Polozky.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
        UPanelGridZoznamDokumetnacie1.InitAsChildEdit(EditObject, tVtzZariadeniePHP.Fields.ZoznamDokumentacie.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
    End Sub

    ''' <summary>
    ''' EndCurrentEdit pushes the values NovyZaznam wrote into the editors through to the bound
    ''' object before the form is shown.
    ''' </summary>
    Private Sub EditPHP_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        NovyZaznam()
        BindingContext(EditCollection).EndCurrentEdit()
        SkryLayoutItem(BGridLookUpEditXnoPrevadzka, LayoutControlItemPrevadzka)
    End Sub

    ''' <summary>
    ''' Runs only in enNovy mode. It preselects a PHP group; FindObject returns one match, and if
    ''' none exists the lookup is left untouched. When the parent is a tUmiestnenie, its
    ''' organization and the placement itself are copied into the object and both lookups are
    ''' locked, so the new device stays under that parent. It then adds one tDefiniciaPrehliadky per
    ''' PHP catalogue definition.
    ''' </summary>
    Private Sub NovyZaznam()
        If EditMod = EditMod.enNovy Then
            Dim oTypAuta = EditUnitOfWork.FindObject(GetType(tSkupinaVtz), CriteriaOperator.Parse("DruhVtz = ?", Data.EnumDruhVTZ.PHP))
            If oTypAuta IsNot Nothing Then
                BLookUpEditXnoSkupinaDruh.EditValue = CType(oTypAuta, tSkupinaVtz)
            End If

            If ParentObject IsNot Nothing Then
                If TypeOf ParentObject Is Data.tUmiestnenie Then
                    CType(Me.EditObject, Data.tVtzZariadeniePHP).Organizacia = CType(ParentObject, Data.tUmiestnenie).Organizacia
                    BGridLookUpEditXnoOrganizacia.EditValue = CType(Me.EditObject, Data.tVtzZariadeniePHP).Organizacia
                    BGridLookUpEditXnoOrganizacia.Enabled = False
                    CType(Me.EditObject, Data.tVtzZariadeniePHP).UmiestnenieObjekt = CType(ParentObject, Data.tUmiestnenie)
                    BLookUpEditXnoUmiestnenie.EditValue = CType(Me.EditObject, Data.tVtzZariadeniePHP).UmiestnenieObjekt
                    BLookUpEditXnoUmiestnenie.Enabled = False
                End If
            End If


            Dim CDefinciePrehliadky = New Fw.Data.XPCollectionSun(Of Data.tCisDefiniciePrehliadky)(EditObject.Session, CriteriaOperator.Parse("DruhVtz = ?", Data.EnumDruhVTZ.PHP))
            For Each def In CDefinciePrehliadky
                Dim oDefinciaPrehliadky = New Data.tDefiniciaPrehliadky(EditObject.Session)
                oDefinciaPrehliadky.Definicia = def
                oDefinciaPrehliadky.Interval = def.Interval
                ' Mierka falls back to Dni when the catalogue row has none. Example: two catalogue
                ' rows, one with an empty Mierka, give two definitions, and that one is measured
                ' in Dni while its Interval is still copied.
                If DataSpolFun.MaHodnotu(def.Mierka) Then
                    oDefinciaPrehliadky.Mierka = def.Mierka
                Else
                    oDefinciaPrehliadky.Mierka = Data.eMierka.Dni
                End If

                CType(Me.EditObject, Data.tVtzZariadeniePHP).DefiniciePrehliadok.Add(oDefinciaPrehliadky)
            Next

        End If
    End Sub
    ''' <summary>
    ''' Runs after the base handler, so the preview reset and the seeding act on the record the base
    ''' leaves in EditObject. Focus then moves to the registration number.
    ''' </summary>
    Public Overrides Sub BarKlikNovy()
        MyBase.BarKlikNovy()
        InicializujNahladObrazkaZariadenia()
        NovyZaznam()
        BTextEditEvidCislo.Focus()
    End Sub
#End Region

#End Region

#Region "Interne funkcie"
    ''' <summary>
    ''' A change of operation refilters the placement lookup by organization and operation together,
    ''' then rebuilds the title.
    ''' </summary>
    Private Sub ZmenaPriPrevadzke(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoPrevadzka.EditValueChanged
        NastavLookupyPodlaOrganizacieAPrevadzky()
        SetFormText()
    End Sub
    Private Sub NastavLookupyPodlaOrganizacieAPrevadzky()
        SpolFunES.NastavFilterPodlaOrganizacieAPrevadzky(BLookUpEditXnoUmiestnenie, BGridLookUpEditXnoOrganizacia, BGridLookUpEditXnoPrevadzka)
    End Sub

    ''' <summary>
    ''' A change of organization refilters both the operation and the placement lookups, then
    ''' rebuilds the title.
    ''' </summary>
    Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoOrganizacia.EditValueChanged
        NastavLookupyPodlaOrganizacie()
        SetFormText()
    End Sub
    Private Sub NastavLookupyPodlaOrganizacie()
        SpolFunES.NastavFilterPodlaOrganizacie(BGridLookUpEditXnoPrevadzka, BGridLookUpEditXnoOrganizacia)
        SpolFunES.NastavFilterPodlaOrganizacie(BLookUpEditXnoUmiestnenie, BGridLookUpEditXnoOrganizacia)
    End Sub

    ''' <summary>
    ''' Builds the title from the selected values in a fixed order, skipping any without a value.
    ''' Example: organization "A", no operation, placement "B" gives "Zariadenie / A / B".
    ''' </summary>
    Private Sub SetFormText()
        Me.Text = "Zariadenie"
        If DataSpolFun.MaHodnotu(BGridLookUpEditXnoOrganizacia.EditValue) Then
            Dim oOrganizacia = CType(BGridLookUpEditXnoOrganizacia.EditValue, Data.tOrganizacia)
            Me.Text = $"{Me.Text} / {oOrganizacia.Nazov}"
        End If
        If DataSpolFun.MaHodnotu(BGridLookUpEditXnoPrevadzka.EditValue) Then
            Dim oPrevadzka = CType(BGridLookUpEditXnoPrevadzka.EditValue, Data.tPrevadzka)
            Me.Text = $"{Me.Text} / {oPrevadzka.Nazov}"
        End If
        If DataSpolFun.MaHodnotu(BLookUpEditXnoUmiestnenie.EditValue) Then
            Dim oUmiestnenie = CType(BLookUpEditXnoUmiestnenie.EditValue, Data.tUmiestnenie)
            Me.Text = $"{Me.Text} / {oUmiestnenie.Popis}"
        End If
    End Sub
#End Region

#Region "ComponentCheckAndReset"

#End Region

    Private Sub BCheckEditVyhovujePrevadzke_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub EditPHP_Shown(sender As Object, e As EventArgs) Handles Me.Shown

    End Sub

#Region "Hlavny obrazok"

    ''' <summary>
    ''' Only refreshes the image preview, so its enabled state matches the loaded record.
    ''' </summary>
    Public Overrides Sub FormLoad()
        InicializujNahladObrazkaZariadenia()
    End Sub

    ''' <summary>
    ''' An image may be picked only when an undeleted, undisposed object and its unit of work exist,
    ''' saving is not forbidden on it, the form is not in enZobrazeni mode and the save button is
    ''' enabled. If saving is unavailable, picking is blocked too.
    ''' </summary>
    Private Function MozeVybratHlavnyObrazok() As Boolean
        Return EditObjectZariadenie IsNot Nothing AndAlso
               EditUnitOfWork IsNot Nothing AndAlso
               Not EditObjectZariadenie.IsDeleted AndAlso
               Not EditObjectZariadenie.IsDisposed AndAlso
               Not EditObjectZariadenie.ZakazanySave AndAlso
               EditMod <> Fw.Win.EditMod.enZobrazeni AndAlso
               BarButtonItemUloz.Enabled
    End Function

    ''' <summary>
    ''' Sets the pick permission first, then shows the current image. The null-conditional passes
    ''' Nothing when no device is loaded.
    ''' </summary>
    Private Sub InicializujNahladObrazkaZariadenia()
        NahladHlavnehoObrazka1.MozeVybratObrazok = MozeVybratHlavnyObrazok()
        NahladHlavnehoObrazka1.ZobrazObrazok(EditObjectZariadenie?.ObrazokZariadenia)
    End Sub

    ''' <summary>
    ''' Rechecks the permission because the state may have changed since the preview was set up.
    ''' Cancelling the file dialog or the replace prompt leaves the object unchanged. Any exception
    ''' from the assignment, including its permission and delete-refusal exceptions, is shown as a
    ''' warning with its message.
    ''' </summary>
    Private Sub VybratHlavnyObrazok(sender As System.Object, e As System.EventArgs) Handles NahladHlavnehoObrazka1.VybratObrazok
        If Not MozeVybratHlavnyObrazok() Then
            Exit Sub
        End If

        Using dialog = New OpenFileDialog With {.Title = "Vybrať obrázok zariadenia", .Filter = "Obrázky (*.jpg;*.jpeg;*.png;*.gif;*.bmp;*.tif;*.tiff)|*.jpg;*.jpeg;*.png;*.gif;*.bmp;*.tif;*.tiff", .CheckFileExists = True, .Multiselect = False, .RestoreDirectory = True}
            If dialog.ShowDialog(Me) <> DialogResult.OK Then
                Exit Sub
            End If

            Try
                If EditObjectZariadenie.ObrazokZariadenia IsNot Nothing Then
                    If MessageBox.Show(Me, "Zariadenie už má priradený obrázok. Chcete ho nahradiť?", "Obrázok zariadenia", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then
                        Exit Sub
                    End If
                End If

                PriradObrazokZariadenia(dialog.FileName)
            Catch ex As Exception
                MessageBox.Show(Me, "Obrázok sa nepodarilo načítať." + Environment.NewLine + ex.Message, "Obrázok zariadenia", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Throws before changing anything if the permission check fails.
    ''' </summary>
    Private Sub PriradObrazokZariadenia(subor As String)
        If Not MozeVybratHlavnyObrazok() Then
            Throw New UnauthorizedAccessException("Nemáte oprávnenie meniť obrázok zariadenia.")
        End If

        ' kontrola, či je to obrázok
        Using subory As IO.FileStream = IO.File.OpenRead(subor)
            ' Image.FromStream throws for a file that is not a readable image, so the check stops
            ' before any image object is created.
            Using img = Drawing.Image.FromStream(subory)
                ' ok, je to obrázok
            End Using
        End Using

        Dim oPovodnyObrazok = EditObjectZariadenie.ObrazokZariadenia
        ' The right to delete the old image is checked before the new one is created, so a missing
        ' right leaves the session without an orphan image.
        If oPovodnyObrazok IsNot Nothing AndAlso oPovodnyObrazok.ZakazanyDelete Then
            Throw New UnauthorizedAccessException("Nemáte oprávnenie vymazať pôvodný obrázok.")
        End If

        ' pridám nový obrázok
        Dim oNovyObrazok = New Data.tObrazok(EditObjectZariadenie.Session)
        If oNovyObrazok.ZakazanyNovy Then
            Throw New UnauthorizedAccessException("Nemáte oprávnenie pridať obrázok.")
        End If
        ' Fills the new image object from the chosen file.
        PridajPrilohu.NaplnPrilohuZoSuboru(subor, String.Empty, oNovyObrazok, False)

        ' hack with lifetime
        Using img = PanelObrazkyDrahaVTZV3.NacitajObrazok(oNovyObrazok)
        End Using

        ' pre overenie velkosti, typu, hash, ...
        oNovyObrazok.KontrolovatSubor = True

        ' nastavím nový obrázok a vymažem pôvodný
        EditObjectZariadenie.ObrazokZariadenia = oNovyObrazok
        ' Nemazat and TextNemozemMazat are saved before Delete because a refused delete is
        ' detected through them or through IsDeleted staying False.
        If oPovodnyObrazok IsNot Nothing Then
            Dim nemazatOriginal As Boolean = EditUnitOfWork.Nemazat
            Dim textOriginal As String = EditUnitOfWork.TextNemozemMazat
            oPovodnyObrazok.Delete()

            If Not oPovodnyObrazok.IsDeleted OrElse EditUnitOfWork.Nemazat Then
                ' The refusal text is read before the flags are restored so the thrown message
                ' carries its reason. The old image is reattached and the new one deleted, which
                ' leaves the device as it was.
                Dim textOriginalPovodny As String = EditUnitOfWork.TextNemozemMazat
                EditObjectZariadenie.ObrazokZariadenia = oPovodnyObrazok
                oNovyObrazok.Delete()
                EditUnitOfWork.Nemazat = nemazatOriginal
                EditUnitOfWork.TextNemozemMazat = textOriginal

                Throw New InvalidOperationException("Pôvodný obrázok nie je možné vymazať. " + textOriginalPovodny)
            End If
        End If

        ' Refreshes the preview so it shows the newly assigned image.
        InicializujNahladObrazkaZariadenia()
    End Sub

#End Region

#Region "DefinicePrehliadok"
    ''' <summary>
    ''' Generates inspection definitions for the chosen group into the object's DefiniciePrehliadok
    ''' collection, passing "ZariadeniePHP" as the device kind.
    ''' </summary>
    Private Sub BSimpleButtonDefiniciaPrehliadok_Click(sender As Object, e As EventArgs) Handles BSimpleButtonDefiniciaPrehliadok.Click
        SpolocneFunkcieVtz.GenerujDefiniciePrehliadok(EditObject, "ZariadeniePHP", CType(EditObject, Data.tVtzZariadeniePHP).Skupina, CType(EditObject, Data.tVtzZariadeniePHP).DefiniciePrehliadok)

    End Sub

    ''' <summary>
    ''' Locks the group lookup while any definitions exist and unlocks it when the grid is empty.
    ''' Example: a count of 0 enables it and a count of 3 disables it. A Nothing collection leaves
    ''' the lookup as it was.
    ''' </summary>
    Public Sub EditPHP_ZmenaRiadkovGridu() Handles UPanelGridDefiniciaPrehliadok.ZmenaRiadkovGridu
        Dim DefiniciePrehliadok = CType(EditObject, Data.tVtzZariadeniePHP).DefiniciePrehliadok
        If DefiniciePrehliadok IsNot Nothing Then
            If DefiniciePrehliadok.Count < 1 Then
                BLookUpEditXnoSkupinaDruh.Enabled = True
            Else
                BLookUpEditXnoSkupinaDruh.Enabled = False
            End If
        End If
    End Sub

#End Region


End Class
End Namespace
