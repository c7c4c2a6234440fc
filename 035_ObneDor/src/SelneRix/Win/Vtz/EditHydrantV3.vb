' Provides the edit form for a hydrant device record: the constructor binds every editor and child
' grid to the edited object, and the Load handler and the new-record command fill defaults for a
' fresh record. The defaults are the first hydrant group, the organization and location taken from
' a parent location, and a copy of each hydrant inspection definition from the catalogue.
' Organization and operation changes refilter the dependent lookups and rebuild the window title.
' A separate path lets the user replace the device's main image, checking permissions, validating
' the file and rolling back when the old image cannot be deleted.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.SelneRix.Data

Namespace EcoSun.Win.Vtz

Partial Public Class EditHydrantV3
    Inherits EditZariadenieBase


#Region "New, Load, InitProperties"

    ''' <summary>
    ''' Runs without the base constructor's parameters and never calls InitProperties, so the
    ''' editors stay unbound.
    ''' </summary>
    Public Sub New()
        ' Vola navrhar formularov.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The working constructor; the base call must run first so that EditObject and EditUnitOfWork
    ''' exist before InitProperties binds against them.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)

        MyBase.New(EDP)

        ' Vola navrhar formularov.
        InitializeComponent()

        ' Binding is skipped in the designer, where no unit of work or data is available.
        If Not Systemove.IsDesignMode Then

            ' Nastavenie vlastnosti objektov.
            InitProperties()

        End If

        ' Runs after InitProperties, so this cast of EditObject is the value the field holds once
        ' construction ends.
        oPomocnyObjekt = CType(EditObject, tVtzZariadenieHydrant)

    End Sub

    ''' <summary>
    ''' Binds each editor to a property of the edited hydrant through the base class's BindXpo
    ''' helpers, then attaches the child grids.
    ''' </summary>
    Private Sub InitProperties()

        ' Marks the record as a hydrant before any binding, so the bound editors and later lookups
        ' see the device kind already set.
        CType(EditObject, tZariadenie).DruhVtz = EnumDruhVTZ.Hydrant
        oPomocnyObjekt = EnumDruhVTZ.Hydrant

        ' Sets the image preview's enabled state and current image before the form is shown.
        InicializujNahladObrazkaZariadenia()

        ' *************************************************************************************
        BTextEditEvidencneCislo.Init(EditUnitOfWork, GetType(tVtzZariadenieHydrant), tVtzZariadenieHydrant.Fields.EvidencneCislo.PropertyName)

        ' *************************************************************************************
        BindXpoTextEdit(BTextEditEvidencneCislo, tVtzZariadenieHydrant.Fields.EvidencneCislo.PropertyName)

        ' *************************************************************************************
        BindXpoTextEdit(BTextEditVyrobneCislo, tVtzZariadenieHydrant.Fields.SerioveCislo.PropertyName)

        ' *************************************************************************************
        BindXpoTextEdit(BTextEditUmiestnenieText, tVtzZariadenieHydrant.Fields.UmiestnenieText.PropertyName)

        ' *************************************************************************************
        BindXpoRtfPanel(RtFpanelPoznamky, tVtzZariadenieHydrant.Fields.Poznamka.PropertyName)

        ' *************************************************************************************
        BindXpoGridLookup(BGridLookUpEditXnoOrganizacia, tOrganizacia.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)), tVtzZariadenieHydrant.Fields.Organizacia.PropertyName & "!", New String() {tOrganizacia.Fields.Nazov.PropertyName, tOrganizacia.Fields.PostovaAdresa.PropertyName}, 0)

        ' Visibility of the operation lookup comes from application data; the Load handler later
        ' passes this editor to SkryLayoutItem.
        BGridLookUpEditXnoPrevadzka.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyPrevadzky")

        ' *************************************************************************************
        BindXpoGridLookup(BGridLookUpEditXnoPrevadzka, tPrevadzka.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka)), tVtzZariadenieHydrant.Fields.Prevadzka.PropertyName & "!", New String() {tPrevadzka.Fields.Nazov.PropertyName}, 0)

        ' *************************************************************************************
        BindXpoLookup(BLookUpEditXnoUmiestnenie, tUmiestnenie.Fields.Popis.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tUmiestnenie)), "UmiestnenieObjekt!", New String() {tUmiestnenie.Fields.Popis.PropertyName})

        ' *************************************************************************************
        BindXpoLookup(BLookUpEditXnoSkupinaDruh, tSkupinaVtz.Fields.SkupinaKod.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tSkupinaVtz), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Hydrant)), tVtzZariadenieHydrant.Fields.Skupina.PropertyName & "!", New String() {tSkupinaVtz.Fields.SkupinaKod.PropertyName, tSkupinaVtz.Fields.SkupinaNazov.PropertyName})

        ' *************************************************************************************
        BindXpoLookup(BLookUpEditXnoDruhMerania, tDruhMerania.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tDruhMerania), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Hydrant)), tVtzZariadenieHydrant.Fields.DruhMerania.PropertyName & "!", New String() {tDruhMerania.Fields.Nazov.PropertyName})

        ' Hose and nozzle condition use the same status table but each gets its own collection
        ' instance.
        BindXpoLookup(BLookUpEditXnoPrevSchopHadice, tStavZariadenia.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tStavZariadenia)), tVtzZariadenieHydrant.Fields.StavHadica.PropertyName & "!", New String() {tStavZariadenia.Fields.Nazov.PropertyName})

        BindXpoLookup(BLookUpEditXnoPrevSchopPrudnice, tStavZariadenia.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tStavZariadenia)), tVtzZariadenieHydrant.Fields.StavPrudnica.PropertyName & "!", New String() {tStavZariadenia.Fields.Nazov.PropertyName})

        BindXpoLookup(BLookUpEditXnoDruhHydrant, tDruhZariadeniaHydrant.Fields.Popis.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tDruhZariadeniaHydrant)), tVtzZariadenieHydrant.Fields.DruhZariadeniaHydrant.PropertyName & "!", New String() {tDruhZariadeniaHydrant.Fields.Popis.PropertyName})

        ' The remaining technical fields live on the nested TechParamHydrantV31 control but bind
        ' to the same edited object.
        BindXpoTextEdit(TechParamHydrantV31.BTextEditPoznamka, tVtzZariadenieHydrant.Fields.PoznamkaZariadenia.PropertyName)

        ' Date editors are bound through the text-edit helper as well.
        BindXpoTextEdit(TechParamHydrantV31.BDateEditDátumZaradenia, tVtzZariadenieHydrant.Fields.DatumZaradenia.PropertyName)

        BindXpoTextEdit(TechParamHydrantV31.BDateEditDatumVyroby, tVtzZariadenieHydrant.Fields.DatumVyroby.PropertyName)

        BindXpoTextEdit(TechParamHydrantV31.BTextEditVyrobca, tVtzZariadenieHydrant.Fields.Vyrobca.PropertyName)

        BindXpoLookup(TechParamHydrantV31.BLookUpEditXnoZodpovedny, tUzivatel.Fields.LoginMeno.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tUzivatel)), tVtzZariadenieHydrant.Fields.Technik.PropertyName & "!", New String() {tUzivatel.Fields.LoginMeno.PropertyName, tUzivatel.Fields.Priezvisko.PropertyName, tUzivatel.Fields.Meno.PropertyName})

        BindXpoLookup(TechParamHydrantV31.BLookUpEditXnoStav, tStavZariadenia.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tStavZariadenia)), tVtzZariadenieHydrant.Fields.Stav.PropertyName & "!", New String() {tStavZariadenia.Fields.Nazov.PropertyName})

        BindXpoTextEdit(TechParamHydrantV31.BTextEditPopis, tVtzZariadenieHydrant.Fields.PopisStavu.PropertyName)

        BindXpoCheckEdit(TechParamHydrantV31.BCheckEditSchopnost, tVtzZariadenieHydrant.Fields.VyhovujePrevadzke.PropertyName)

        BindXpoTextEdit(TechParamHydrantV31.BTextEditHadicaTyp, tVtzZariadenieHydrant.Fields.HadicaTyp.PropertyName)

        BindXpoTextEdit(TechParamHydrantV31.BTextEditHadicaRokVyroby, tVtzZariadenieHydrant.Fields.HadicaRokVyroby.PropertyName)

        BindXpoTextEdit(TechParamHydrantV31.BTextEditHadicaDlzka, tVtzZariadenieHydrant.Fields.HadicaDlzka.PropertyName)

        ' Child grids are attached last, after all scalar bindings.
        SetGridPanels()

    End Sub

    ''' <summary>
    ''' Attaches each child grid to one collection property of the edited hydrant; grids given an
    ''' edit-form type open that form for their rows, and the others pass Nothing.
    ''' </summary>
    Friend Sub SetGridPanels()
        UPanelGridDefiniciaPrehliadok.InitAsChildEdit(EditObject, tVtzZariadenieHydrant.Fields.DefiniciePrehliadok.PropertyName, GetType(EditDefiniciaPrehliadky), AplikaciaWin, True, Nothing, True)
        ' *************************************************************************************
        UPanelGridPrehliadky1.DC_Postfix = "Polozky"
        UPanelGridPrehliadky1.InitAsChildEdit(EditObject, tVtzZariadenieHydrant.Fields.Prehliadky.PropertyName, GetType(EditPrehliadka), AplikaciaWin, True, Nothing, True)
        ' *************************************************************************************
        UPanelGridPorucha.InitAsChildEdit(EditObject, tVtzZariadenieHydrant.Fields.Poruchy.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
        ' *************************************************************************************
        UPanelGridFilePriloha.InitAsChildEdit(EditObject, tVtzZariadenieHydrant.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
        ' *************************************************************************************
        UPanelGridNedostatky.InitAsChildEdit(EditObject, AplikaciaWin)
        ' *************************************************************************************
        UPanelGridPolozkyZariadenia1.InitAsChildEdit(EditObject, tVtzZariadenieHydrant.Fields.Polozky.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
        UPanelGridZoznamDokumetnacie1.InitAsChildEdit(EditObject, tVtzZariadenieHydrant.Fields.ZoznamDokumentacie.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
    End Sub

    ' ************************************************************************
    Private Sub EditHydrant_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' Vytvorenie noveho objektu.
        NovyZaznam()
        ' Pushes the values just set by NovyZaznam from the editors into the bound data before the
        ' user starts editing.
        BindingContext(EditCollection).EndCurrentEdit()
        SkryLayoutItem(BGridLookUpEditXnoPrevadzka, LayoutControlItemPrevadzka)

    End Sub

#End Region ' New, Load, InitProperties

    ''' <summary>
    ''' Applies defaults only when the form is in new mode; in other modes it does nothing.
    ''' </summary>
    Private Sub NovyZaznam()

        If EditMod = EditMod.eNew Then

            ' Nastavit defaultnu skupinu.
            Dim defaultSkupina As Object = EditUnitOfWork.FindObject(GetType(tSkupinaVtz), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Hydrant))
            ' When no hydrant group exists the group editor is left empty.
            If defaultSkupina IsNot Nothing Then
                BLookUpEditXnoSkupinaDruh.EditValue = DirectCast(defaultSkupina, tSkupinaVtz)
            End If

            ' When the form is opened from a location, organization and location are copied from
            ' it and both editors are locked so the device stays under that parent.
            If ParentObject IsNot Nothing Then
                If TypeOf ParentObject Is tUmiestnenie Then

                    CType(EditObject, tVtzZariadenieHydrant).Organizacia = CType(ParentObject, tUmiestnenie).Organizacia
                    ' Setting the editor value raises its EditValueChanged handler, which
                    ' refilters the dependent lookups and rebuilds the title.
                    BGridLookUpEditXnoOrganizacia.EditValue = CType(EditObject, tVtzZariadenieHydrant).Organizacia
                    BGridLookUpEditXnoOrganizacia.Enabled = False

                    CType(EditObject, tVtzZariadenieHydrant).UmiestnenieObjekt = CType(ParentObject, tUmiestnenie)
                    BLookUpEditXnoUmiestnenie.EditValue = CType(EditObject, tVtzZariadenieHydrant).UmiestnenieObjekt
                    BLookUpEditXnoUmiestnenie.Enabled = False

                End If
            End If

            ' Loads every catalogue inspection definition for hydrants in the edited object's
            ' session so the new entries can reference them.
            Dim definiciePrehliadok As XPCollectionSun(Of tCisDefiniciePrehliadky) = _
                New XPCollectionSun(Of tCisDefiniciePrehliadky)(EditObject.Session, CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Hydrant))

            For Each def As tCisDefiniciePrehliadky In definiciePrehliadok

                Dim definiciaPrehliadky As New tDefiniciaPrehliadky(CType(EditObject.Session, UnitOfWorkSelneRix))
                definiciaPrehliadky.Definicia = def
                definiciaPrehliadky.Interval = def.Interval
                ' Interval is copied as is and scale falls back to year when the catalogue has
                ' none; for example a catalogue entry with interval 6 and no scale yields an entry
                ' with interval 6 and scale Rok.
                If DataSpolFun.MaHodnotu(def.Mierka) Then
                    definiciaPrehliadky.Mierka = def.Mierka
                Else
                    definiciaPrehliadky.Mierka = eMierka.Rok
                End If
                CType(EditObject, tVtzZariadenieHydrant).DefiniciePrehliadok.Add(definiciaPrehliadky)

            Next
        End If

    End Sub

    ''' <summary>
    ''' Handles the new-record command; runs after the base handler so the preview and defaults act
    ''' on whatever EditObject holds once it returns, then moves focus to the evidence number.
    ''' </summary>
    Public Overrides Sub BarKlikNovy()

        MyBase.BarKlikNovy()

        InicializujNahladObrazkaZariadenia()

        NovyZaznam()
        BTextEditEvidencneCislo.Focus()

    End Sub

    ''' <summary>
    ''' A change of operation refilters the location lookup by both organization and operation and
    ''' rebuilds the title.
    ''' </summary>
    Private Sub ZmenaPriPrevadzke(ByVal sender As Object, e As System.EventArgs) Handles BGridLookUpEditXnoPrevadzka.EditValueChanged
        NastavLookupyPodlaOrganizacieAPrevadzky()
        SetFormText()
    End Sub

    Private Sub NastavLookupyPodlaOrganizacieAPrevadzky()
        SpolFunES.NastavFilterPodlaOrganizacieAPrevadzky(BLookUpEditXnoUmiestnenie, BGridLookUpEditXnoOrganizacia, BGridLookUpEditXnoPrevadzka)
    End Sub

    ''' <summary>
    ''' A change of organization refilters both the operation and the location lookups by that
    ''' organization.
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
    ''' Builds the title from the fixed word and each selected parent, skipping empty ones;
    ''' organization A, operation B and location C give "Zariadenie / A / B / C", and with only A
    ''' selected it is "Zariadenie / A".
    ''' </summary>
    Private Sub SetFormText()
        Me.Text = "Zariadenie"
        If DataSpolFun.MaHodnotu(BGridLookUpEditXnoOrganizacia.EditValue) Then
            Dim Organizacia As tOrganizacia = DirectCast(BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia)
            Me.Text = String.Format("{0} / {1}", Me.Text, Organizacia.Nazov)
        End If
        If DataSpolFun.MaHodnotu(BGridLookUpEditXnoPrevadzka.EditValue) Then
            Dim prevadzka As tPrevadzka = DirectCast(BGridLookUpEditXnoPrevadzka.EditValue, tPrevadzka)
            Me.Text = String.Format("{0} / {1}", Me.Text, prevadzka.Nazov)
        End If
        If DataSpolFun.MaHodnotu(BLookUpEditXnoUmiestnenie.EditValue) Then
            ' Miesto.
            Dim UmiestnenieZariadenie As tUmiestnenie = DirectCast(BLookUpEditXnoUmiestnenie.EditValue, tUmiestnenie)
            Me.Text = String.Format("{0} / {1}", Me.Text, UmiestnenieZariadenie.Popis)
        End If
    End Sub

    Private Sub EditHydrant_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
    End Sub

    Private Sub BCheckEditSchopnost_CheckedChanged(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' The base form-load hook here only refreshes the image preview.
    ''' </summary>
    Public Overrides Sub FormLoad()
        InicializujNahladObrazkaZariadenia()
    End Sub

    ''' <summary>
    ''' Typed view of EditObject; the cast yields Nothing when EditObject is Nothing.
    ''' </summary>
    Public ReadOnly Property EditObjectZariadenie As tVtzZariadenieHydrant
        Get
            Return CType(EditObject, tVtzZariadenieHydrant)
        End Get
    End Property

    ''' <summary>
    ''' The image may be changed only for a live, saveable record in a non-read-only mode while the
    ''' save button is enabled; each condition must hold.
    ''' </summary>
    Private Function MozeVybratHlavnyObrazok() As Boolean
        Return EditObjectZariadenie IsNot Nothing _
            AndAlso EditUnitOfWork IsNot Nothing _
            AndAlso Not EditObjectZariadenie.IsDeleted _
            AndAlso Not EditObjectZariadenie.IsDisposed _
            AndAlso Not EditObjectZariadenie.ZakazanySave _
            AndAlso Me.EditMod <> EditMod.eReadonly _
            AndAlso BarButtonItemUloz.Enabled
    End Function

    Private Sub InicializujNahladObrazkaZariadenia()
        NahladHlavnehoObrazka1.MozeVybratObrazok = MozeVybratHlavnyObrazok()
        ' The null-conditional access passes Nothing to the preview when there is no edited
        ' object.
        NahladHlavnehoObrazka1.ZobrazObrazok(EditObjectZariadenie?.ObrazokZariadenia)
    End Sub

    ''' <summary>
    ''' Rechecks permission because the preview event may fire after the state has changed; any
    ''' exception from assigning the image, including the permission ones, ends in a warning message
    ''' rather than leaving the form.
    ''' </summary>
    Private Sub VybratHlavnyObrazok(sender As Object, e As EventArgs) Handles NahladHlavnehoObrazka1.VybratObrazok
        If Not MozeVybratHlavnyObrazok() Then Return

        Dim openFileDialog As New OpenFileDialog With {
            .Title = "Vybrať obrázok zariadenia",
            .Filter = "Obrázky (*.jpg;*.jpeg;*.png;*.gif;*.bmp;*.tif;*.tiff)|*.jpg;*.jpeg;*.png;*.gif;*.bmp;*.tif;*.tiff",
            .CheckFileExists = True,
            .Multiselect = False,
            .RestoreDirectory = True
        }

        Using openFileDialog
            If openFileDialog.ShowDialog(Me) <> DialogResult.OK Then Return

            Try
                ' Replacing an existing image needs explicit confirmation; answering No leaves the
                ' record unchanged.
                If EditObjectZariadenie.ObrazokZariadenia IsNot Nothing _
                    AndAlso MessageBox.Show(Me, "Zariadenie už má priradený obrázok. Chcete ho nahradiť?", "Obrázok zariadenia", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then

                    Return
                End If

                PriradObrazokZariadenia(openFileDialog.FileName)
            Catch ex As Exception
                MessageBox.Show(Me, "Obrázok sa nepodarilo načítať." & Environment.NewLine & ex.Message, "Obrázok zariadenia", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Using
    End Sub

    Private Sub PriradObrazokZariadenia(subor As String)
        ' Repeats the check so the method refuses to work even when called outside the dialog
        ' handler.
        If Not MozeVybratHlavnyObrazok() Then
            Throw New UnauthorizedAccessException("Nemáte oprávnenie meniť obrázok zariadenia.")
        End If

        ' Opens the file read-only and decodes it once just to confirm it is a readable image;
        ' Image.FromStream throws otherwise, before anything on the record changes.
        Using stream As New System.IO.FileStream(subor, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
            Using obrazok As Image = Image.FromStream(stream)
            End Using
        End Using

        Dim povodnyObrazok As tObrazok = EditObjectZariadenie.ObrazokZariadenia

        ' Both permission checks run before the new image is attached or the old one deleted.
        If povodnyObrazok IsNot Nothing AndAlso povodnyObrazok.ZakazanyDelete Then
            Throw New UnauthorizedAccessException("Nemáte oprávnenie vymazať pôvodný obrázok.")
        End If

        Dim novyObrazok As New tObrazok(EditObjectZariadenie.Session)
        If novyObrazok.ZakazanyNovy Then
            Throw New UnauthorizedAccessException("Nemáte oprávnenie pridať obrázok.")
        End If

        PridajPrilohu.NaplnPrilohuZoSuboru(subor, String.Empty, novyObrazok, False)

        ' The returned object is disposed at once; an exception raised here also stops the method
        ' before the image is attached.
        Using PanelObrazkyDrahaVTZV3.NacitajObrazok(novyObrazok)
        End Using

        novyObrazok.KontrolovatSubor = True
        ' The new image is attached before the old one is deleted, so the record always references
        ' one of them.
        EditObjectZariadenie.ObrazokZariadenia = novyObrazok

        If povodnyObrazok IsNot Nothing Then
            ' The unit of work's delete-blocking flag and message are saved first because the
            ' Delete call below can change them.
            Dim staryNemazat As Boolean = EditUnitOfWork.Nemazat
            Dim staryTextNemozemMazat As String = EditUnitOfWork.TextNemozemMazat

            povodnyObrazok.Delete()

            ' Deletion counts as refused when the object is still not deleted or the unit of work
            ' has flagged it; then the old image is reattached, the new one deleted and the saved
            ' flags restored, and the blocking text captured beforehand goes into the exception.
            If Not povodnyObrazok.IsDeleted OrElse EditUnitOfWork.Nemazat Then
                Dim nemazatPovodny As String = EditUnitOfWork.TextNemozemMazat

                EditObjectZariadenie.ObrazokZariadenia = povodnyObrazok

                novyObrazok.Delete()

                EditUnitOfWork.Nemazat = staryNemazat
                EditUnitOfWork.TextNemozemMazat = staryTextNemozemMazat

                Throw New InvalidOperationException("Pôvodný obrázok nie je možné vymazať. " & nemazatPovodny)
            End If
        End If

        ' Refreshes the preview only after a successful replacement.
        InicializujNahladObrazkaZariadenia()
    End Sub

    Private Sub BSimpleButtonDefiniciaPrehliadok_Click(sender As Object, e As EventArgs) Handles BSimpleButtonDefiniciaPrehliadok.Click
        ' Generates inspection definitions from the currently selected group into the hydrant's
        ' definition collection, passing the device type name "ZariadenieHydrant".
        SpolocneFunkcieVtz.GenerujDefiniciePrehliadok(EditObject, "ZariadenieHydrant", CType(EditObject, tVtzZariadenieHydrant).Skupina, CType(EditObject, tVtzZariadenieHydrant).DefiniciePrehliadok)
    End Sub

End Class

End Namespace
