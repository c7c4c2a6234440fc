' Binds a PHP-kind equipment record to its form editors, lookups and child grids. The lookups for
' group and measurement kind list only entries whose DruhVtz is PHP. For a new record, NovyZaznam
' preselects a group, copies organization and location from a parent location, and adds one
' inspection definition per PHP catalogue entry. Changing the organization or operation re-filters
' the dependent lookups and rebuilds the window title. The details group caption shows the
' operational state, and the group lookup is locked once any inspection definition exists.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Namespace EcoSun.Win.Vtz
Partial Public Class EditPHP
    Inherits EditZariadenieBase

    ''' <summary>
    ''' Stamps the edited object and oPomocnyObjekt with the PHP kind first, then binds each editor
    ''' to a tVtzZariadeniePHP field by its property name.
    ''' </summary>
    Private Sub InitProperties()
        DirectCast(EditObject, tZariadenie).DruhVtz = EnumDruhVTZ.PHP
        oPomocnyObjekt = EnumDruhVTZ.PHP
        BTextEditEvidCislo.Init(EditUnitOfWork, GetType(tVtzZariadeniePHP), tVtzZariadeniePHP.Fields.EvidencneCislo.PropertyName)
        BindXpoTextEdit(BTextEditEvidCislo, tVtzZariadeniePHP.Fields.EvidencneCislo.PropertyName)
        BindXpoTextEdit(BTextEditVyrobneCislo, tVtzZariadeniePHP.Fields.SerioveCislo.PropertyName)
        BindXpoTextEdit(BTextUmiestnenie2, tVtzZariadeniePHP.Fields.UmiestnenieText.PropertyName)

        BindXpoTextEdit(BTextPoznamkaZariadenia, tVtzZariadeniePHP.Fields.PoznamkaZariadenia.PropertyName)
        BindXpoTextEdit(BDateEditDatumZaradenia, tVtzZariadeniePHP.Fields.DatumZaradenia.PropertyName)
        BindXpoTextEdit(BDateEditDatumVyroby, tVtzZariadeniePHP.Fields.DatumVyroby.PropertyName)
        BindXpoRtfPanel(RtFpanel1, tVtzZariadeniePHP.Fields.Poznamka.PropertyName)
        ' Organization is a server-mode grid lookup over all organizations that shows name and
        ' postal address columns; operation below uses the same pattern with a name column only.
        BindXpoGridLookup(BGridLookUpEditXnoOrganizacia, tOrganizacia.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)), tVtzZariadeniePHP.Fields.Organizacia.PropertyName & "!", {tOrganizacia.Fields.Nazov.PropertyName, tOrganizacia.Fields.PostovaAdresa.PropertyName}, 0, String.Empty)
        ' Visibility of the operation lookup comes from an application setting and is set before
        ' the lookup is bound.
        BGridLookUpEditXnoPrevadzka.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyPrevadzky")
        BindXpoGridLookup(BGridLookUpEditXnoPrevadzka, tPrevadzka.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka)), tVtzZariadeniePHP.Fields.Prevadzka.PropertyName & "!", {tPrevadzka.Fields.Nazov.PropertyName}, 0, String.Empty)
        ' The location lookup binds to the literal property name UmiestnenieObjekt rather than a
        ' Fields constant, so renaming that property will not update this line.
        BindXpoLookup(BLookUpEditXnoUmiestnenie, tUmiestnenie.Fields.Popis.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tUmiestnenie)), "UmiestnenieObjekt" & "!", {tUmiestnenie.Fields.Popis.PropertyName})
        ' The group and measurement-kind lists use the same DruhVtz = PHP criterion, so entries
        ' defined for other equipment kinds are not offered.
        BindXpoLookup(BLookUpEditXnoSkupinaDruh, tSkupinaVtz.Fields.SkupinaKod.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tSkupinaVtz), DevExpress.Data.Filtering.CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.PHP)), tVtzZariadeniePHP.Fields.Skupina.PropertyName & "!", {tSkupinaVtz.Fields.SkupinaKod.PropertyName, tSkupinaVtz.Fields.SkupinaNazov.PropertyName})
        BindXpoLookup(BLookUpEditXnoDruhMerania, tDruhMerania.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tDruhMerania), DevExpress.Data.Filtering.CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.PHP)), tVtzZariadeniePHP.Fields.DruhMerania.PropertyName & "!", {tDruhMerania.Fields.Nazov.PropertyName})
        BindXpoLookup(BLookUpEditXnoDruhZariadenia, tDruhZariadeniaPHP.Fields.Popis.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tDruhZariadeniaPHP)), tVtzZariadeniePHP.Fields.DruhZariadeniaPhp.PropertyName & "!", {tDruhZariadeniaPHP.Fields.Popis.PropertyName})

        BindXpoLookup(BLookUpEditXnoZodpovedny, tUzivatel.Fields.LoginMeno.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tUzivatel)), tVtzZariadeniePHP.Fields.Technik.PropertyName & "!", {tUzivatel.Fields.LoginMeno.PropertyName, tUzivatel.Fields.Priezvisko.PropertyName, tUzivatel.Fields.Meno.PropertyName})
        BindXpoLookup(BLookUpEditXnoStav, tStavZariadenia.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tStavZariadenia)), tVtzZariadeniePHP.Fields.Stav.PropertyName & "!", {tStavZariadenia.Fields.Nazov.PropertyName})
        BindXpoTextEdit(BTextEditPopisStavu, tVtzZariadeniePHP.Fields.PopisStavu.PropertyName)


        BindXpoCheckEdit(BCheckEditVyhovujePrevadzke, tVtzZariadeniePHP.Fields.VyhovujePrevadzke.PropertyName)
        BindXpoTextEdit(BTextEditPoradoveCislo, tVtzZariadeniePHP.Fields.PoradoveCislo.PropertyName)

        ' Child grids are set up after all field bindings.
        SetGridPanels()
    End Sub

    Friend Sub SetGridPanels()
        ' Only the definition and inspection grids get an editor form type; the other grids pass
        ' Nothing for it.
        UPanelGridDefiniciaPrehliadok.InitAsChildEdit(EditObject, tVtzZariadeniePHP.Fields.DefiniciePrehliadok.PropertyName, GetType(EditDefiniciaPrehliadky), AplikaciaWin, True, Nothing, True)

        ' The postfix is assigned before InitAsChildEdit, so it is already set when that panel is
        ' initialized.
        UPanelGridPrehliadky1.DC_Postfix = "Polozky"
        UPanelGridPrehliadky1.InitAsChildEdit(EditObject, tVtzZariadeniePHP.Fields.Prehliadky.PropertyName, GetType(EditPrehliadka), AplikaciaWin, True, Nothing, True)

        UPanelGridPorucha.InitAsChildEdit(EditObject, tVtzZariadeniePHP.Fields.Poruchy.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
        UPanelGridFilePrilohy.InitAsChildEdit(EditObject, tVtzZariadeniePHP.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
        UPanelGridObrazky.InitAsChildEdit(EditObject, tVtzZariadeniePHP.Fields.Obrazky.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
        UPanelGridPolozkyZariadenia1.InitAsChildEdit(EditObject, tVtzZariadeniePHP.Fields.Polozky.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
        UPanelGridZoznamDokumetnacie1.InitAsChildEdit(EditObject, tVtzZariadeniePHP.Fields.ZoznamDokumentacie.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)

    End Sub


    ''' <summary>
    ''' Fills new-record defaults, then calls EndCurrentEdit so pending values in the bound controls
    ''' are written to the current item of EditCollection.
    ''' </summary>
    Private Sub EditPHP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NovyZaznam()
        BindingContext(EditCollection).EndCurrentEdit()
        SkryLayoutItem(BGridLookUpEditXnoPrevadzka, LayoutControlItemPrevadzka)
    End Sub

    ''' <summary>
    ''' Has effect only in new mode; in edit or view mode the record is left untouched.
    ''' </summary>
    Private Sub NovyZaznam()
        If EditMod = EditMod.Novy Then
            ' FindObject takes the first PHP group that matches; if none exists, the group lookup
            ' stays empty.
            Dim oSkupinaVtz As tSkupinaVtz = EditUnitOfWork.FindObject(Of tSkupinaVtz)(DevExpress.Data.Filtering.CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.PHP))
            If oSkupinaVtz IsNot Nothing Then
                BLookUpEditXnoSkupinaDruh.EditValue = oSkupinaVtz
            End If

            ' When the form is opened from a location, organization and location are copied from
            ' it and both editors are disabled, so the new device stays under that parent.
            If Not ParentObject Is Nothing Then
                If TypeOf ParentObject Is tUmiestnenie Then
                    DirectCast(EditObject, tVtzZariadeniePHP).Organizacia = DirectCast(ParentObject, tUmiestnenie).Organizacia
                    BGridLookUpEditXnoOrganizacia.EditValue = DirectCast(EditObject, tVtzZariadeniePHP).Organizacia
                    BGridLookUpEditXnoOrganizacia.Enabled = False

                    DirectCast(EditObject, tVtzZariadeniePHP).UmiestnenieObjekt = DirectCast(ParentObject, tUmiestnenie)
                    BLookUpEditXnoUmiestnenie.EditValue = DirectCast(EditObject, tVtzZariadeniePHP).UmiestnenieObjekt
                    BLookUpEditXnoUmiestnenie.Enabled = False
                End If
            End If

            ' One tDefiniciaPrehliadky is added per PHP catalogue entry, copying its interval; for
            ' example, three catalogue entries yield three definitions. Because this runs on every
            ' call, each new record gets its own set.
            Dim defcollPH As New XPCollectionSun(Of tCisDefiniciePrehliadky)(EditObject.Session, DevExpress.Data.Filtering.CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.PHP))
            Dim def As tDefiniciaPrehliadky
            For Each oDefPH As tCisDefiniciePrehliadky In defcollPH
                def = New tDefiniciaPrehliadky(EditObject.Session)
                def.Definicia = oDefPH
                def.Interval = oDefPH.Interval
                ' A catalogue entry with no Mierka value falls back to a yearly scale.
                If DataSpolFun.MaHodnotu(oDefPH.Mierka) Then
                    def.Mierka = oDefPH.Mierka
                Else
                    def.Mierka = eMierka.Rok
                End If
                DirectCast(EditObject, tVtzZariadeniePHP).DefiniciePrehliadok.Add(def)
            Next
        End If
    End Sub


    ''' <summary>
    ''' NovyZaznam runs after the base call, so its defaults land on the record the base method
    ''' prepares; focus then moves to the registration number.
    ''' </summary>
    Public Overrides Sub BarKlikNovy()
        MyBase.BarKlikNovy()
        NovyZaznam()
        BTextEditEvidCislo.Focus()
    End Sub

    ''' <summary>
    ''' An operation change narrows the location lookup by both organization and operation, then
    ''' refreshes the title.
    ''' </summary>
    Private Sub ZmenaPriPrevadzke(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BGridLookUpEditXnoPrevadzka.EditValueChanged
        NastavLookupyPodlaOrganizacieAPrevadzky()
        SetFormText()
    End Sub

    Private Sub NastavLookupyPodlaOrganizacieAPrevadzky()
        SpolFunES.NastavFilterPodlaOrganizacieAPrevadzky(BLookUpEditXnoUmiestnenie, BGridLookUpEditXnoOrganizacia, BGridLookUpEditXnoPrevadzka)
    End Sub


    ''' <summary>
    ''' An organization change narrows both the operation and the location lookups, then refreshes
    ''' the title.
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
    ''' Starts from the base caption and appends " / name" for each filled selection, in the order
    ''' organization, operation, location. For example, organization A and location B with no
    ''' operation give "Zariadenie / A / B".
    ''' </summary>
    Private Sub SetFormText()
        Text = "Zariadenie"
        If DataSpolFun.MaHodnotu(BGridLookUpEditXnoOrganizacia.EditValue) Then
            Dim oOrganizacia As tOrganizacia = BGridLookUpEditXnoOrganizacia.EditValue
            Text = String.Format("{0} / {1}", Me.Text, oOrganizacia.Nazov)
        End If

        If DataSpolFun.MaHodnotu(BGridLookUpEditXnoPrevadzka.EditValue) Then
            Dim oPrevadzka As tPrevadzka = BGridLookUpEditXnoPrevadzka.EditValue
            Text = String.Format("{0} / {1}", Me.Text, oPrevadzka.Nazov)
        End If

        If DataSpolFun.MaHodnotu(BLookUpEditXnoUmiestnenie.EditValue) Then
            Dim oPrevadzka As tUmiestnenie = BLookUpEditXnoUmiestnenie.EditValue
            Text = String.Format("{0} / {1}", Me.Text, oPrevadzka.Popis)
        End If
    End Sub

    ''' <summary>
    ''' In view mode the caption is always plain. Otherwise a record that is not operational gets a
    ''' red caption with a warning image, and the text also mentions a missed inspection when
    ''' TrebaPrehliadku is true.
    ''' </summary>
    Private Sub PopisSchopny()

        If Not EditMod = EditMod.Prezeranie Then
            If DirectCast(EditObject, tVtzZariadeniePHP).PrevadzkySchopne Then
                Me.GroupPodrobnosti.Text = "Podrobnosti"
                Me.GroupPodrobnosti.AppearanceGroup.ForeColor = Color.Black
                Me.GroupPodrobnosti.CaptionImage = Nothing
            Else
                If DirectCast(EditObject, tVtzZariadeniePHP).TrebaPrehliadku Then
                    Me.GroupPodrobnosti.Text = "Podrobnosti (neschopné prevádzky, nevykonaná prehliadka)"
                Else
                    Me.GroupPodrobnosti.Text = "Podrobnosti (neschopné prevádzky)"
                End If
                Me.GroupPodrobnosti.AppearanceGroup.ForeColor = Color.Red
                Me.GroupPodrobnosti.CaptionImage = My.Resources.zmeskane
            End If
        Else
            Me.GroupPodrobnosti.Text = "Podrobnosti"
            Me.GroupPodrobnosti.AppearanceGroup.ForeColor = Color.Black
            Me.GroupPodrobnosti.CaptionImage = Nothing
        End If

    End Sub


    ''' <summary>
    ''' The checkbox is bound to VyhovujePrevadzke; the caption is re-evaluated each time it
    ''' changes.
    ''' </summary>
    Private Sub BCheckEditVyhovujePrevadzke_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditVyhovujePrevadzke.CheckedChanged
        PopisSchopny()
    End Sub

    ''' <summary>
    ''' The caption is refreshed only when IsDesignMode is false.
    ''' </summary>
    Private Sub EditPHP_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            PopisSchopny()
        End If
    End Sub

    Public Overrides Sub FormLoad()
        PopisSchopny()
    End Sub
    ''' <summary>
    ''' Builds definitions into the record's collection from the selected group; the later row-count
    ''' handler then updates the group lookup's state.
    ''' </summary>
    Private Sub BSimpleButtonDefiniciaPrehliadok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonDefiniciaPrehliadok.Click
        SpolocneFunkcieVtz.GenerujDefiniciePrehliadok(EditObject, "ZariadeniePHP", DirectCast(EditObject, tVtzZariadeniePHP).Skupina, DirectCast(EditObject, tVtzZariadeniePHP).DefiniciePrehliadok)
    End Sub

    ''' <summary>
    ''' The group lookup stays editable only while there are no inspection definitions. If the
    ''' collection is Nothing, the lookup's enabled state is left as it was.
    ''' </summary>
    Public Sub EditPHP_ZmenaRiadkovGridu() Handles UPanelGridDefiniciaPrehliadok.ZmenaRiadkovGridu
        Dim o = DirectCast(EditObject, tVtzZariadeniePHP).DefiniciePrehliadok
        If o IsNot Nothing Then
            If o.Count < 1 Then
                BLookUpEditXnoSkupinaDruh.Enabled = True
            Else
                BLookUpEditXnoSkupinaDruh.Enabled = False
            End If
        End If
    End Sub

End Class
End Namespace
