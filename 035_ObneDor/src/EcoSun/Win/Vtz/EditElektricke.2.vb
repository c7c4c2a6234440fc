' Editing of an electrical equipment record, as part of a form built on EditZariadenieBase.
' Choosing the equipment type rebinds the group and measurement-kind lookups to catalogue rows of
' that type. For some types it also preselects a default group. A new record opened from a
' location takes that location and its organisation, and changing the organisation refilters the
' dependent lookups, rebuilds the window title and, in the Dalveria setup, fills an empty
' registration number from the organisation's identifier. The inspection-definition button copies
' catalogue definitions onto the record, adds one derived from the location where the type calls
' for it, and then generates inspections.
Imports DevExpress.XtraBars
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Win.Vtz

Namespace EcoSun.Win.Vtz
Partial Class EditElektricke
    Inherits EditZariadenieBase

#Region "TEZ"
    ''' <summary>
    ''' Rebuilds the lookups that depend on the equipment type, so it must run again each time the
    ''' type editor changes; with no type chosen the lookups are left as they were.
    ''' </summary>
    Private Sub SetTEZ()
        Dim eTZ As EnumTypCiselnika
        If DataSpolFun.MaHodnotu(BEnumGridLookUpEditTypElektrickehoZariadenia.EditValue) Then
            ' vyhodime selectedIndexChengedy, pretoze ked uz nastala zmena (nie je to editacia), tak mame len jednu hodnotu a nemusime zbeit dvakrat
            eTZ = BEnumGridLookUpEditTypElektrickehoZariadenia.EditValue
            If DataSpolFun.MaHodnotu(eTZ) Then
                ' vyfiltrujeme si pre vybrane TEZ definicie triedy

                ' skupina vtz
                Me.BLookUpEditXnoSkupinaDruh.DataBindings.Clear()
                ' Bindings and columns are cleared first so that each type change starts the
                ' lookup afresh instead of adding to the previous binding and column set.
                CType(Me.BLookUpEditXnoSkupinaDruh.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit).Columns.Clear()

                ' Only groups of the electrical kind whose electrical type text equals the chosen
                ' enum name are offered, e.g. a type of Elektrický_rozvod lists only rows stored
                ' with that name.
                Dim collSkupinaVtz = New XPCollectionSun(EditUnitOfWork, GetType(tSkupinaVtz), CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ?", EnumDruhVTZ.Elektrické, eTZ.ToString))
                BindXpoLookup(BLookUpEditXnoSkupinaDruh, tSkupinaVtz.Fields.SkupinaKod.PropertyName, collSkupinaVtz, (CType(tVtzZariadenieElektricke.Fields.Skupina, OperandProperty)).PropertyName + "!", tSkupinaVtz.Fields.SkupinaKod.PropertyName, tSkupinaVtz.Fields.SkupinaNazov.PropertyName)

                ' For types whose data follow the location, a default group is preselected: none
                ' for ElektrickyRozvod70, group EI for Elektrický_rozvod and CYREZA/A for the
                ' rest. If FindObject finds no such row, the lookup value becomes Nothing.
                If EditZariadenieVtz.UdajePodlaUmiestnenia(BEnumGridLookUpEditTypElektrickehoZariadenia.EditValue) Then
                    If eTZ <> EnumTypCiselnika.ElektrickyRozvod70 Then
                        If eTZ = EnumTypCiselnika.Elektrický_rozvod Then
                            ' pre všeobecné elektrické zariadenia má byť automaticky vybrané: Všeobecné elektrické zariadenie (s identifikátorom EI)
                            BLookUpEditXnoSkupinaDruh.EditValue = EditUnitOfWork.FindObject(Of tSkupinaVtz)(CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND SkupinaKod = ?", EnumDruhVTZ.Elektrické, eTZ.ToString, "EI"))
                        Else
                            BLookUpEditXnoSkupinaDruh.EditValue = EditUnitOfWork.FindObject(Of tSkupinaVtz)(CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND SkupinaKod = ?", EnumDruhVTZ.Elektrické, eTZ.ToString, "CYREZA/A"))
                        End If
                    End If
                End If

                ' druh merania
                Me.BLookUpEditXnoDruhMerania.DataBindings.Clear()
                ' Same clear-then-rebind pattern as the group lookup above, here for the
                ' measurement kind shown by its name.
                CType(Me.BLookUpEditXnoDruhMerania.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit).Columns.Clear()

                ' zoznam (OVE/OFV) - trieda tDruhMerania, filter podla typu EnumTypCiselnika, 
                Dim collDM = New XPCollectionSun(EditUnitOfWork, GetType(tDruhMerania), CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ?", EnumDruhVTZ.Elektrické, eTZ.ToString))
                BindXpoLookup(BLookUpEditXnoDruhMerania, tDruhMerania.Fields.Nazov.PropertyName, collDM, (CType(tVtzZariadenieElektricke.Fields.DruhMerania, OperandProperty)).PropertyName + "!", tDruhMerania.Fields.Nazov.PropertyName)

            End If
        End If
    End Sub

    Private Sub TypElektrickehoZariadenia_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BEnumGridLookUpEditTypElektrickehoZariadenia.EditValueChanged
        ' Setting the type from code also raises this event, so both user and programmatic changes
        ' refilter the lookups.
        SetTEZ()
    End Sub
#End Region

    ''' <summary>
    ''' Connects each child grid panel to its collection on the edited object, passing the detail
    ''' form type where one is given and Nothing where none is.
    ''' </summary>
    Private Sub SetGridPanels()

        UPanelGridPrehliadkyElektricke.DC_Postfix = "PolozkyElektricke"
        ' The ObjectType criterion keeps only rows whose stored XPO type is exactly tPrehliadka.
        UPanelGridPrehliadkyElektricke.InitAsChildEditCriteria(EditObject, tVtzZariadenieElektricke.Fields.Prehliadky.PropertyName, GetType(EditPrehliadka), AplikaciaWin, True, Nothing, New BinaryOperator("ObjectType", EditUnitOfWork.GetObjectType((EditUnitOfWork.GetClassInfo(GetType(tPrehliadka))))))

        ' Poruchy and Prilohy belong to the base tZariadenie field set, so the Fields object is
        ' cast to reach them.
        UPanelGridPorucha.InitAsChildEdit(EditObject, CType(tVtzZariadenieElektricke.Fields, tZariadenie.FieldsClass).Poruchy.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)

        UPanelGridFileFoto.InitAsChildEdit(EditObject, tVtzZariadenieElektricke.Fields.Obrazky.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
        UPanelGridFilePrilohy.InitAsChildEdit(EditObject, CType(tVtzZariadenieElektricke.Fields, tZariadenie.FieldsClass).Prilohy.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)

        UPanelGridDefiniciaPrehliadok.InitAsChildEdit(EditObject, tVtzZariadenieElektricke.Fields.DefiniciePrehliadok.PropertyName, GetType(EditDefiniciaPrehliadky), AplikaciaWin, True, Nothing, True)
        ' komponenty bearu / grid, sa tam prerobia, ale kvoli tomu, co robime tu s tlacidlami, tak to vraciam zase naspat
        UPanelGridDefiniciaPrehliadok.BarButtonReviznaSprava.Visibility = BarItemVisibility.Never
        ' These two buttons are hidden after InitAsChildEdit because the init sets up the bar
        ' again.
        UPanelGridDefiniciaPrehliadok.BarButtonItemUnlock.Visibility = BarItemVisibility.Never

        UPanelGridPolozkyZariadenia1.InitAsChildEdit(EditObject, CType(tVtzZariadenieElektricke.Fields.PolozkyZariadenia, OperandProperty).PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
        UPanelGridPolozkyRozvadzaca1.InitAsChildEdit(EditObject, CType(tVtzZariadenieElektricke.Fields.PolozkyRozvadzaca, OperandProperty).PropertyName, Nothing, AplikaciaWin, True, Nothing, True)

        UPanelGridZoznamDokumetnacie1.InitAsChildEdit(EditObject, CType(tVtzZariadenieElektricke.Fields.ZoznamDokumentacie, OperandProperty).PropertyName, Nothing, AplikaciaWin, True, Nothing, True)

        UPanelGridObsluhaVTZ.InitAsChildEdit(EditObject, NameOf(tVtzZariadenieElektricke.ObsluhaZariadenia), Nothing, AplikaciaWin, True, Nothing, True)
    End Sub

    ''' <summary>
    ''' Adds the control to the price group, names the item "Lay" plus the given name, fills the
    ''' client area with the control and hides the caption text.
    ''' </summary>
    Private Function CreateLayoutItem(ByVal pole As String, ByVal ctrl As Control) As LayoutControlItem
        Dim layout As LayoutControlItem = LayoutControlGroupCena.AddItem(pole, ctrl)
        layout.Text = pole
        layout.Name = "Lay" & pole
        layout.FillControlToClientArea = True
        layout.TextVisible = False
        Return layout
    End Function

    Private Sub InitCena()
        ' The price panel is built only when the invoicing module is visible and the current user
        ' has ReadWrite access to prices; otherwise the whole price group is hidden and nothing is
        ' bound.
        If AplikaciaData.DajViditelnost("VtzModulyFakturacia") AndAlso AplikaciaData.AktualnyUzivatel.Pristup("ZobrazitCenyVTZ") = ePristup.ReadWrite Then
            LayoutControlGroupCena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            panelCena = New subFormCena
            CreateLayoutItem("panelCena", panelCena)

            BindXpoTextEdit(panelCena.BCalcEditCena, "Cena")
            BindXpoTextEdit(panelCena.BCalcEditCelkovaCena, "CelkovaCena")
            ' The total price is bound but disabled, so it can be shown but not typed into.
            panelCena.BCalcEditCelkovaCena.Enabled = False
            BindXpoCheckEdit(panelCena.BCheckEditNezobrazovatCenu, "NezobrazovatCenu")
        Else
            LayoutControlGroupCena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    Private Sub EditElektricke_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not Systemove.IsDesignMode Then

            ' Defaults from the parent object are applied first, and EndCurrentEdit then commits
            ' the current edit of the bound collection before the layout is adjusted.
            NovyZaznam()
            Me.BindingContext(EditCollection).EndCurrentEdit()
            SkryLayoutItem(BGridLookUpEditXnoPrevadzka, LayoutControlItemPrevadzka)
            ' The inspection-definition button's layout item is hidden or shown according to the
            ' "VtzModulyPrehliadky" setting.
            SkryLayoutItemForButton(BSimpleButtonDefiniciaPrehliadok, LayoutControlItemDefiniciaPrehliadok, "VtzModulyPrehliadky")
        End If
    End Sub

    ''' <summary>
    ''' Applies only to a new record opened under a tUmiestnenie parent. It copies that parent's
    ''' organisation and the parent itself into the record and the editors, then locks both editors
    ''' so the pair cannot be changed.
    ''' </summary>
    Private Sub NovyZaznam()
        If Me.EditMod = EditMod.emNew Then
            UcStyriEditTlacitka1.NovyKopia = True
            If ParentObject IsNot Nothing Then
                If TypeOf ParentObject Is tUmiestnenie Then
                    CType(EditObject, tVtzZariadenieElektricke).Organizacia = CType(ParentObject, tUmiestnenie).Organizacia
                    ' The organisation editor is set before the location editor; its change
                    ' handler filters the location lookup by organisation, so the location is
                    ' chosen from an already filtered list.
                    Me.BGridLookUpEditXnoOrganizacia.EditValue = CType(EditObject, tVtzZariadenieElektricke).Organizacia
                    Me.BGridLookUpEditXnoOrganizacia.Enabled = False

                    CType(EditObject, tVtzZariadenieElektricke).UmiestnenieObjekt = CType(ParentObject, tUmiestnenie)
                    Me.BLookUpEditXnoUmiestnenie.EditValue = CType(EditObject, tVtzZariadenieElektricke).UmiestnenieObjekt
                    Me.BLookUpEditXnoUmiestnenie.Enabled = False
                End If
            End If
        End If
    End Sub

    Public Overrides Sub BarKlikNovy()
        ' The base call creates the fresh record, and NovyZaznam then applies the parent defaults
        ' to it again.
        MyBase.BarKlikNovy()
        NovyZaznam()

        Me.BTextEditEvidencneCislo.Focus()
    End Sub

    'Evidenčné číslo generujeme iba pre jednu organizáciu, preto postup ES oddelíme od postupu, ktorý je vo FW
    Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoOrganizacia.EditValueChanged
        ' Refiltering and retitling run on every organisation change, even when no registration
        ' number is generated below.
        NastavLookupyPodlaOrganizacie()
        SetFormText()

        Dim pom, noveDane As String
        Dim zaciatokPom As Boolean = False
        Dim org As tOrganizacia

        ' The number is only generated for the Dalveria setup, with an organisation chosen and the
        ' registration number still empty, so an existing number is never overwritten.
        If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Dalveria AndAlso DataSpolFun.MaHodnotu(Me.BGridLookUpEditXnoOrganizacia.EditValue) AndAlso Not DataSpolFun.MaHodnotu(Me.BTextEditEvidencneCislo.EditValue) Then
            org = Me.BGridLookUpEditXnoOrganizacia.EditValue
            ' An organisation with no identifier gets no generated number.
            If org.IdOrganizacie IsNot Nothing Then
                pom = String.Empty


                For i As Integer = 0 To org.IdOrganizacie.Length - 1
                    ' Collection starts at the first digit from 1 to 9, so leading zeros and
                    ' letters are skipped. After that, zeros count as well and at most four digits
                    ' are taken. For example, an identifier "SK00123-45" starts at '1', skips '-',
                    ' and gives "1234".
                    If org.IdOrganizacie(i) > "0"c AndAlso org.IdOrganizacie(i) <= "9"c Then zaciatokPom = True
                    If zaciatokPom Then
                        Dim cislo As Char = VratCislo(org.IdOrganizacie(i))
                        ' Only results other than ChrW(0) are appended, so non-digit characters
                        ' after the start add nothing.
                        If cislo <> ChrW(0) Then pom = pom & cislo
                        If pom.Length = 4 Then Exit For
                    End If
                Next
                CType(EditObjectZariadenie, tZariadenie).Organizacia = Me.BGridLookUpEditXnoOrganizacia.EditValue
                CType(EditObjectZariadenie, tZariadenie).EvidencneCislo = pom
                Me.BTextEditEvidencneCislo.EditValue = CType(EditObjectZariadenie, tZariadenie).EvidencneCislo
                ' The four-digit base is passed to DoplnEanOver together with the
                ' tZariadenie.EvidencneCislo property. When it returns a value, that value
                ' replaces the number on both the object and the editor.
                noveDane = DataSpolFun.DoplnEanOver(EditUnitOfWork, Me.BTextEditEvidencneCislo.EditValue, Nothing, New Tuple(Of Type, String)(GetType(tZariadenie), NameOf(tZariadenie.EvidencneCislo)))
                If noveDane IsNot Nothing Then
                    CType(EditObjectZariadenie, tZariadenie).EvidencneCislo = noveDane
                    Me.BTextEditEvidencneCislo.EditValue = CType(EditObjectZariadenie, tZariadenie).EvidencneCislo

                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Returns a digit unchanged and anything else as the non-digit result that the caller leaves
    ''' out.
    ''' </summary>
    Private Function VratCislo(ByVal znak As Char) As Char
        If znak >= "0"c AndAlso znak <= "9"c Then
            Return znak
        Else
            Return String.Empty
        End If

    End Function

    ''' <summary>
    ''' Both the operation lookup and the location lookup are filtered by the chosen organisation.
    ''' </summary>
    Private Sub NastavLookupyPodlaOrganizacie()
        SpolFunES.NastavFilterPodlaOrganizacie(Me.BGridLookUpEditXnoPrevadzka, Me.BGridLookUpEditXnoOrganizacia)
        SpolFunES.NastavFilterPodlaOrganizacie(Me.BLookUpEditXnoUmiestnenie, Me.BGridLookUpEditXnoOrganizacia)
    End Sub

    ''' <summary>
    ''' Builds the caption from the chosen items in the order organisation, operation and location
    ''' description. An unset level is left out rather than shown empty, e.g. with only an
    ''' organisation "ABC" the caption is "Zariadenie / ABC".
    ''' </summary>
    Private Sub SetFormText()
        Dim org As tOrganizacia
        Dim prev As tPrevadzka
        Dim um As tUmiestnenie
        Me.Text = "Zariadenie"
        If DataSpolFun.MaHodnotu(Me.BGridLookUpEditXnoOrganizacia.EditValue) Then
            org = Me.BGridLookUpEditXnoOrganizacia.EditValue
            Me.Text = $"{Me.Text} / {org.Nazov}"
        End If

        If DataSpolFun.MaHodnotu(Me.BGridLookUpEditXnoPrevadzka.EditValue) Then
            prev = Me.BGridLookUpEditXnoPrevadzka.EditValue
            Me.Text = $"{Me.Text} / {prev.Nazov}"
        End If

        If DataSpolFun.MaHodnotu(Me.BLookUpEditXnoUmiestnenie.EditValue) Then
            um = Me.BLookUpEditXnoUmiestnenie.EditValue
            Me.Text = $"{Me.Text} / {um.Popis}"
        End If


    End Sub

    Private Sub PopisSchopny()
    End Sub

    Private Sub BCheckEditVyhovujePrevadzke_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        PopisSchopny()
    End Sub

    Private Sub EditElektricke_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        If Not Systemove.IsDesignMode Then
            PopisSchopny()
        End If
    End Sub

    Public Overrides Sub FormLoad()
        PopisSchopny()

    End Sub

    ''' <summary>
    ''' Copies each catalogue row into a new definition on the edited object, taking its interval
    ''' and its scale, or months when the scale is empty. Afterwards inspections are either offered
    ''' with a question or, on the location-based path, generated at once.
    ''' </summary>
    Private Sub VypocetDefiniciiPrehliadok(ByVal collDP As XPCollectionSun, ByVal lGenerovatPrehliadkySOtazkou As Boolean)
        Dim itemDefinicia As tDefiniciaPrehliadky
        Dim itemCisDefiniciaPrehliadky As tCisDefiniciePrehliadky

        For Each itemCisDefiniciaPrehliadky In collDP
            ' ak neprialne si generovat prehliadky s otazkami (interval + mierka => nezalezi na mieste a umiestneni) a je to EI alebo CYREZA na skipovanie
            If Not lGenerovatPrehliadkySOtazkou AndAlso (itemCisDefiniciaPrehliadky.SkupinaVtz.SkupinaKod = "EI" Or itemCisDefiniciaPrehliadky.SkupinaVtz.SkupinaKod.StartsWith("CYREZA/")) Then
                Continue For
            End If
            itemDefinicia = New tDefiniciaPrehliadky(EditObject.Session)
            itemDefinicia.Definicia = itemCisDefiniciaPrehliadky
            itemDefinicia.Interval = itemCisDefiniciaPrehliadky.Interval
            If DataSpolFun.MaHodnotu(itemCisDefiniciaPrehliadky.Mierka) Then
                itemDefinicia.Mierka = itemCisDefiniciaPrehliadky.Mierka
            Else
                itemDefinicia.Mierka = eMierka.Mesiace
            End If
            itemDefinicia.ZariadenieElektricke = EditObject
            CType(EditObject, tVtzZariadenieElektricke).DefiniciePrehliadok.Add(itemDefinicia)
        Next
        If lGenerovatPrehliadkySOtazkou Then
            If MsgBox("Chcete vygenerovať aj prehliadky ? Definície prehliadok môžete ešte zmeniť a prehliadky vygenerovať neskôr cez tlačidlo 'Generovať prehliadky'.", MsgBoxStyle.YesNo, "Generovanie definícií prehliadok") = MsgBoxResult.Yes Then
                DatoveFunkcieVtz.PrehliadkaJedna(EditObject, Nothing)
            End If
        Else
            DatoveFunkcieVtz.PrehliadkaJedna(EditObject, Nothing)
        End If
    End Sub


    ''' <summary>
    ''' Adds one definition whose interval comes from the record's location, using the smaller of
    ''' the object kind's and the environment influence's intervals, in months. For example,
    ''' intervals of 36 and 12 give 12.
    ''' </summary>
    Private Sub VypocetDefiniciiPrehliadokElektrickyRozvod(ByVal itemDefinicia As tCisDefiniciePrehliadky)
        Dim definicia As tDefiniciaPrehliadky

        Dim umiestnenie As tUmiestnenie = CType(EditObject, tVtzZariadenieElektricke).UmiestnenieObjekt
        Dim druhObjektu As tDruhObjektu
        Dim vplyvProstredia As tVplyvProstredia
        Dim popis As String
        If umiestnenie IsNot Nothing Then
            ' The location is reloaded so that its current object kind, environment influence and
            ' description are read rather than values held in the session.
            umiestnenie.Reload()
            druhObjektu = umiestnenie.DruhObjektu
            vplyvProstredia = umiestnenie.VplyvProstredia
            popis = umiestnenie.Popis
        Else
            Info.Vystraha("Nie je definované umiestnenie (objekt) !")
            Exit Sub
        End If

        definicia = New tDefiniciaPrehliadky(EditObject.Session)
        definicia.Definicia = itemDefinicia
        ' Both the object kind and the environment influence are needed; if either is missing,
        ' only a notice is shown and nothing is added to the record.
        If druhObjektu IsNot Nothing And vplyvProstredia IsNot Nothing Then

            Dim druhObjektuInterval As Integer = druhObjektu.Interval
            Dim vplyvProstrediaInterval As Integer = vplyvProstredia.Interval
            If druhObjektuInterval <= vplyvProstrediaInterval Then
                definicia.Interval = druhObjektuInterval
            Else
                definicia.Interval = vplyvProstrediaInterval
            End If

            definicia.Mierka = eMierka.Mesiace
            ' The space and environment influence are copied only when a location is chosen in the
            ' editor.
            If BLookUpEditXnoUmiestnenie.EditValue IsNot Nothing Then
                definicia.Priestor = popis
                definicia.VplyvProstredia = vplyvProstredia
            End If
            definicia.ZariadenieElektricke = EditObject
            CType(EditObject, tVtzZariadenieElektricke).DefiniciePrehliadok.Add(definicia)
            If MsgBox("Chcete vygenerovať aj prehliadky ? Definície prehliadok môžete ešte zmeniť a prehliadky vygenerovať neskôr cez tlačidlo 'Generovať prehliadky'.", MsgBoxStyle.YesNo, "Generovanie definícií prehliadok") = MsgBoxResult.Yes Then
                DatoveFunkcieVtz.PrehliadkaJedna(EditObject, Nothing)
            End If
        Else
            Info.Oznam("Nie je definovaný druh objektu alebo vplyv prostredia !")
        End If
    End Sub

    ''' <summary>
    ''' Runs when the inspection-definition button is pressed. Nothing is created while the record
    ''' already has any non-deleted definition, when no group is set, or when the catalogue has no
    ''' rows for this type and group.
    ''' </summary>
    Private Sub TlacidloDefiniciaPrehliadok()

        Dim collCisDefinacciePrehliadky As XPCollectionSun
        Dim enumTEZ As EnumTypCiselnika
        If DataSpolFun.MaHodnotu(BEnumGridLookUpEditTypElektrickehoZariadenia.EditValue) Then
            enumTEZ = BEnumGridLookUpEditTypElektrickehoZariadenia.EditValue

            If DataSpolFun.MaHodnotu(enumTEZ) Then
                Dim coll As XPCollectionSun(Of tDefiniciaPrehliadky)
                ' Definitions deleted in this session can still appear in the collection, so only
                ' those not marked IsDeleted count as existing.
                coll = New XPCollectionSun(Of tDefiniciaPrehliadky)(EditObject.Session, CType(EditObject, tVtzZariadenieElektricke).DefiniciePrehliadok)
                Dim collNaplnenych As New XPCollectionSun(Of tDefiniciaPrehliadky)(EditObject.Session, False)

                For Each dps As tDefiniciaPrehliadky In coll
                    If Not dps.IsDeleted Then
                        collNaplnenych.Add(dps)
                    End If
                Next
                If collNaplnenych.Count <> 0 Then
                    Info.Oznam("POZOR, definíciu prehliadok už máte vygenerovanú. Ak chcete ešte raz generovať definíciu, vymažte existujúcu.")
                Else
                    Dim skupinaVtz As tSkupinaVtz = CType(EditObject, tVtzZariadenieElektricke).Skupina
                    If skupinaVtz Is Nothing Then
                        Info.Oznam("POZOR, nemáte vyplnený 'Skupina/druh'.")
                        Exit Sub
                    End If
                    ' Catalogue rows are matched on the electrical kind, the type's enum name and
                    ' the Oid of the record's group.
                    collCisDefinacciePrehliadky = New XPCollectionSun(EditObject.Session, GetType(tCisDefiniciePrehliadky), CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND SkupinaVtz.Oid = ?", EnumDruhVTZ.Elektrické, enumTEZ.ToString, skupinaVtz.Oid))
                    If collCisDefinacciePrehliadky.Count > 0 Then

                        ' Location-based kinds add one definition derived from the location: group
                        ' EI for ElektrickyRozvod, CYREZA/A otherwise. Other kinds take all catalogue
                        ' rows and ask before generating.
                        If EditZariadenieVtz.UdajePodlaUmiestnenia(BEnumGridLookUpEditTypElektrickehoZariadenia.EditValue) Then
                            ' On the location-based path, non-skipped catalogue rows are added and
                            ' their inspections generated without asking, and the location-derived
                            ' definition then asks whether to generate inspections.
                            VypocetDefiniciiPrehliadok(collCisDefinacciePrehliadky, False)
                            If enumTEZ = EnumTypCiselnika.Elektrický_rozvod Then
                                VypocetDefiniciiPrehliadokElektrickyRozvod(EditUnitOfWork.FindObject(Of tCisDefiniciePrehliadky)(CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND SkupinaVtz.SkupinaKod = ?", EnumDruhVTZ.Elektrické, enumTEZ.ToString, "EI")))
                            Else
                                VypocetDefiniciiPrehliadokElektrickyRozvod(EditUnitOfWork.FindObject(Of tCisDefiniciePrehliadky)(CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND SkupinaVtz.SkupinaKod = ?", EnumDruhVTZ.Elektrické, enumTEZ.ToString, "CYREZA/A")))
                            End If
                        Else
                            ' Any other type takes all matching catalogue rows and asks once
                            ' before generating inspections.
                            VypocetDefiniciiPrehliadok(collCisDefinacciePrehliadky, True)
                        End If
                    Else
                        Info.Oznam("Chýba záznam v číselníku definícií prehliadok pre skupinu " & skupinaVtz.SkupinaKod.ToString)
                    End If
                End If
            Else
                Info.Oznam("Typ elektrického zariadenia nie je definovaný !")
            End If

        End If
    End Sub

    Private Sub BSimpleButtonDefiniciaPrehliadok_Click(sender As Object, e As EventArgs) Handles BSimpleButtonDefiniciaPrehliadok.Click
        TlacidloDefiniciaPrehliadok()
    End Sub

End Class
End Namespace
