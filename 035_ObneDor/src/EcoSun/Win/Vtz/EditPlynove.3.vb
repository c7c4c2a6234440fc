' Provides the edit form for a gas equipment record (tVtzZariadeniePlynove), built on
' EditZariadenieBase. On load it applies defaults for a new record from a parent location and
' commits the binding. SetGridPanels wires each child grid to a collection of the edited object.
' Picking an organization refilters the dependent lookups and rebuilds the window title.
' PopisSchopny restyles the details group from the record's operability flags, and the definition
' button and grid-row events keep the group/kind lookup in step with the inspection definitions.
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Vtz
Partial Public Class EditPlynove
    Inherits EditZariadenieBase

    'Task 2757: Plynové zariadenia
    'Task 2757: Plynové zariadenia


    Friend Overloads Sub SetGridPanels()
        'Single  
        Me.UPanelGridDefiniciaPrehliadok.InitAsChildEdit(EditObject, "DefiniciePrehliadok", GetType(EditDefiniciaPrehliadky), AplikaciaWin, True, Nothing, True)
        'Grouped
        Me.UPanelGridDefiniciaPrehliadok.BarButtonReviznaSprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        ' The definitions grid is bound with EditDefiniciaPrehliadky as its row editor, but its
        ' revision-report and unlock buttons are hidden.
        Me.UPanelGridDefiniciaPrehliadok.BarButtonItemUnlock.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        'MasterDetail
        Me.UPanelGridPrehliadky.DC_Postfix = "Polozky"
        ' DC_Postfix is assigned before InitAsChildEdit, so the value is already set when the
        ' inspections panel initialises.
        Me.UPanelGridPrehliadky.InitAsChildEdit(EditObject, tVtzZariadeniePlynove.Fields.Prehliadky.PropertyName, GetType(EditPrehliadka), AplikaciaWin, True, Nothing, True)

        ' These child grids pass Nothing where the definitions and inspections grids pass an edit
        ' form type.
        Me.UPanelGridPorucha.InitAsChildEdit(EditObject, tVtzZariadeniePlynove.Fields.Poruchy.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
        Me.UPanelGridFilePrilohy.InitAsChildEdit(EditObject, tVtzZariadeniePlynove.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
        Me.UPanelGridObrazky.InitAsChildEdit(EditObject, tVtzZariadeniePlynove.Fields.Obrazky.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)


        Me.UPanelGridPolozkyZariadenia1.InitAsChildEdit(EditObject, tVtzZariadenieDraha.Fields.Polozky.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)

        ''Single  
        Me.UPanelGridZoznamDokumetnacie1.InitAsChildEdit(EditObject, tVtzZariadeniePlynove.Fields.ZoznamDokumentacie.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)

        ' ''Single  
        Me.UPanelGridObsluhaVTZ.InitAsChildEdit(EditObject, "ObsluhaZariadenia", Nothing, AplikaciaWin, True, Nothing, True)
    End Sub

    Private Sub EditPlynove_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            NovyZaznam()
            ' EndCurrentEdit commits the current binding item, so the defaults written by
            ' NovyZaznam reach the bound object before the user edits anything.
            BindingContext(EditCollection).EndCurrentEdit()

            SkryLayoutItem(BGridLookUpEditXnoPrevadzka, LayoutControlItemPrevadzka)
            SkryLayoutItemForButton(BSimpleButtonDefiniciaPrehliadok, LayoutControlItemDefiniciaPrehliadok, "VtzModulyPrehliadky")
        End If
    End Sub
    Private Sub NovyZaznam()
        ' Defaults are applied only in new-record mode and only when the parent is a tUmiestnenie.
        ' Any other parent, or no parent, leaves the record untouched.
        If Me.EditMod = Fw.Win.EditMod.emNovy Then
            Me.UcStyriEditTlacitka1.NovyKopia = True
            If Me.ParentObject IsNot Nothing Then
                If TypeOf Me.ParentObject Is tUmiestnenie Then
                    CType(Me.EditObject, tVtzZariadeniePlynove).Organizacia = CType(Me.ParentObject, tUmiestnenie).Organizacia
                    ' The editor is set along with the object so that it shows the inherited
                    ' organization. Its EditValueChanged handler then refilters the lookups and
                    ' retitles the form. Disabling the editor keeps the new record under the
                    ' parent's organization.
                    Me.BGridLookUpEditXnoOrganizacia.EditValue = CType(Me.EditObject, tVtzZariadeniePlynove).Organizacia
                    Me.BGridLookUpEditXnoOrganizacia.Enabled = False
                    CType(Me.EditObject, tVtzZariadeniePlynove).UmiestnenieObjekt = CType(Me.ParentObject, tUmiestnenie)
                    ' The location is locked to the parent location in the same way as the
                    ' organization.
                    Me.BLookUpEditXnoUmiestnenie.EditValue = CType(Me.EditObject, tVtzZariadeniePlynove).UmiestnenieObjekt
                    Me.BLookUpEditXnoUmiestnenie.Enabled = False
                End If
            End If
        End If

    End Sub
    Public Overrides Sub BarKlikNovy()

        ' The base class creates the new record first. NovyZaznam then applies the parent defaults
        ' again for that record, and focus moves to the evidence number.
        MyBase.BarKlikNovy()

        NovyZaznam()
        Me.BTextEditEvidCislo.Focus()

    End Sub

    Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoOrganizacia.EditValueChanged
        NastavLookupyPodlaOrganizacie()
        SetFormText()
    End Sub
    Private Sub NastavLookupyPodlaOrganizacie()
        ' Each dependent lookup is filtered from the current value of the organization editor. The
        ' operation lookup is filtered first, then the location lookup.
        SpolFunES.NastavFilterPodlaOrganizacie(BGridLookUpEditXnoPrevadzka, Me.BGridLookUpEditXnoOrganizacia)


        SpolFunES.NastavFilterPodlaOrganizacie(Me.BLookUpEditXnoUmiestnenie, Me.BGridLookUpEditXnoOrganizacia)

    End Sub
    ''' <summary>
    ''' Builds the title from the base text and each part that has a value, joined with " / ". With
    ''' organization "A", operation "B" and location "C" the title is "Zariadenie / A / B / C". With
    ''' only the organization it is "Zariadenie / A". The location part uses Popis, while the other
    ''' parts use Nazov.
    ''' </summary>
    Private Sub SetFormText()
        Me.Text = "Zariadenie"

        If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(Me.BGridLookUpEditXnoOrganizacia.EditValue) Then
            Dim oOrganizacia As tOrganizacia = CType(Me.BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia)
            Me.Text = String.Format("{0} / {1}", Me.Text, oOrganizacia.Nazov)
        End If

        If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(Me.BGridLookUpEditXnoPrevadzka.EditValue) Then
            Dim oPrevadzka As tPrevadzka = CType(Me.BGridLookUpEditXnoPrevadzka.EditValue, tPrevadzka)
            Me.Text = String.Format("{0} / {1}", Me.Text, oPrevadzka.Nazov)
        End If

        If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(Me.BLookUpEditXnoUmiestnenie.EditValue) Then
            Dim oUmiestnenie As tUmiestnenie = CType(Me.BLookUpEditXnoUmiestnenie.EditValue, tUmiestnenie)
            Me.Text = String.Format("{0} / {1}", Me.Text, oUmiestnenie.Popis)
        End If

    End Sub

    'Task 2757: Plynové zariadenia
    Private Sub PopisSchopny()
        ' In locked mode the plain caption is always shown, whatever the record's flags.
        If EditMod <> Fw.Win.EditMod.emLock Then
            If DirectCast(EditObject, tVtzZariadeniePlynove).PrevadzkySchopne Then
                GroupPodrobnosti.Text = "Podrobnosti"
                GroupPodrobnosti.AppearanceGroup.ForeColor = Color.Black
                Me.GroupPodrobnosti.CaptionImage = Nothing
            Else
                ' An inoperable record turns the caption red and shows the image. The caption text
                ' also mentions a missed inspection when TrebaPrehliadku is set.
                If CType(Me.EditObject, tVtzZariadeniePlynove).TrebaPrehliadku Then
                    GroupPodrobnosti.Text = "Podrobnosti (neschopné prevádzky, nevykonaná prehliadka)"
                Else
                    GroupPodrobnosti.Text = "Podrobnosti (neschopné prevádzky)"
                End If
                GroupPodrobnosti.AppearanceGroup.ForeColor = Color.Red
                Me.GroupPodrobnosti.CaptionImage = My.Resources.zmeskane
            End If
        Else
            GroupPodrobnosti.Text = "Podrobnosti"
            GroupPodrobnosti.AppearanceGroup.ForeColor = Color.Black
            Me.GroupPodrobnosti.CaptionImage = Nothing
        End If
    End Sub

    Private Sub BCheckEditVyhovujePrevadzke_CheckedChanged(sender As Object, e As EventArgs)
        PopisSchopny()
    End Sub

    Private Sub EditPlynove_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            ' PopisSchopny runs on Shown and from the FormLoad override, so the caption reflects
            ' the loaded record.
            PopisSchopny()
        End If
    End Sub
    Public Overrides Sub FormLoad()
        PopisSchopny()
    End Sub

    Private Sub BSimpleButtonDefiniciaPrehliadok_Click(sender As Object, e As EventArgs) Handles BSimpleButtonDefiniciaPrehliadok.Click
        ' Passes the record, the literal type key, the record's group and its definitions
        ' collection.
        SpolocneFunkcieVtz.GenerujDefiniciePrehliadok(EditObject, "ZariadeniePlynove",
                                                      CType(EditObject, tVtzZariadeniePlynove).Skupina,
                                                      CType(EditObject, tVtzZariadeniePlynove).DefiniciePrehliadok)
    End Sub

    ''' <summary>
    ''' The group/kind lookup stays enabled only while the definitions collection is empty. One or
    ''' more rows disable it. A missing edit object or collection leaves the lookup as it is.
    ''' </summary>
    Public Overloads Sub EditElektricke_ZmenaRiadkovGridu() Handles UPanelGridDefiniciaPrehliadok.ZmenaRiadkovGridu
        If EditObject IsNot Nothing Then
            Dim x As Fw.Data.XPCollectionSun = DirectCast(EditObject, tVtzZariadeniePlynove).DefiniciePrehliadok
            If x IsNot Nothing Then
                If x.Count < 1 Then
                    Me.BLookUpEditXnoSkupinaDruh.Enabled = True
                Else
                    Me.BLookUpEditXnoSkupinaDruh.Enabled = False
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Layout upgrades are handled by LayoutUpgradeReset, which receives the same sender and
    ''' arguments.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    'Task 2757: Plynové zariadenia
End Class

End Namespace
