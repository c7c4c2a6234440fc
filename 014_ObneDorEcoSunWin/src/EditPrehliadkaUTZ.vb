' Detail edit form for a tUtzPrehliadka object. The parameterised constructor binds the editor
' controls to the object's properties, and tab pages build their child grids and RTF panel only
' when first initialised. The Dokoncene checkbox drives NastavDokoncenie, which enables or clears
' the group of result fields. GetTitle builds a caption from six global setting slots and is
' reused for the layout group, the task's Zadanie and the reminder text. BeforeSave fills task
' fields, pushes completed results onto the related tZariadenie, calls
' DatoveFunkcieUTZ.PrehliadkaJedna, prepares the reminder and refreshes the parent grid. Option
' Compare Text makes every string comparison here case-insensitive.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class EditPrehliadkaUTZ : Inherits _frmEditDetail


    ''' <summary>
    ''' Returns EditObject as tUtzPrehliadka through an implicit conversion, so it throws at run
    ''' time if the form is editing any other type.
    ''' </summary>
    Public ReadOnly Property EditObjectPrehliadka As tUtzPrehliadka
        Get
            Return EditObject
        End Get
    End Property

    ''' <summary>
    ''' Resolves the value in a fixed order: the object's own DruhUtz, then the parent's DruhUtz,
    ''' then Nothing, which yields the type's default value.
    ''' </summary>
    Public ReadOnly Property DruhUtz As EnumDruhUTZ
        Get
            ' A value whose text is "0" counts as unset, just like a value MaHodnotu rejects, so
            ' the parent is consulted instead.
            If DataSpolFun.MaHodnotu(EditObjectPrehliadka.DruhUtz) AndAlso EditObjectPrehliadka.DruhUtz.ToString <> "0" Then
                Return EditObjectPrehliadka.DruhUtz
            Else
                ' The type test is exact, so any parent other than tOrganizacia itself is
                ' converted to tZariadenie, and a parent of another type fails that conversion.
                If ParentObject IsNot Nothing AndAlso ParentObject.GetType IsNot GetType(tOrganizacia) Then
                    Dim ParentZariadenie As tZariadenie = ParentObject
                    Return ParentZariadenie.DruhUtz
                End If
                Return Nothing
            End If
        End Get
    End Property


    ''' <summary>
    ''' Used by the designer. It makes no bindings, and the licence check runs only outside design
    ''' mode.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        If Not Systemove.IsDesignMode = True Then
            InitLicense()
        End If
    End Sub

    ''' <summary>
    ''' InitProperties must follow InitializeComponent because it binds the controls that
    ''' InitializeComponent creates.
    ''' </summary>
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        If Not Systemove.IsDesignMode = True Then
            InitProperties()
            InitLicense()
        End If
        BarBackgroundColor = EcoSun.Data.Konstanty.BackColorPrehliadka
    End Sub



    ''' <summary>
    ''' Delegates the licence count check for tUtzPrehliadka records to the shared application
    ''' object, passing this form and the EditUnitOfWork.
    ''' </summary>
    Private Sub InitLicense()
        If Not AplikaciaWin.SpolocneAppWin.LicenciaPocet(EditUnitOfWork, GetType(tUtzPrehliadka), String.Empty, Me, "AppUtzDemo", 50, Nothing) Then Exit Sub
    End Sub

    Private Sub InitProperties()
        ' Stores the resolved DruhUtz in the inherited oPomocnyObjekt before any binding is made.
        oPomocnyObjekt = DruhUtz

        BindXpoTextEdit(BDateEditDatumPlan, "Termin")
        BindXpoLookup(BLookUpEditXnoZodpovedny, "LoginMeno", DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork, Nothing), "Zodpovedny!", New String() {"LoginMeno", "Priezvisko", "Meno"})
        BindXpoCheckEdit(BCheckEditKalendar, "Kalendar")
        BindXpoCheckEdit(BCheckEditPripomienka, "JePripomienka")
        ' Bound directly rather than through a BindXpo helper. With OnPropertyChanged,
        ' PripomienkaTrvanie updates on every edit instead of when the editor is validated.
        DurationEditPrehliadka.DataBindings.Add(New Binding("EditValue", EditObject, "PripomienkaTrvanie", True, DataSourceUpdateMode.OnPropertyChanged))

        ' The list holds only types whose DruhUtz equals the resolved value. The filter is
        ' evaluated once here, so changing DruhUtz later does not refilter it.
        BindXpoLookup(BLookUpEditXnoDruhPrehliadky, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tUtzDruhPrehliadky), CriteriaOperator.Parse("DruhUtz = ? ", DruhUtz)), "DruhPrehliadky!", New String() {"Nazov"})

        BindXpoLookup(BLookUpEditXnoVykonavatel, "Vykonavatel", New XPCollectionSun(EditUnitOfWork, GetType(tUtzVykonavatelPrehliadky)), "VykonavatelPrehliadky!", New String() {"Vykonavatel"})
        BindXpoTextEdit(BTextEditPopisPrehliadky, "PopisPrehliadky")
        BindXpoCheckEdit(BCheckEditDokoncena, "Dokoncene")
        BindXpoTextEdit(BDateEditDatumVykonania, "Datum")
        BindXpoLookup(BLookUpEditXnoVykonal, "LoginMeno", DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork, Nothing), "Vykonal!", New String() {"LoginMeno", "Priezvisko", "Meno"})
        BindXpoTextEdit(BTextEditPritomny, "Pritomny")

        BindXpoLookup(BLookUpEditXnoStav, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tStavZariadenia)), "StavZariadenia!", New String() {"Nazov"})
        BindXpoCheckEdit(BCheckEditVyhovuje, "VyhovujePrevadzke")
        BindXpoCheckEdit(BCheckEditVyradene, "Vyradene")
        BindXpoTextEdit(BTextEditPopisStavu, "PopisStavu")
        BCheckEditDokoncena.Text = EcoSun.Data.Konstanty.STR_PopisAktivityPrehliadkyUtz

        ' Sets the initial enabled state and caption once bindings exist. The Shown handler
        ' repeats both after the form is displayed.
        NastavDokoncenie()
        OznaceniePrehliadky()
    End Sub

    ''' <summary>
    ''' The tab for Nedostatky is shown or hidden according to the application setting
    ''' UtzModulyNedostatky.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        BXtraTabPageNedostatky.Visibility = AplikaciaData.DajViditelnost("UtzModulyNedostatky")
    End Sub

    ''' <summary>
    ''' Each page's content is created only when the tab control raises PageInit for it, matched by
    ''' page name.
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        Select Case page.Name
            Case BXtraTabPageNedostatky.Name
                Dim NedostatkyPanel As New uPanelGrid
                page.AddPanel(NedostatkyPanel, LayNew)
                ' The child grid edits the Nedostatky collection of the current object, in the
                ' same editing context as this form.
                NedostatkyPanel.InitAsChildEdit(EditObject, "Nedostatky", Nothing, AplikaciaWin, True, Nothing, True)
            Case BXtraTabPagePrilohy.Name
                Dim PrilohyPanel As New uPanelGridFileEcoSun
                page.AddPanel(PrilohyPanel, LayNew)
                PrilohyPanel.InitAsChildEdit(EditObject, "Prilohy", Nothing, AplikaciaWin, True, Nothing, True)
            Case BXtraTabPagePoznamky.Name
                Dim RtfPanel As New RTFpanel
                page.AddUserControl(RtfPanel, Nothing)
                BindXpoRtfPanel(RtfPanel, "Poznamka")
        End Select
    End Sub

    ''' <summary>
    ''' Copies Organizacia, and for a device parent also Prevadzka, onto the tUloha side of the
    ''' object. With no parent nothing changes, and null values on the device never overwrite
    ''' existing ones.
    ''' </summary>
    Private Sub FieldsFromParentZariadenie()
        If ParentObject IsNot Nothing AndAlso ParentObject.GetType Is GetType(tOrganizacia) Then
            CType(EditObjectPrehliadka, tUloha).Organizacia = ParentObject
        Else
            Dim Zariadenie As tZariadenie = ParentObject
            If Zariadenie Is Nothing Then Exit Sub
            If Zariadenie.Organizacia IsNot Nothing Then
                CType(EditObjectPrehliadka, tUloha).Organizacia = Zariadenie.Organizacia
            End If
            If Zariadenie.Prevadzka IsNot Nothing Then
                CType(EditObjectPrehliadka, tUloha).Prevadzka = Zariadenie.Prevadzka
            End If
        End If
    End Sub

    ''' <summary>
    ''' New-record defaults are applied on Load, and NovyZaznam itself limits them to add mode.
    ''' </summary>
    Private Sub EditPrehliadky_Load(sender As Object, e As EventArgs) Handles Me.Load
        NovyZaznam()
    End Sub

    ''' <summary>
    ''' Runs first in BeforeSave, so Zadanie and PopisUlohy reflect the final edits, including the
    ''' title built from the current selections.
    ''' </summary>
    Private Sub NaplnPoliaUlohy()
        CType(EditObjectPrehliadka, tUloha).PlanAktivita = DatoveFunkcieEcosun.GetTypAktivityByNazov(EcoSun.Data.Konstanty.STR_TypUlohyPrehliadkyUtz, EditUnitOfWork, True)
        CType(EditObjectPrehliadka, tUloha).Zadanie = GetTitle()
        CType(EditObjectPrehliadka, tUloha).PopisUlohy = EditObjectPrehliadka.PopisPrehliadky
    End Sub

    ''' <summary>
    ''' In add mode the object's own DruhUtz is normally unset, so the property falls back to the
    ''' parent device. The object is then stored with that value and marked CelyDen.
    ''' </summary>
    Private Sub NovyZaznam()
        If EditMod = EditMod.Pridavanie Then
            EditObjectPrehliadka.DruhUtz = DruhUtz
            EditObjectPrehliadka.CelyDen = True
            FieldsFromParentZariadenie()
        End If
    End Sub

    ''' <summary>
    ''' Uses the object's own Zariadenie, falling back to the parent. When neither is available, the
    ''' device-based parts are skipped.
    ''' </summary>
    Private Function GetTitle() As String
        Dim Zariadenie As tZariadenie
        If EditObjectPrehliadka.Zariadenie IsNot Nothing Then
            Zariadenie = EditObjectPrehliadka.Zariadenie
        Else
            Zariadenie = ParentObject
        End If

        Dim ZostavaCB2 As String = String.Empty
        ' Each of the global settings UtzNazovPrehliadky1 to UtzNazovPrehliadky6 selects one part.
        ' For example, if slot 5 is Prehliadka and slot 6 is Názov_zariadenia, the result is
        ' "Prehliadka", the separator, and then the device name.
        For intPocetCB2 As Integer = 1 To 6
            Dim Prvok As Object = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.GetMemberValue("UtzNazovPrehliadky" & intPocetCB2.ToString)
            If DataSpolFun.MaHodnotu(Prvok) Then
                Dim value As enumUdajePrehliadkyUTZ = CType(Prvok, enumUdajePrehliadkyUTZ)
                Select Case value
                    Case enumUdajePrehliadkyUTZ.Nič
                    Case enumUdajePrehliadkyUTZ.Prehliadka
                        ZostavaCB2 &= "Prehliadka"
                    Case enumUdajePrehliadkyUTZ.Druh_UTZ
                        If Zariadenie IsNot Nothing Then
                            ZostavaCB2 &= Zariadenie.DruhUtz.ToString()
                        End If
                    Case enumUdajePrehliadkyUTZ.Druh_prehliadky
                        ' An attached definition takes precedence over the object's own
                        ' DruhPrehliadky, even when the definition's value is null and nothing is
                        ' appended.
                        If EditObjectPrehliadka.DefiniciaPrehliadky IsNot Nothing Then
                            If EditObjectPrehliadka.DefiniciaPrehliadky.Definicia.DruhPrehliadky IsNot Nothing Then ZostavaCB2 &= EditObjectPrehliadka.DefiniciaPrehliadky.Definicia.DruhPrehliadky.Nazov
                        Else
                            If EditObjectPrehliadka.DruhPrehliadky IsNot Nothing Then ZostavaCB2 &= EditObjectPrehliadka.DruhPrehliadky.Nazov
                        End If
                    Case enumUdajePrehliadkyUTZ.Vykonávateľ_prehliadky
                        If EditObjectPrehliadka.DefiniciaPrehliadky IsNot Nothing Then
                            If EditObjectPrehliadka.DefiniciaPrehliadky.Definicia.VykonavatelPrehliadky IsNot Nothing Then ZostavaCB2 &= EditObjectPrehliadka.DefiniciaPrehliadky.Definicia.VykonavatelPrehliadky.Vykonavatel
                        Else
                            If EditObjectPrehliadka.VykonavatelPrehliadky IsNot Nothing Then ZostavaCB2 &= EditObjectPrehliadka.VykonavatelPrehliadky.Vykonavatel
                        End If
                    Case enumUdajePrehliadkyUTZ.Evidenčné_číslo_zariadenia
                        If Zariadenie IsNot Nothing Then ZostavaCB2 &= Zariadenie.EvidencneCislo
                    Case enumUdajePrehliadkyUTZ.Názov_zariadenia
                        If Zariadenie IsNot Nothing Then ZostavaCB2 &= Zariadenie.Nazov
                    Case enumUdajePrehliadkyUTZ.Organizácia
                        If Zariadenie IsNot Nothing AndAlso Zariadenie.Organizacia IsNot Nothing Then ZostavaCB2 &= Zariadenie.Organizacia.Nazov
                End Select
                ' The separator follows every slot that is not Nič, even when that slot appended
                ' nothing. Slot 6 never gets a separator.
                If value <> enumUdajePrehliadkyUTZ.Nič AndAlso intPocetCB2 <> 6 Then
                    ZostavaCB2 &= CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.UtzOddelovacUdajov
                End If
            End If
        Next
        Return ZostavaCB2
    End Function

    ''' <summary>
    ''' Public so that callers outside the form can refresh the caption after changing the object.
    ''' </summary>
    Public Sub OznaceniePrehliadky()
        LayoutControlGroupOznaceniePrehliadky.Text = GetTitle()
    End Sub

    Public Overrides Sub FormLoad()
        OznaceniePrehliadky()
        MyBase.FormLoad()
    End Sub


    ''' <summary>
    ''' Computes the reminder date as Termin minus the user's configured number of days. For
    ''' example, 5 gives Termin.AddDays(-5), while zero or a negative value gives
    ''' Termin.AddDays(-2).
    ''' </summary>
    Private Sub PripravPripomienku()
        Dim Pocet As Integer = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel.UtzPrehliadkyPripPocDniPred
        If DataSpolFun.MaHodnotu(DurationEditPrehliadka) = True Then Exit Sub
        If Pocet > 0 Then
            Pocet = Pocet * -1
        Else
            Pocet = -2
        End If
        ' Either branch leaves PripomienkaTermin equal to the shifted Termin. The comparison only
        ' skips an assignment that would not change the value.
        If EditObjectPrehliadka.PripomienkaTermin = Nothing Then
            EditObjectPrehliadka.PripomienkaTermin = EditObjectPrehliadka.Termin.AddDays(Pocet)
        ElseIf EditObjectPrehliadka.PripomienkaTermin <> EditObjectPrehliadka.Termin.AddDays(Pocet) Then
            EditObjectPrehliadka.PripomienkaTermin = EditObjectPrehliadka.Termin.AddDays(Pocet)
        End If

        ' Existing reminder text is kept. Only an empty reminder gets the title wrapped in Title
        ' tags.
        If EditObjectPrehliadka.Pripomienka Is Nothing Then
            EditObjectPrehliadka.Pripomienka = "<Title>" & GetTitle() & "</Title>"
        End If
    End Sub


    ''' <summary>
    ''' Order matters: task fields are filled first, device state is updated only for a completed
    ''' record, and then PrehliadkaJedna runs. It receives the object itself only when there is no
    ''' parent. The method always returns OK, so it never blocks the save.
    ''' </summary>
    Public Overrides Function BeforeSave(TypSave As SavedType) As OdpovedPredSaved
        NaplnPoliaUlohy()

        If EditObjectPrehliadka.Dokoncene = True Then
            NastavCelkovyStavZariadenia()
        End If

        If ParentObject Is Nothing Then
            DatoveFunkcieUTZ.PrehliadkaJedna(EditObjectPrehliadka.GetZariadenie(), EditObjectPrehliadka)
        Else
            DatoveFunkcieUTZ.PrehliadkaJedna(EditObjectPrehliadka.GetZariadenie(), Nothing)
        End If

        ' MaHodnotu is checked first so that a null editor value never reaches the comparison with
        ' True.
        If DataSpolFun.MaHodnotu(BCheckEditPripomienka.EditValue) = True AndAlso BCheckEditPripomienka.EditValue = True Then
            PripravPripomienku()
        End If
        ParentPanel.RefreshGrid()

        Return OdpovedPredSaved.OK
    End Function

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' Enables the result editors only while the completion box is checked. Unchecking clears them,
    ''' setting the date to Date.MinValue and the lookups to Nothing.
    ''' </summary>
    Private Sub NastavDokoncenie(Optional Zmena As Boolean = False)
        Dim Dok As Boolean = BCheckEditDokoncena.Checked
        BDateEditDatumVykonania.Enabled = Dok
        BLookUpEditXnoVykonal.Enabled = Dok
        BTextEditPritomny.Enabled = Dok
        BLookUpEditXnoStav.Enabled = Dok
        BCheckEditVyhovuje.Enabled = Dok
        BCheckEditVyradene.Enabled = Dok
        BTextEditPopisStavu.Enabled = Dok
        If Dok = False Then
            BDateEditDatumVykonania.EditValue = Date.MinValue
            BLookUpEditXnoVykonal.EditValue = Nothing
            BTextEditPritomny.EditValue = String.Empty
            BLookUpEditXnoStav.EditValue = Nothing
            BCheckEditVyhovuje.Enabled = False
            BCheckEditVyradene.Enabled = False
            BTextEditPopisStavu.EditValue = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Re-evaluates the result fields on every toggle of the completion box.
    ''' </summary>
    Private Sub BCheckEditDokoncena_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditDokoncena.CheckedChanged
        NastavDokoncenie(True)
    End Sub

    ''' <summary>
    ''' Refreshes the caption and the enabled state once the form is visible, but not in design
    ''' mode.
    ''' </summary>
    Private Sub EditPrehliadka_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Not Systemove.IsDesignMode = True Then
            OznaceniePrehliadky()
            NastavDokoncenie()
        End If
    End Sub

    ''' <summary>
    ''' Applies the result of a completed record to its device, then recomputes the device's
    ''' VyhovujePrevadzke flag. Each change is committed separately through SaveAndCommit.
    ''' </summary>
    Private Sub NastavCelkovyStavZariadenia()
        Dim Zariadenie As tZariadenie = EditObjectPrehliadka.Zariadenie
        If Zariadenie Is Nothing Then Exit Sub

        'Ak je poslednou vykonanou prehliadkou vyradenie zariadenia z prevadzky
        If EditObjectPrehliadka.Dokoncene = True Then
            ' Marking the device as taken out of service sets the fixed state, clears the flag,
            ' stamps today's date and returns, skipping the recount below.
            If EditObjectPrehliadka.Vyradene = True Then
                Zariadenie.Stav = DatoveFunkcieEcosun.GetStavZariadeniaByNazov(EcoSun.Data.Konstanty.STR_ZariadenieVyradeneZPrevadzky, EditUnitOfWork, True)
                Zariadenie.SetMemberValue("VyhovujePrevadzke", False)
                Zariadenie.DatumVyradenia = Today
                Zariadenie.SaveAndCommit()
                Exit Sub
            Else
                If EditObjectPrehliadka.StavZariadenia IsNot Nothing Then
                    Zariadenie.Stav = EditObjectPrehliadka.StavZariadenia
                    Zariadenie.SetMemberValue("VyhovujePrevadzke", EditObjectPrehliadka.VyhovujePrevadzke)
                    Zariadenie.SaveAndCommit()
                End If

                If Not String.IsNullOrEmpty(EditObjectPrehliadka.PopisStavu) Then
                    Zariadenie.SetMemberValue("PopisStavu", EditObjectPrehliadka.PopisStavu)
                    Zariadenie.SaveAndCommit()
                End If
            End If
        End If

        ' The column name comes from UtzHelper for the device's table, so the same criteria works
        ' across device tables. The query finds completed records for this device that are marked
        ' as not meeting requirements.
        Dim VykPrehliadky As New XPCollectionSun(Of tUtzPrehliadka)(Zariadenie.Session, CriteriaOperator.Parse($"({UtzHelper.GetColumnNameOfPrehliadka(Zariadenie.ClassInfo.Table.Name, "prehliadkacolumnname")} = ? )" & " AND VyhovujePrevadzke = False AND Dokoncene = True", Zariadenie))
        ' The flag is written only when it disagrees with the query. Any such record forces it to
        ' False, and none forces it to True.
        If VykPrehliadky.Count > 0 AndAlso Zariadenie.GetMemberValue("VyhovujePrevadzke") = True Then
            Zariadenie.SetMemberValue("VyhovujePrevadzke", False)
            Zariadenie.SaveAndCommit()
        ElseIf VykPrehliadky.Count = 0 AndAlso Zariadenie.GetMemberValue("VyhovujePrevadzke") = False Then
            Zariadenie.SetMemberValue("VyhovujePrevadzke", True)
            Zariadenie.SaveAndCommit()
        End If
    End Sub

End Class
