' Sets up the EditProjekt edit form according to the customer flags in SpolocneAppData, which it
' reads by casting AplikaciaData to Data.AplikaciaDataEcosun. InitByCustomer binds the partner
' lookup, the case type combo, the approver and the archive fields. SetGridPanels attaches child
' grid panels to EditObject by collection property name and shows or hides layout groups. Both
' methods test the same flags, so the controls that get bound and the groups that get shown change
' together. The category handlers keep three dependent lookups in step: a category change
' refreshes the subcategory first and then both sub-subcategory lookups, and each call passes
' podKategoriaXPCollectionSun with the name of the parent property.
Partial Public Class EditProjekt
    Inherits ObneDor.Fw.Win._frmEditDetail


    ''' <summary>
    ''' The customer flags are checked in order, so when Cyreza is set the ElraRel and default partner
    ''' bindings are skipped.
    ''' </summary>
    Private Sub InitByCustomer()

        If CType(AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppData.Cyreza Then
            ' For Cyreza the partner can only be chosen from organizations already linked to this
            ' record in SuvisiaceOrganizacie. The edit and ellipsis buttons are turned off, so
            ' this lookup cannot add new organizations.
            Me.BindXpoGridLookup(Me.BGridLookUpPartner, "CelyNazov",
                              EditObjectProjekt.SuvisiaceOrganizacie, "SuvisiacaOrganizacia!",
                              New String() {"Organizacia.IdOrganizacie", "Organizacia.Nazov", "Popis"}, 0)
            BGridLookUpPartner.VypniEditTlacitka = True
            BGridLookUpPartner.VypniTriBodkyTlacitka = True

        ElseIf CType(AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppData.ElraRel Then
            ' ElraRel lists only organizations whose Kategoria1 name is "Partner", passed as a
            ' query parameter, and adds a main person column.
            Me.BindXpoGridLookup(Me.BGridLookUpPartner, "Nazov",
                                 New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(Data.tOrganizacia), DevExpress.Data.Filtering.CriteriaOperator.Parse("Kategoria1.Nazov = ?", "Partner"), False), "Partner!",
                                 New String() {"IdOrganizacie", "Nazov", "HlavnaOsoba.CeleMeno"}, 0)
        Else
            ' With no customer flag set, the lookup reads every tOrganizacia record with no
            ' criteria and shows only the id and name columns.
            Me.BindXpoGridLookup(Me.BGridLookUpPartner, "Nazov",
                                 New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(Data.tOrganizacia)), "Partner!",
                                 New String() {"IdOrganizacie", "Nazov"}, 0)
        End If
        ' Both flags are evaluated with Or. Welnedor shares this branch with Pravnik but gets its
        ' own handling of the statement button and the approver.
        If (CType(AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppData.Pravnik Or CType(AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppData.Welnedor) Then

            ' zmena na povinnu polozku. Len spisy (a Welnedor) maju vybrany typ
            ImageComboBoxEditTyp.PremenujItem(New System.Enum() {Data.eTypPripadu.Spis}, New String() {"Spis"})
            ' The combo is disabled after its item is renamed, so for Pravnik and Welnedor the
            ' case type cannot be changed on this form.
            Me.ImageComboBoxEditTyp.Enabled = False

            ' This is the only place in this code that shows the sub-sub-category item. For other
            ' customers its visibility stays as it was.
            Me.LayoutControlItemPodPodKategoria.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always ' nova povinna vrstva
            If CType(AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppData.Welnedor Then
                Me.BSimpleButtonVyctSpisu.Enabled = False
                ' Only Welnedor gets an approver binding. It lists valid users from
                ' XpColPlatniUzivatelia, called with Nothing as its second argument, and both
                ' stores and shows LoginMeno in PoslednySchvalovatel. Under Pravnik alone,
                ' BLookUpSchvalovatel is not bound here.
                Me.BindXpoLookup(Me.BLookUpSchvalovatel, "LoginMeno", Fw.Data.DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork, Nothing), "PoslednySchvalovatel!", New String() {"LoginMeno"})
            Else
                ' The button is enabled explicitly for Pravnik, so its state does not depend on
                ' how the control was first set up.
                Me.BSimpleButtonVyctSpisu.Enabled = True
            End If

            ' táto skupina bude len pre spis a Welnedor
            Me.LayoutControlGroupDetSpis.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            ' The archive fields are bound only for Pravnik and Welnedor, where the DetSpis group
            ' is also made visible.
            Me.BindXpoDateEdit(Me.BDateEditArchivDna, "SkartovaneDatum")
            Me.BindXpoDateEdit(Me.BDateEditPostupDatum, "PostupeneDatum")
            Me.BindXpoTextEdit(Me.BTextEditArchivcislo, "ArchivneCislo")
            ' The assigning-subject lookup uses the same source and columns as the default partner
            ' lookup: all organizations, showing id and name.
            Me.BindXpoGridLookup(Me.BGridLookUpEditXnoPostupSubj, "Nazov",
                                 New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(Data.tOrganizacia)), "PostupeneSubj!",
                                 New String() {"IdOrganizacie", "Nazov"}, 0)
            ' Binds the Skartacia property to the values of the eSkartacia enum.
            Me.BindImageComboBoxEditEnum(Me.BLookUpEditTypArchivTyp, GetType(Data.eSkartacia), "Skartacia", False)

        ElseIf CType(AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppData.Garmedex Then
            ' Garmedex is checked only when neither Pravnik nor Welnedor is set. It renames three
            ' type items with resource texts and, unlike those two, leaves the combo enabled.
            Me.ImageComboBoxEditTyp.PremenujItem(New System.Enum() {Data.eTypPripadu.Ponuka, Data.eTypPripadu.Rokovanie, Data.eTypPripadu.SluzobnaCesta}, New String() {My.Resources.Cenová_ponuka, My.Resources.Rokovanie, My.Resources.Služobná_cesta})
        End If
    End Sub

    ''' <summary>
    ''' Shows the object tree for the edited record inside ParentPanel, using the main MDI form.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        If CType(AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppData.Zenrolia Then
            ' Only the last argument depends on Zenrolia, which is True for that customer and False
            ' otherwise.
            frmMDIEcoSunMain.ZobrazStromObjektu(Me.ParentPanel, Me.AplikaciaWin, Me.EditObject, True)

        Else
            frmMDIEcoSunMain.ZobrazStromObjektu(Me.ParentPanel, Me.AplikaciaWin, Me.EditObject, False)
        End If

    End Sub

    ''' <summary>
    ''' Every InitAsChildEdit call here passes EditObject, AplikaciaWin and the same trailing True,
    ''' Nothing, True. Panels differ only by property name and, for some, by editor type. The later
    ''' blocks set layout visibility from the same flags InitByCustomer uses.
    ''' </summary>
    Friend Sub SetGridPanels()
        Me.UPanelGridProjekt1.InitAsChildEdit(Me.EditObject, Data.tPripad.Fields.PodPripady.PropertyName, Nothing, Me.AplikaciaWin, True, Nothing, True)
        Me.UPanelGridZariadenie1.InitAsChildEdit(Me.EditObject, Data.tPripad.Fields.SuvisiaceZariadenia.PropertyName, Nothing, Me.AplikaciaWin, True, Nothing, True)
        Me.UPanelPrilohy.InitAsChildEdit(Me.EditObject, "Prilohy", Nothing, Me.AplikaciaWin, True, Nothing, True)

        If CType(AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppData.Cyreza Then
            ' For Cyreza, the winner lookup takes its rows from SuvisiaceOrganizacie, the same
            ' collection the partner lookup uses. A winner can therefore come only from
            ' organizations already linked to the record.
            Me.BLookUpEditVitaz1.Properties.DataSource = Me.EditObjectProjekt.SuvisiaceOrganizacie
            Me.UPanelGridUcastnici.InitAsChildEdit(Me.EditObject, Data.tPripad.Fields.SuvisiaceOrganizacie.PropertyName, Nothing, Me.AplikaciaWin, True, Nothing, True)
            Me.LayoutControlGroupVyberoveKonanie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.GroupUcastnici.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            ' The winners token panel is set up with InitAsParent, which takes only EditObject and
            ' AplikaciaWin.
            Me.UPanelTokenVitaziVK1.InitAsParent(Me.EditObject, Me.AplikaciaWin)

        Else
            ' The participants panel is bound the same way in both branches. Only Cyreza also
            ' shows the selection-procedure group, which this method never sets to Never.
            Me.UPanelGridUcastnici.InitAsChildEdit(Me.EditObject, Data.tPripad.Fields.SuvisiaceOrganizacie.PropertyName, Nothing, Me.AplikaciaWin, True, Nothing, True)
            Me.GroupUcastnici.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If

        ' Brarotor is the only flag that shows the campaign and broadcast-place groups. The else
        ' branch hides them explicitly.
        If CType(AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppData.Brarotor Then
            Me.LayoutControlGroupKampan.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.LayoutControlGroupMiestoVysielania.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            Me.LayoutControlGroupKampan.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.LayoutControlGroupMiestoVysielania.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        If CType(AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppData.Welnedor Then
            ' For Welnedor the task panel binds UlohaZadana instead of Ulohy, and the activity log
            ' panel is filled. For other customers the log group is hidden.
            Me.UPanelUlohy.InitAsChildEdit(Me.EditObject, "UlohaZadana", Nothing, Me.AplikaciaWin, True, Nothing, True)
            Me.UPanelGridUlohaDennik1.InitAsChildEdit(Me.EditObject, Data.tPripad.Fields.Aktivity.PropertyName, Nothing, Me.AplikaciaWin, True, Nothing, True)
        Else
            Me.LayoutControlGroupDennik.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.UPanelUlohy.InitAsChildEdit(Me.EditObject, "Ulohy", Nothing, Me.AplikaciaWin, True, Nothing, True)
        End If

        If CType(AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppData.Pravnik Or CType(AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppData.Welnedor Then
            ' The client, counterparty and other-subject panels and the statement button are shown
            ' only for Pravnik without Welnedor.
            If Not AplikaciaData.SpolocneAppData.Welnedor Then
                ' primarne pre pravnikov
                Me.LayoutControlGroupKlienti.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                ' Klienti, Protistrana and Ostatne bind TypOrganizacie1, 2 and 3. The first two
                ' use EditSuvisiacaOrganizacia3 as their editor and the third uses
                ' EditSuvisiacaOrganizaciaOstatne. Each panel gets its TypZobrazenia value after
                ' InitAsChildEdit.
                Me.ContainerSubjektovSpisu1.UPanelGridKlienti.InitAsChildEdit(Me.EditObject, "TypOrganizacie1", GetType(EditSuvisiacaOrganizacia3), Me.AplikaciaWin, True, Nothing, True)
                Me.ContainerSubjektovSpisu1.UPanelGridKlienti.TypZobrazenia = 1
                Me.ContainerSubjektovSpisu1.UPanelGridProtistrana.InitAsChildEdit(Me.EditObject, "TypOrganizacie2", GetType(EditSuvisiacaOrganizacia3), Me.AplikaciaWin, True, Nothing, True)
                Me.ContainerSubjektovSpisu1.UPanelGridProtistrana.TypZobrazenia = 2
                Me.ContainerSubjektovSpisu1.UPanelGridOstatne.InitAsChildEdit(Me.EditObject, "TypOrganizacie3", GetType(EditSuvisiacaOrganizaciaOstatne), Me.AplikaciaWin, True, Nothing, True)
                Me.ContainerSubjektovSpisu1.UPanelGridOstatne.TypZobrazenia = 3

                ' The statement item becomes visible only under Pravnik without Welnedor. In the
                ' other case of this block its visibility is not set here.
                Me.LayoutControlItemVyuctSpisu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If


            ' Related mail is shown and bound for both Pravnik and Welnedor, with EditPosta as the
            ' editor type.
            Me.LayoutControlGroupSuvisiacaPosta.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.UPanelGridPosta1.InitAsChildEdit(Me.EditObject, "SuvisiacaPosta", GetType(EditPosta), Me.AplikaciaWin, True, Nothing, True)
        Else
            ' For other customers, only the Protistrana and Ostatne panels get Visible = False.
            ' The Klienti panel and the LayoutControlGroupKlienti visibility are not touched in
            ' this branch.
            Me.ContainerSubjektovSpisu1.UPanelGridProtistrana.Visible = False
            Me.ContainerSubjektovSpisu1.UPanelGridOstatne.Visible = False

            Me.LayoutControlGroupSuvisiacaPosta.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.LayoutControlItemVyuctSpisu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' The checklist group depends only on the Atb flag and is set in both directions.
        If AplikaciaData.SpolocneAppData.Atb Then
            Me.LayoutControlGroupCheckList.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            Me.LayoutControlGroupCheckList.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' The work panel is bound for every customer, after all the flag-dependent setup.
        Me.UPanelGridPraca.InitAsChildEdit(Me.EditObject, Data.tPripad.Fields.Prace.PropertyName, Nothing, Me.AplikaciaWin, True, Nothing, True)
        Me.NastavTlacitka() ' docasne vypnuté
    End Sub


    Public Sub NastavTlacitka()

    End Sub

    ''' <summary>
    ''' The sub-subcategory calls come after the subcategory call because they take
    ''' BLookUpPodkategoria as their source. All three calls pass True.
    ''' </summary>
    Private Sub BLookUpEditKat_Changed(sender As Object, e As EventArgs) Handles BLookUpKategoria.EditValueChanged
        AktualizujPodkategorie(BLookUpPodkategoria, sender, True, podKategoriaXPCollectionSun, "Kategoria")
        AktualizujPodPodkategorie(BLookUpPodPodkategoria, BLookUpPodkategoria, True, podKategoriaXPCollectionSun, "PodKategoria")
        AktualizujPodPodkategorie(BLookUpPodPodkategoria2, BLookUpPodkategoria, True, podKategoriaXPCollectionSun, "PodKategoria")
    End Sub

    ''' <summary>
    ''' This is the same chain as a direct change, but here the Vynulovat value from the grid
    ''' selection reaches only the subcategory call. Both sub-subcategory calls always get True.
    ''' </summary>
    Private Sub BLookUpKategoria_EditValueChangedVyberZGridu(sender As Object, Vynulovat As Boolean) Handles BLookUpKategoria.EditValueChangedVyberZGridu
        AktualizujPodkategorie(BLookUpPodkategoria, sender, Vynulovat, podKategoriaXPCollectionSun, "Kategoria")
        AktualizujPodPodkategorie(BLookUpPodPodkategoria, BLookUpPodkategoria, True, podKategoriaXPCollectionSun, "PodKategoria")
        AktualizujPodPodkategorie(BLookUpPodPodkategoria2, BLookUpPodkategoria, True, podKategoriaXPCollectionSun, "PodKategoria")
    End Sub

    ''' <summary>
    ''' A direct subcategory change refreshes both sub-subcategory lookups with True. Only under
    ''' Fibra does it also call AktualizujZobrazeniePoli.
    ''' </summary>
    Private Sub BLookpodUpEditKat_Changed(sender As Object, e As EventArgs) Handles BLookUpPodkategoria.EditValueChanged
        AktualizujPodPodkategorie(BLookUpPodPodkategoria, sender, True, podKategoriaXPCollectionSun, "PodKategoria")
        AktualizujPodPodkategorie(BLookUpPodPodkategoria2, sender, True, podKategoriaXPCollectionSun, "PodKategoria")
        If CType(AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppData.Fibra Then
            AktualizujZobrazeniePoli()
        End If
    End Sub
    ''' <summary>
    ''' Selecting from the grid passes Vynulovat through to both sub-subcategory lookups. Unlike the
    ''' direct change handler, it does not call AktualizujZobrazeniePoli, even under Fibra.
    ''' </summary>
    Private Sub BLookUpPodkategoria_EditValueChangedVyberZGridu(sender As Object, Vynulovat As Boolean) Handles BLookUpPodkategoria.EditValueChangedVyberZGridu
        AktualizujPodPodkategorie(BLookUpPodPodkategoria, sender, Vynulovat, podKategoriaXPCollectionSun, "PodKategoria")
        AktualizujPodPodkategorie(BLookUpPodPodkategoria2, sender, Vynulovat, podKategoriaXPCollectionSun, "PodKategoria")
    End Sub
End Class
