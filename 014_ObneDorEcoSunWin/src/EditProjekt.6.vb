' Drives the edit form for a case or project record (tPripad). The Load handler runs only outside
' the designer. It first numbers a new record, then reshapes fields and captions according to
' which application modules are switched on, calls LoadInitControls to prune the type list and
' hide groups, and locks some lookups according to the parent object. The last step sets bolLoad,
' so the category refresh methods do nothing while the form is still loading. Picking a type in
' the type combo writes it to the object and reloads the layout only when it differs from the type
' kept in StaryTyp. Option Compare Text makes the string comparisons below case-insensitive.
Option Compare Text

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraBars


Partial Public Class EditProjekt
    Inherits _frmEditDetail

#Region " Metody "
    Private Sub EditProjekt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Without this check all data-dependent setup would also run in the designer. bolLoad is
        ' set after the block in both cases.
        If Not Systemove.IsDesignMode Then
            'tu dat nastavenia, ktore sa budu dat spracovat iba jeden krat
            LayoutControlGroup8.Text = EcoSun.Data.Konstanty.STR_Zariadenia
            ' Numbering applies only to an inserted record made as a new copy. The assignments run
            ' in order and the last matching one wins. Welnedor and Brarotor replace the AutoCislo
            ' value with the next number under the current year followed by a dash.
            If EditMod = EditMod.Insert AndAlso NovyCopy Then
                ' With SG enabled, AutoCislo is skipped, so the copy's number is left as this form
                ' received it unless a later line below sets it.
                If Not AplikaciaData.SpolocneAppData.SG Then EditObjectProjekt.Cislo = DataSpolFun.AutoCislo()
                If AplikaciaData.SpolocneAppData.Welnedor Then EditObjectProjekt.Cislo = DataSpolFun.GetMaxFieldValueByPrefix(GetType(tPripad), NameOf(tPripad.Cislo), Now.Year.ToString & "-", AplikaciaData, 4, 0, Nothing, "")
                If AplikaciaData.SpolocneAppData.Brarotor Then
                    EditObjectProjekt.Cislo = DataSpolFun.GetMaxFieldValueByPrefix(GetType(tPripad), NameOf(tPripad.Cislo), Now.Year.ToString & "-", AplikaciaData, 4, 0, Nothing, "")
                    ' The six sent-mail flags are set by member name to False, so a Brarotor copy
                    ' starts with none of them marked.
                    EditObjectProjekt.SetMemberValue("OdoslanyMailVyrobca", False)
                    EditObjectProjekt.SetMemberValue("OdoslanyMailFakturant", False)
                    EditObjectProjekt.SetMemberValue("OdoslanyMailFakturantZalFakt", False)
                    EditObjectProjekt.SetMemberValue("OdoslanyMailGrafik", False)
                    EditObjectProjekt.SetMemberValue("OdoslanyMailZmenaStavu", False)
                    EditObjectProjekt.SetMemberValue("OdoslanyMailVysielaSa", False)
                End If
            End If
            ' This runs after the copy numbering above, so with ES enabled it replaces any number
            ' set there. It covers every inserted record, copy or not: the number comes from the
            ' parent Pripad when one exists, otherwise from MaxCisloES.
            If EditMod = EditMod.Insert Then
                If (AplikaciaData.SpolocneAppData.ES) Then
                    If EditObjectProjekt.Pripad IsNot Nothing Then
                        EditObjectProjekt.Cislo = EditObjectProjekt.Pripad.Cislo
                    Else
                        EditObjectProjekt.Cislo = EditObjectProjekt.MaxCisloES()
                    End If
                End If
            End If
            ' Dalteren enables both external buttons and shows their content. Otherwise only the
            ' content is hidden, and the buttons' Enabled state is left as designed.
            If AplikaciaData.SpolocneAppData.Dalteren Then
                BSimpleButtonExtFA.Enabled = True
                BSimpleButtonExtObj.Enabled = True
                LayoutControlItemExtFA.ContentVisible = True
                LayoutControlItemExtOBJ.ContentVisible = True
            Else
                LayoutControlItemExtFA.ContentVisible = False
                LayoutControlItemExtOBJ.ContentVisible = False
            End If
            'validacia na modul SG
            If AplikaciaData.SpolocneAppData.SG Then
                ' ValidaciaSG is False unless the current user is the responsible person or holds
                ' a task on this case. In that case ZakazOpravuNovy is called with True and False.
                If Not ValidaciaSG() Then
                    'true aj keď je to  spravený záznam, ale robí to iba toho, kto má vytvorenú úlohu, alebo projekt na jeho meno
                    ZakazOpravuNovy(True, False)
                End If
            End If
            ' The Renewal and Vendor items are always shown or hidden together.
            If AplikaciaData.SpolocneAppData.ElraRel Then
                LayoutControlItemRenewal.Visibility = LayoutVisibility.Always
                LayoutControlItemVendor.Visibility = LayoutVisibility.Always
            Else
                LayoutControlItemRenewal.Visibility = LayoutVisibility.Never
                LayoutControlItemVendor.Visibility = LayoutVisibility.Never
            End If

            ' ElneNex repurposes designer items. Each one is made visible, and its captions are
            ' replaced only while CustomizationFormText still equals its designer text. After the
            ' replacement that text no longer matches, so the condition fails on any later pass.
            If AplikaciaData.SpolocneAppData.ElneNex Then
                LayoutControlItem64.Visibility = LayoutVisibility.Always
                If LayoutControlItem64.CustomizationFormText = "LayoutControlItem64" Then
                    LayoutControlItem64.Text = My.Resources.Pro_EditPripadBase_PodpisanaZmluva
                    LayoutControlItem64.CustomizationFormText = My.Resources.Pro_EditPripadBase_PodpisanaZmluva
                    ' The check editor's own caption gets the same resource text as its layout
                    ' item.
                    BCheckEditBarter.Text = My.Resources.Pro_EditPripadBase_PodpisanaZmluva
                End If

                LayoutControlItem65.Visibility = LayoutVisibility.Always
                If LayoutControlItem65.CustomizationFormText = "LayoutControlItem65" Then
                    LayoutControlItem65.Text = My.Resources.Pro_EditPripadBase_UhradenaZabezpeka
                    LayoutControlItem65.CustomizationFormText = My.Resources.Pro_EditPripadBase_UhradenaZabezpeka
                    BCheckEditCynobex.Text = My.Resources.Pro_EditPripadBase_UhradenaZabezpeka
                End If

                LayoutControlItem66.Visibility = LayoutVisibility.Always
                If LayoutControlItem66.CustomizationFormText = "LayoutControlItem66" Then
                    LayoutControlItem66.Text = My.Resources.Pro_EditPripadBase_VratenaZabezpeka
                    LayoutControlItem66.CustomizationFormText = My.Resources.Pro_EditPripadBase_VratenaZabezpeka
                    BCheckEditMedialnaPodpora.Text = My.Resources.Pro_EditPripadBase_VratenaZabezpeka
                End If

                LayoutControlItemSirkaRole.Visibility = LayoutVisibility.Always
                ' Here the designer text is a Slovak caption rather than the item name. The
                ' comparison ignores case because of Option Compare Text.
                If LayoutControlItemSirkaRole.CustomizationFormText = "Šírka role" Then
                    LayoutControlItemSirkaRole.Text = My.Resources.Pro_EditProjekt_SumaUhrZabezpeky
                    LayoutControlItemSirkaRole.CustomizationFormText = My.Resources.Pro_EditProjekt_SumaUhrZabezpeky
                End If

                LayoutControlItemBalenie.Visibility = LayoutVisibility.Always
                If LayoutControlItemBalenie.CustomizationFormText = "Balenie" Then
                    LayoutControlItemBalenie.Text = My.Resources.Pro_EditProjekt_SumaVratZabezpeky
                    LayoutControlItemBalenie.CustomizationFormText = My.Resources.Pro_EditProjekt_SumaVratZabezpeky
                End If

                LayoutControlItemLimitSpotovDen.Visibility = LayoutVisibility.Always
                If LayoutControlItemLimitSpotovDen.CustomizationFormText = "Max. počet spotov na deň" Then
                    LayoutControlItemLimitSpotovDen.Text = My.Resources.Pro_EditPripadBase_AktualnaZabezpeka
                    LayoutControlItemLimitSpotovDen.CustomizationFormText = My.Resources.Pro_EditPripadBase_AktualnaZabezpeka
                End If

                LayoutControlItem37.Visibility = LayoutVisibility.Always
                If LayoutControlItem37.CustomizationFormText = "Splatnosť faktúr" Then
                    LayoutControlItem37.Text = My.Resources.Zľava
                    LayoutControlItem37.CustomizationFormText = My.Resources.Zľava
                End If

                If AplikaciaData.SpolocneAppData.ElneNex Then
                    ' Enables the due-days editor whenever the ElneNex block runs.
                    BCalcEditSplatnostFa.Enabled = True
                Else
                    BCalcEditSplatnostFa.Enabled = False
                End If

            End If

            ' Runs after numbering and the module relabelling, and before the parent-based locks
            ' below.
            LoadInitControls()
            If ParentObject IsNot Nothing Then
                If EditObjectProjekt.Organizacia IsNot Nothing Then
                    ' With a parent and an organisation already set, the organisation lookup
                    ' becomes read-only unless the global setting CrmZmenaOrgPodpripadu allows
                    ' changing it.
                    If Not CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.CrmZmenaOrgPodpripadu Then
                        BGridLookUpEditOrganizacia.NastavReadOnly()
                    End If
                End If
                ' TypeOf also matches subclasses of tPrevadzka. Both operands are evaluated
                ' because the code uses And rather than AndAlso.
                If EditObjectProjekt.Prevadzka IsNot Nothing And TypeOf ParentObject Is tPrevadzka Then
                    BGridLookUpEditPrevadzka.Enabled = False
                End If
            End If

            ' External Welnedor users can never change the organisation.
            If AplikaciaData.SpolocneAppData.Welnedor And
               AplikaciaData.AktualnyUzivatel.StatusUzivatela = eStatusUzivatela.Externy Then
                BGridLookUpEditOrganizacia.NastavReadOnly()
            End If

            ' Keeps the state editor's value as it stood after all the setup above.
            povodnyStavPripadu = BLookUpStav.EditValue

            If AplikaciaData.SpolocneAppData.Nortevik Then
                ' Nortevik adds three panels to the layout, each under the name string passed with
                ' it.
                CreateLayoutItemNaklady("uPanelNaklady", uPanelNaklady)
                CreateLayoutItemChyby("uPanelChyby", uPanelChyby)
                CreateLayoutItemDodavatel("uPanelDodavatel", uPanelDodavatel)
            End If

            If AplikaciaData.SpolocneAppData.Welnedor Then
                ' Text comes from resources, while CustomizationFormText gets a fixed Slovak
                ' literal.
                LayoutControlItemMiesto.Text = My.Resources.Pro_EditProjekt_RiadiacaOsoba
                LayoutControlItemMiesto.CustomizationFormText = "Riadiaca osoba"
                LayoutControlItemMiesto.Visibility = LayoutVisibility.Always
            End If

            If AplikaciaData.SpolocneAppData.Atb Then CreateLayoutItemCheckList("uPanelCheckList", uPanelCheckList)

            ' Runs after the number has been assigned above.
            SetFormText(Nothing)

        End If
        'pre loader dev express
        bolLoad = True
    End Sub

    ''' <summary>
    ''' Returns True when the current user, resolved in this form's unit of work, is the responsible
    ''' user. If not, it returns True when a task in that unit of work belongs to this case and has
    ''' the user as responsible. A missing Zodpovedny gives False. Example: Zodpovedny Oid 5 and
    ''' user Oid 7, with one such task, gives True.
    ''' </summary>
    Private Function ValidaciaSG() As Boolean
        'Pre SG
        Dim user As tUzivatel = EditUnitOfWork.AplikaciaData.AktualnyUzivatelFromUnit(EditUnitOfWork)
        Dim zodpovedna_osoba As tUzivatel = Nothing
        Dim jeZodpovednyUzivatel As Boolean = False
        Dim uloha As tUloha = Nothing

        If EditObjectProjekt.Zodpovedny IsNot Nothing Then
            zodpovedna_osoba = EditObjectProjekt.Zodpovedny
            If zodpovedna_osoba.Oid = user.Oid Then
                jeZodpovednyUzivatel = True
            ElseIf EditObjectProjekt.Ulohy IsNot Nothing Then
                ' The Ulohy collection only has to be non-null. The match itself is done by the
                ' criteria query, with Pripad.Oid and Zodpovedny bound to the positional
                ' parameters.
                uloha = EditUnitOfWork.FindObject(Of tUloha)(CriteriaOperator.Parse("Pripad.Oid = ? And Zodpovedny = ?",
                    EditObjectProjekt.Oid, user))
                If uloha IsNot Nothing Then
                    jeZodpovednyUzivatel = True
                End If
            End If
        End If
        Return jeZodpovednyUzivatel
    End Function

    Public Sub LoadInitControls()
        ' Lookups tied to the organisation are set before the type list and captions.
        NastavLookupyPodlaOrganizacie()

        If EditMod = EditMod.Insert Then
            Dim TypPantherXPCollectionSun As New XPCollectionSun
            ' On insert, focus starts in the category lookup.
            BLookUpKategoria.Select()

        End If

        'Tu sa dopracovali vymazali typy pripadu
        If Not CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.CrmModulyProjekty Then ImageComboBoxEditTyp.OdstranItem(eTypPripadu.Projekt)
        If Not CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.CrmModulyObchodnePripady Then ImageComboBoxEditTyp.OdstranItem(eTypPripadu.Obchod)
        If Not CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.CrmModulyServisnePripady Then ImageComboBoxEditTyp.OdstranItem(eTypPripadu.Servis)
        If Not CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.CrmModulySchvalovanie Then ImageComboBoxEditTyp.OdstranItem(eTypPripadu.Schvaľovanie)
        If Not CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.CrmModulyZakazky Then ImageComboBoxEditTyp.OdstranItem(eTypPripadu.Zákazka)
        If Not CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.CrmModulyReklamacie Then ImageComboBoxEditTyp.OdstranItem(eTypPripadu.Reklamácia)

        AktualizujKategorie(ImageComboBoxEditTyp)

        If AplikaciaData.SpolocneAppData.Pravnik Or AplikaciaData.SpolocneAppData.Welnedor Then
            ' DajTextPravnik receives the current caption and an alternative, and its result
            ' becomes the new caption. The supervisor caption is set directly from resources.
            LayoutControlGroup7.Text = CType(AplikaciaData, AplikaciaDataEcosun).DajTextPravnik(LayoutControlGroup7.Text, My.Resources.Pod_Spisy)
            LayoutControlItem1.Text = CType(AplikaciaData, AplikaciaDataEcosun).DajTextPravnik(LayoutControlItem1.Text, EcoSun.Data.Konstanty.STR_CisloSpisu)
            LayoutControlItemPopis.Text = CType(AplikaciaData, AplikaciaDataEcosun).DajTextPravnik(LayoutControlItemPopis.Text, My.Resources.Popis_spisu)
            LayoutControlItem12.Text = CType(AplikaciaData, AplikaciaDataEcosun).DajTextPravnik(LayoutControlItem12.Text, My.Resources.Stav_spisu)
            LayoutControlItemOrganizacia.Text = CType(AplikaciaData, AplikaciaDataEcosun).DajTextPravnik(LayoutControlItemOrganizacia.Text, EcoSun.Data.Konstanty.STR_Klient)
            LayoutControlItem13.Text = CType(AplikaciaData, AplikaciaDataEcosun).DajTextPravnik(LayoutControlItem13.Text, My.Resources.Nadr_spis)
            LayoutControlItemSchvalovatel.Text = My.Resources.Supervízor
            LayoutControlItemSchvalovatel.CustomizationFormText = My.Resources.Supervízor

        End If

        'tu  nastavenia pre kanal
        If AplikaciaData.SpolocneAppData.Kanal Then

            ' pretoze repository item nepouziva listview, bolo treba nasledovne naprogramovat.
            UPanelGridZasahy.InitAsChildEdit(EditObject, tPripad.Fields.Zasahy.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
            ' The Zasahy group appears only with Kanal enabled and is hidden otherwise.
            GroupZasahy.Visibility = LayoutVisibility.Always
        Else
            GroupZasahy.Visibility = LayoutVisibility.Never
        End If


        ' The ticket button is only ever shown here, never hidden.
        If AplikaciaData.SpolocneAppData.Ticket Then BarButtonItemPriraditTicket.Visibility = BarItemVisibility.Always

        If AplikaciaData.SpolocneAppData.Telvinor Then
            LayoutControlItem13.Text = CType(AplikaciaData, AplikaciaDataEcosun).DajTextTelvinor(
                My.Resources.Nadr_prípad, My.Resources.Projekty)
            ' For Telvinor without a parent, the type is locked. Under a parent of exactly type
            ' tPripad, it is forced to ObchodnyPripad. Any other parent, including a subclass of
            ' tPripad, leaves the type selectable.
            If ParentObject Is Nothing Then
                ImageComboBoxEditTyp.Enabled = False
            ElseIf ParentObject.GetType Is GetType(tPripad) Then
                ImageComboBoxEditTyp.EditValue = eTypPripadu.Obchod
                ImageComboBoxEditTyp.Enabled = False
            Else
                'pri type Objekte sa to byt nemalo
                ImageComboBoxEditTyp.Enabled = True
            End If
        End If

        ' ak je nacitany objekt typu reklamacia
        If EditObjectProjekt.Typ = eTypPripadu.Reklamácia Then
            ' The type is read as loaded. A complaint (Reklamácia) hides the detail groups and
            ' items, and the description caption comes from DajTextNortevik. Nothing in this
            ' method shows these items again for other types.
            GroupPodrobnosti.Visibility = LayoutVisibility.Never
            LayoutControlGroup5.Visibility = LayoutVisibility.Never
            LayoutControlGroup7.Visibility = LayoutVisibility.Never
            LayoutControlGroup8.Visibility = LayoutVisibility.Never
            LayoutControlItem3.Visibility = LayoutVisibility.Never
            LayoutControlItem4.Visibility = LayoutVisibility.Never
            LayoutControlItem13.Visibility = LayoutVisibility.Never
            LayoutControlItemPopis.Text = CType(AplikaciaData, AplikaciaDataEcosun).DajTextNortevik(My.Resources.Popis, My.Resources.Dôvod_reklamácie)
        End If

    End Sub

    Private Sub ImageComboBoxEditPriorita_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ImageComboBoxEditPriorita.SelectedIndexChanged
        ' Each selection is written straight to the Priorita member by name.
        EditObject.SetMemberValue("Priorita", ImageComboBoxEditPriorita.EditValue)
    End Sub

    Private Sub ZmenNastavenieOknaPOdlaTypu()
        ' SuspendDrawing is paired with ResumeDrawing at the end, so the layout swap is painted
        ' once. An exception in between would leave drawing suspended.
        ModuleSuspendDrawing.SuspendDrawing(Me)
        EditObject.NastavenySaveDelete = False
        ' IIf evaluates both ZakazanyNovy and ZakazanySave and picks one. New records use the
        ' new-record flag, saved records the save flag. ZakazOpravuNovy receives its negation.
        Dim zakazOpravu As Boolean = IIf(EditObject.NovyZaznam, EditObject.ZakazanyNovy, EditObject.ZakazanySave)
        ZakazOpravuNovy(EditObject.NovyZaznam, Not zakazOpravu)

        ' StaryTyp = -1 means no type has been recorded yet, and both branches then do the same
        ' work. Example: StaryTyp -1 and Typ 2 gives TypLayout "2"; the types differ, so the
        ' layout reloads and StaryTyp becomes 2. Picking type 2 again skips the reload.
        If StaryTyp = -1 Then
            Me.TypLayout = CStr(CInt(EditObjectProjekt.Typ))
            If CInt(EditObjectProjekt.Typ) = StaryTyp Then
            Else
                Dim tmpBool As Boolean = LayNew.NulujCesta
                ' The layout for the new TypLayout is loaded, then the layout managers are
                ' reloaded.
                LayNew.Nacitaj(False)
                NacitajSpravcRozlozeniZnova()
            End If
        Else
            Me.TypLayout = CStr(CInt(EditObjectProjekt.Typ))
            If CInt(EditObjectProjekt.Typ) = StaryTyp Then
            Else
                Dim tmpBool As Boolean = LayNew.NulujCesta
                LayNew.Nacitaj(False)
                NacitajSpravcRozlozeniZnova()
            End If
        End If
        ' Recorded after the comparison, so the next call can tell whether the type changed.
        StaryTyp = CInt(EditObjectProjekt.Typ)

        AktualizujKategorie(ImageComboBoxEditTyp)

        ModuleSuspendDrawing.ResumeDrawing(Me)
        Invalidate()
        Me.Refresh()
    End Sub

    Private Sub ImageComboBoxEdit1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ImageComboBoxEditTyp.SelectedIndexChanged
        ' The type is written to the object first, because the layout method reads it from
        ' EditObjectProjekt.Typ.
        EditObjectProjekt.Typ = CType(ImageComboBoxEditTyp.EditValue, eTypPripadu)
        ZmenNastavenieOknaPOdlaTypu()
    End Sub


    ''' <summary>
    ''' aktualizuje podpodkategorie na základe zvolenej podkategorie
    ''' </summary>
    ''' <remarks>
    ''' strucne povedane tato metoda zaisti reload collectionu pod podkategorii na komponente podpodKategoria
    ''' </remarks>
    Public Sub AktualizujPodPodkategorie(ByVal LookUp As DevExpress.XtraEditors.LookUpEdit, ByVal sender As Object, ByVal Vynulovat As Boolean, ByRef podKategoriaXPCollectionSun As XPCollectionSun, ByVal lKategoriaString As String)
        ' Returns at once until Load sets bolLoad, so events raised while the form is loading
        ' change nothing. sender must be a LookUpEdit, and LookUp's DataSource must be an
        ' XPCollectionSun, or the CType calls throw InvalidCastException.
        If Not bolLoad Then Exit Sub
        Dim novaHodnotaPripadKategoria As Object = CType(sender, DevExpress.XtraEditors.LookUpEdit).EditValue

        Dim DostupnePodkategorie As String
        If DataSpolFun.MaHodnotu(novaHodnotaPripadKategoria) Then
            ' With a value chosen, LookUp is cleared only when Vynulovat is True. The reload
            ' targets LookUp's own data source rather than the collection parameter.
            If Vynulovat Then LookUp.EditValue = DBNull.Value

            DostupnePodkategorie = $"[{lKategoriaString}] = ?"

            CType(LookUp.Properties.DataSource, XPCollectionSun).Reload()

        Else
            ' An empty selection always clears LookUp and reloads its data source.
            LookUp.EditValue = DBNull.Value
            CType(LookUp.Properties.DataSource, XPCollectionSun).Reload()
        End If
    End Sub

    ''' <summary>
    ''' aktualizuje podkategorie na zaklade zadanej kategorie 
    ''' </summary>
    Public Sub AktualizujPodkategorie(ByVal LookUp As DevExpress.XtraEditors.LookUpEdit, ByVal sender As Object,
                                      ByVal Vynulovat As Boolean, ByRef podKategoriaXPCollectionSun As XPCollectionSun,
                                      ByVal lKategoriaString As String)
        ' Unlike AktualizujPodPodkategorie, this reloads the passed collection. When sender has no
        ' value it neither clears nor reloads anything.
        If Not bolLoad Then Exit Sub
        Dim novaHodnotaPripadKategoria As Object = CType(sender, DevExpress.XtraEditors.LookUpEdit).EditValue
        Dim DostupnePodkategorie As String
        If DataSpolFun.MaHodnotu(novaHodnotaPripadKategoria) Then
            If Vynulovat Then LookUp.EditValue = DBNull.Value
            DostupnePodkategorie = $"[{lKategoriaString}] = ?"
            podKategoriaXPCollectionSun.Reload()
        End If
    End Sub

#End Region

End Class
