' Builds the editor for a calibration device record on top of EditZariadenieBase: it binds header,
' parameter, lookup, RTF and child-grid controls to the edited object through one unit of work. On
' load it fills default parameter names for new or copied records, optionally replaces the first
' four, and copies all five names into the layout captions. Changing the organization or operation
' re-filters the dependent lookups and rebuilds the window title from the chosen organization,
' operation and location. A separate routine recolors the details group caption from the object's
' operability and inspection flags, and it runs from both the Shown handler and the FormLoad
' override.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data


Namespace EcoSun.Win.Vtz
Partial Public Class EditKalibracia
    Inherits Vtz.EditZariadenieBase


#Region "Inianie controlov pre prezeranie"
    ''' <summary>
    ''' Binds every control on the form to a property of the edited object and then sets up the
    ''' child grids. Most lookups list every row of their type; the measurement-kind, person and
    ''' group lookups are narrowed by criteria.
    ''' </summary>
    Private Sub InitProperties()

        ' The device kind is written both on the object, cast to tZariadenie, and into
        ' oPomocnyObjekt, so both carry Kalibrácia before any binding is made.
        DirectCast(EditObject, tZariadenie).DruhVtz = EnumDruhVTZ.Kalibrácia
        oPomocnyObjekt = EnumDruhVTZ.Kalibrácia

        ' The registration-number editor gets the unit of work, the calibration type and the
        ' property name, in addition to the ordinary text binding that follows.
        BTextEditEvidencneCislo.Init(EditUnitOfWork, GetType(tVtzZariadenieKalibracia), tVtzZariadenieKalibracia.Fields.EvidencneCislo.PropertyName)

        'Hlavicka
        BindXpoTextEdit(BTextEditEvidencneCislo, "EvidencneCislo")
        BindXpoTextEdit(BTextEditNazov, "Nazov")
        BindXpoTextEdit(BTextEditVyrobneCislo, "SerioveCislo")
        BindXpoTextEdit(BTextEditTypoveOznacenie, "TypoveOznacenie")
        BindXpoTextEdit(BTextEditRokVyrobyZariadenia, "RokVyroby")
        BindXpoTextEdit(BTextEditVyrobca, "Vyrobca")
        BindXpoTextEdit(BTextEditDokumentacia, tVtzZariadenieKalibracia.Fields.Dokumentacia.PropertyName)

        'Kalibracia
        BindXpoTextEdit(BTextEditPrvyParameter, "PrvyParameter")
        BindXpoTextEdit(BTextEditDruhyParameter, "DruhyParameter")
        BindXpoTextEdit(BTextEditTretiParameter, "TretiParameter")
        BindXpoTextEdit(BTextEditStvrtyParameter, "StvrtyParameter")
        BindXpoTextEdit(BTextEditPiatyParameter, "PiatyParameter")

        BindXpoDateEdit(BDateEditDatumZaradenia, "DatumZaradenia")

        BindXpoTextEdit(BTextEditUmiestnenieText, "UmiestnenieText")

        'Textove kontroly
        BindXpoTextEdit(BTextEditDodavatel, "Dodavatel")
        BindXpoTextEdit(BTextEditPopisZariadenia, "Popis")

        'Teraz su jemne narocnejsie lookupy
        BindXpoLookup(BLookUpEditXnoTypZariadenia, tTypZariadenia.Fields.PopisZariadenie.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tTypZariadenia)), tVtzZariadenieKalibracia.Fields.TypCisZariadenia.PropertyName & "!", {tTypZariadenia.Fields.PopisZariadenie.PropertyName})
        BindXpoLookup(BLookUpEditXnoUmiestnenie, tUmiestnenie.Fields.Popis.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tUmiestnenie)), "UmiestnenieObjekt!", {tUmiestnenie.Fields.Popis.PropertyName, "Kancelaria"})
        ' Only measurement kinds whose DruhVtz equals Kalibrácia are offered, so kinds of other
        ' device families are not listed.
        BindXpoLookup(BLookUpEditXnoDruhMerania, tDruhMerania.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tDruhMerania), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Kalibrácia)), tVtzZariadenieKalibracia.Fields.DruhMerania.PropertyName & "!", {tDruhMerania.Fields.Nazov.PropertyName})

        BindXpoLookup(BLookUpEditXnoKategoriaZariadenia, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tKategoriaZariadenia)), "Kategoria!", {"Cislo", "Nazov"})
        ' The responsible-person list holds only people whose Organizacia matches the Oid of the
        ' own organization from the global settings. The bound property is PrideleneOsobe.
        BindXpoLookup(BLookUpEditXnoPrideleneOsobe, "CeleMenoBezFunkcie", New XPCollectionSun(EditUnitOfWork, GetType(tOsoba), CriteriaOperator.Parse(String.Format("{0}=?", "Organizacia"), DirectCast(EditUnitOfWork.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid)), "PrideleneOsobe!", {"CeleMeno"})
        BindXpoLookup(BLookUpEditXnoHS, "CisloNazov", New XPCollectionSun(EditUnitOfWork, GetType(tHS)), "HS!", {"Cislo", "Nazov"})
        BindXpoLookup(BLookUpEditXnoDruhZariadenia, tDruhZariadeniaKalibracia.Fields.Popis.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tDruhZariadeniaKalibracia)), tVtzZariadenieKalibracia.Fields.DruhZariadeniaKalibracia.PropertyName & "!", {tDruhZariadeniaKalibracia.Fields.Popis.PropertyName})

        BindXpoLookup(BLookUpEditXnoZodpovedny, tUzivatel.Fields.LoginMeno.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tUzivatel)), tVtzZariadenieKalibracia.Fields.Technik.PropertyName & "!", {tUzivatel.Fields.LoginMeno.PropertyName, tUzivatel.Fields.Priezvisko.PropertyName, tUzivatel.Fields.Meno.PropertyName})

        ' Organization and operation use XPServerCollectionSourceSun with a trailing 0 argument,
        ' unlike the XPCollectionSun lists used by the other lookups.
        BindXpoGridLookup(BGridLookUpEditXnoOrganizacia, tOrganizacia.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)), tVtzZariadenieKalibracia.Fields.Organizacia.PropertyName & "!", {tOrganizacia.Fields.Nazov.PropertyName, tOrganizacia.Fields.PostovaAdresa.PropertyName}, 0)
        ' The operation lookup's visibility comes from the CrmModulyPrevadzky setting and is
        ' assigned before that lookup is bound.
        BGridLookUpEditXnoPrevadzka.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyPrevadzky")
        BindXpoGridLookup(BGridLookUpEditXnoPrevadzka, tPrevadzka.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka)), tVtzZariadenieKalibracia.Fields.Prevadzka.PropertyName & "!", {tPrevadzka.Fields.Nazov.PropertyName}, 0)
        BindXpoRtfPanel(RtFpanelPoznamka, tVtzZariadenieKalibracia.Fields.Poznamka.PropertyName)

        'Head
        BindXpoLookup(BLookUpEditXnoStav, tStavZariadenia.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tStavZariadenia)), "Stav!", {tStavZariadenia.Fields.Nazov.PropertyName})
        BindXpoTextEdit(BTextEditPopisStavu, tVtzZariadenieKalibracia.Fields.PopisStavu.PropertyName)
        BindXpoCheckEdit(BCheckEditVyhovujeStavu, tVtzZariadenieKalibracia.Fields.VyhovujePrevadzke.PropertyName)

        'Hlavicka VTZ 
        'Kvoli hodnote sa robi rozlicovanie. Ak sa zadala NORTEVIK, tak vybera sa aj z nazvu, 
        'inak to ide len z hodnoty. Inak tam dochadza k duplicite. 
        Dim FilterSkupinaVTZ As New XPCollectionSun(EditUnitOfWork, GetType(tSkupinaVtz), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Kalibrácia))
        If AplikaciaData.SpolocneAppData.Nortevik Then
            ' Both branches use SkupinaKod as the display member and the same kind-filtered
            ' collection. They differ only in the listed columns: the name alone here, or code and
            ' name in the other branch.
            BindXpoLookup(BLookUpEditXnoSkupinaDruh, tSkupinaVtz.Fields.SkupinaKod.PropertyName, FilterSkupinaVTZ, "Skupina!", {tSkupinaVtz.Fields.SkupinaNazov.PropertyName})
        Else
            BindXpoLookup(BLookUpEditXnoSkupinaDruh, tSkupinaVtz.Fields.SkupinaKod.PropertyName, FilterSkupinaVTZ, "Skupina!", {tSkupinaVtz.Fields.SkupinaKod.PropertyName, tSkupinaVtz.Fields.SkupinaNazov.PropertyName})
        End If

        'Grid panely bindovat treba inak
        SetGridPanels()

    End Sub

    'Pokojnkejsie panely umiestnime do tejto procedury
    Private Sub SetGridPanels()

        ' Only the inspection-definition and inspection grids get an editor form type; the fault,
        ' attachment, item and documentation grids pass Nothing. All six pass the same flags.
        UPanelGridDefiniciaPrehliadky.InitAsChildEdit(EditObject, tVtzZariadenieKalibracia.Fields.DefiniciePrehliadok.PropertyName, GetType(EditDefiniciaPrehliadky), AplikaciaWin, True, Nothing, True)
        ' The Polozky postfix is assigned only to the inspections panel, and it is set before that
        ' panel's InitAsChildEdit call.
        UPanelGridPrehliadky.DC_Postfix = "Polozky"
        UPanelGridPrehliadky.InitAsChildEdit(EditObject, tVtzZariadenieKalibracia.Fields.Prehliadky.PropertyName, GetType(EditPrehliadka), AplikaciaWin, True, Nothing, True)
        UPanelGridPorucha.InitAsChildEdit(EditObject, tVtzZariadenieKalibracia.Fields.Poruchy.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)

        UPanelGridFilePrilohy.InitAsChildEdit(EditObject, tVtzZariadenieKalibracia.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)

        UPanelGridPolozkyZariadenia.InitAsChildEdit(EditObject, tVtzZariadenieKalibracia.Fields.Polozky.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
        UPanelGridZoznamDokumetnacie1.InitAsChildEdit(EditObject, tVtzZariadenieKalibracia.Fields.ZoznamDokumentacie.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)

    End Sub

#End Region

    ''' <summary>
    ''' The order matters. NovyZaznam fills default names, LoadInitControls may overwrite four of
    ''' them, and only then are the names copied into the captions. With the Kalibracia flag on, a
    ''' new record ends up with the first caption "Merací rozsah" and the fifth "Piaty parameter",
    ''' but the fifth item is hidden.
    ''' </summary>
    Private Sub EditKalibracia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub

        NovyZaznam()
        LoadInitControls()

        LayoutControlItemPrvy.Text = DirectCast(EditObject, tVtzZariadenieKalibracia).NazovPrvehoParametra
        LayoutControlItemDruhy.Text = DirectCast(EditObject, tVtzZariadenieKalibracia).NazovDruhehoParametra
        LayoutControlItemTreti.Text = DirectCast(EditObject, tVtzZariadenieKalibracia).NazovTretiehoParametra
        LayoutControlItemStvrty.Text = DirectCast(EditObject, tVtzZariadenieKalibracia).NazovStvrtehoParametra
        LayoutControlItemPiaty.Text = DirectCast(EditObject, tVtzZariadenieKalibracia).NazovPiatehoParametra

        ' Commits any pending edit on the current item of EditCollection before the layout items
        ' are hidden.
        Me.BindingContext(EditCollection).EndCurrentEdit()
        ' The operation layout item is hidden based on its lookup, and the inspection-definition
        ' button is hidden depending on VtzModulyPrehliadky.
        SkryLayoutItem(BGridLookUpEditXnoPrevadzka, LayoutControlItemPrevadzka)
        'Panel plneni defincie prehliadok needitujma v pripade ze nehladam modul prehliadok
        SkryLayoutItemForButton(BSimpleButtonDefiniciaPrehliadok, LayoutControlItemDefiniciaPrehliadok, "VtzModulyPrehliadky")
    End Sub

#Region "Premenovanie uzivatelskych parametrov"
    ''' <summary>
    ''' Runs on every load, not only for new records. When the Kalibracia flag is set, it overwrites
    ''' the first four parameter names on the object with fixed texts, even for an existing record,
    ''' and hides the fifth item. Otherwise it makes the fifth item visible and leaves the stored
    ''' names unchanged.
    ''' </summary>
    Public Sub LoadInitControls()
        ' The group and form captions both pass through DajTextKalibracia, which takes the current
        ' text and the phrase "Kalibračné zariadenie".
        GroupHlavny.Text = DirectCast(AplikaciaData, AplikaciaDataEcosun).DajTextKalibracia(GroupHlavny.Text, "Kalibračné zariadenie")
        Me.Text = DirectCast(AplikaciaData, AplikaciaDataEcosun).DajTextKalibracia(Me.Text, "Kalibračné zariadenie")
        If AplikaciaData.SpolocneAppData.Kalibracia Then
            DirectCast(EditObject, tVtzZariadenieKalibracia).NazovPrvehoParametra = "Merací rozsah"
            DirectCast(EditObject, tVtzZariadenieKalibracia).NazovDruhehoParametra = "Presnosť"
            DirectCast(EditObject, tVtzZariadenieKalibracia).NazovTretiehoParametra = "Vstupný signál"
            DirectCast(EditObject, tVtzZariadenieKalibracia).NazovStvrtehoParametra = "Výstupný signál"
            LayoutControlItemPiaty.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            LayoutControlItemPiaty.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking any of the five parameter captions opens the same modal rename dialog on the
    ''' whole object, not just on the clicked parameter.
    ''' </summary>
    Private Sub LayoutControlItem14_Click(sender As Object, e As EventArgs) Handles LayoutControlItemPrvy.DoubleClick, LayoutControlItemDruhy.DoubleClick, LayoutControlItemTreti.DoubleClick, LayoutControlItemStvrty.DoubleClick, LayoutControlItemPiaty.DoubleClick
        Dim frm As New ZmenaNazvuParametraKalibracia(DirectCast(EditObject, tVtzZariadenieKalibracia))
        frm.ShowDialog()
        ' Once the dialog closes, all five captions are read again from the object, so renamed
        ' parameters show at once without reloading the form.
        LayoutControlItemPrvy.Text = DirectCast(EditObject, tVtzZariadenieKalibracia).NazovPrvehoParametra
        LayoutControlItemDruhy.Text = DirectCast(EditObject, tVtzZariadenieKalibracia).NazovDruhehoParametra
        LayoutControlItemTreti.Text = DirectCast(EditObject, tVtzZariadenieKalibracia).NazovTretiehoParametra
        LayoutControlItemStvrty.Text = DirectCast(EditObject, tVtzZariadenieKalibracia).NazovStvrtehoParametra
        LayoutControlItemPiaty.Text = DirectCast(EditObject, tVtzZariadenieKalibracia).NazovPiatehoParametra
    End Sub
#End Region

#Region "Akcie na liste"

    ''' <summary>
    ''' Does its work only in the Novy and Kopia modes; in any other mode the object is left
    ''' untouched.
    ''' </summary>
    Private Sub NovyZaznam()
        If EditMod = EditModConstants.Novy Then
            If ParentObject IsNot Nothing Then
                ' A new record opened under a location takes that location's organization and the
                ' location itself. Both lookups are set and disabled, so the pair cannot be
                ' changed to an inconsistent combination.
                If TypeOf ParentObject Is tUmiestnenie Then
                    DirectCast(EditObject, tVtzZariadenieKalibracia).Organizacia = DirectCast(ParentObject, tUmiestnenie).Organizacia
                    BGridLookUpEditXnoOrganizacia.EditValue = DirectCast(EditObject, tVtzZariadenieKalibracia).Organizacia
                    BGridLookUpEditXnoOrganizacia.Enabled = False
                    DirectCast(EditObject, tVtzZariadenieKalibracia).UmiestnenieObjekt = DirectCast(ParentObject, tUmiestnenie)
                    BLookUpEditXnoUmiestnenie.EditValue = DirectCast(EditObject, tVtzZariadenieKalibracia).UmiestnenieObjekt
                    BLookUpEditXnoUmiestnenie.Enabled = False
                End If
            End If
            'Nazov parametrov
            DirectCast(EditObject, tVtzZariadenieKalibracia).NazovPrvehoParametra = "Prvý parameter"
            DirectCast(EditObject, tVtzZariadenieKalibracia).NazovDruhehoParametra = "Druhý parameter"
            DirectCast(EditObject, tVtzZariadenieKalibracia).NazovTretiehoParametra = "Tretí parameter"
            DirectCast(EditObject, tVtzZariadenieKalibracia).NazovStvrtehoParametra = "Štvrtý parameter"
            DirectCast(EditObject, tVtzZariadenieKalibracia).NazovPiatehoParametra = "Piaty parameter"
        End If

        'Ak by sme robili kopiu a parametre zostali prazdne. 
        If EditMod = EditModConstants.Kopia Then
            If DirectCast(EditObject, tVtzZariadenieKalibracia).NazovPrvehoParametra Is Nothing Then
                DirectCast(EditObject, tVtzZariadenieKalibracia).NazovPrvehoParametra = "Prvý parameter"
            End If
            If DirectCast(EditObject, tVtzZariadenieKalibracia).NazovDruhehoParametra Is Nothing Then
                DirectCast(EditObject, tVtzZariadenieKalibracia).NazovDruhehoParametra = "Druhý parameter"
            End If
            If DirectCast(EditObject, tVtzZariadenieKalibracia).NazovTretiehoParametra Is Nothing Then
                DirectCast(EditObject, tVtzZariadenieKalibracia).NazovTretiehoParametra = "Tretí parameter"
            End If
            If DirectCast(EditObject, tVtzZariadenieKalibracia).NazovStvrtehoParametra Is Nothing Then
                DirectCast(EditObject, tVtzZariadenieKalibracia).NazovStvrtehoParametra = "Štvrtý parameter"
            End If
            If DirectCast(EditObject, tVtzZariadenieKalibracia).NazovPiatehoParametra Is Nothing Then
                DirectCast(EditObject, tVtzZariadenieKalibracia).NazovPiatehoParametra = "Piaty parameter"
            End If
        End If
    End Sub

    ''' <summary>
    ''' After the base handling, NovyZaznam runs again so a record started from the toolbar gets the
    ''' same location lock and default names as one opened on load. Focus then goes to the
    ''' registration number.
    ''' </summary>
    Public Overrides Sub BarKlikNovy()
        MyBase.BarKlikNovy()
        NovyZaznam()
        BTextEditEvidencneCislo.Focus()
    End Sub

    ''' <summary>
    ''' A change of operation narrows the location lookup by both organization and operation, then
    ''' rebuilds the title.
    ''' </summary>
    Private Sub ZmenaPriPrevadzke(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoPrevadzka.EditValueChanged
        NastavLookupyPodlaOrganizacieAPrevadzky()
        SetFormText()
    End Sub

    Private Sub NastavLookupyPodlaOrganizacieAPrevadzky()
        SpolFunES.NastavFilterPodlaOrganizacieAPrevadzky(BLookUpEditXnoUmiestnenie, BGridLookUpEditXnoOrganizacia, BGridLookUpEditXnoPrevadzka)
    End Sub

    ''' <summary>
    ''' A change of organization narrows the operation lookup and the location lookup separately,
    ''' each by the organization alone, then rebuilds the title.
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
    ''' Rebuilds the title from scratch, so any caption set earlier by LoadInitControls is replaced.
    ''' Each filled lookup adds " / name" in the fixed order organization, operation, location. For
    ''' example, organization "A", an empty operation and location "B" give "Zariadenie / A / B".
    ''' </summary>
    Private Sub SetFormText()
        Me.Text = "Zariadenie"

        If DataSpolFun.MaHodnotu(BGridLookUpEditXnoOrganizacia.EditValue) Then
            Dim tOrg As tOrganizacia = CType(BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia)
            Me.Text = String.Format("{0} / {1}", Me.Text, tOrg.Nazov)
        End If
        If DataSpolFun.MaHodnotu(BGridLookUpEditXnoPrevadzka.EditValue) Then
            Dim tPrev As tPrevadzka = CType(BGridLookUpEditXnoPrevadzka.EditValue, tPrevadzka)
            Me.Text = String.Format("{0} / {1}", Me.Text, tPrev.Nazov)
        End If
        If DataSpolFun.MaHodnotu(BLookUpEditXnoUmiestnenie.EditValue) Then
            Dim tUm As tUmiestnenie = CType(BLookUpEditXnoUmiestnenie.EditValue, tUmiestnenie)
            Me.Text = String.Format("{0} / {1}", Me.Text, tUm.Popis)
        End If
    End Sub

    ''' <summary>
    ''' Chooses one of three caption states for the details group. In ReadOnly mode it is always the
    ''' plain black caption, whatever the flags are. Otherwise an operable device also gets the
    ''' plain caption. An inoperable device gets red text with the zmeskane image, and its text
    ''' names a missing inspection only when TrebaPrehliadku is true.
    ''' </summary>
    Private Sub PopisSchopny()
        If Not Me.EditMod = EditModConstants.[ReadOnly] Then
            If DirectCast(EditObject, tVtzZariadenieKalibracia).PrevadzkySchopne = True Then
                GroupPodrobnosti.Text = "Podrobnosti"
                GroupPodrobnosti.AppearanceGroup.ForeColor = Color.Black
                GroupPodrobnosti.CaptionImage = Nothing
            Else
                ' For example, with PrevadzkySchopne False and TrebaPrehliadku True, the caption
                ' reads "Podrobnosti (neschopné prevádzky, nevykonaná prehliadka)" in red.
                If DirectCast(EditObject, tVtzZariadenieKalibracia).TrebaPrehliadku Then
                    GroupPodrobnosti.Text = "Podrobnosti (neschopné prevádzky, nevykonaná prehliadka)"
                Else
                    GroupPodrobnosti.Text = "Podrobnosti (neschopné prevádzky)"
                End If
                GroupPodrobnosti.AppearanceGroup.ForeColor = Color.Red
                GroupPodrobnosti.CaptionImage = My.Resources.zmeskane
            End If
        Else
            GroupPodrobnosti.Text = "Podrobnosti"
            GroupPodrobnosti.AppearanceGroup.ForeColor = Color.Black
            GroupPodrobnosti.CaptionImage = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the details caption by calling PopisSchopny.
    ''' </summary>
    Private Sub BCheckEditVyhovujeStavu_CheckedChanged(sender As Object, e As EventArgs)
        PopisSchopny()
    End Sub

    ''' <summary>
    ''' The caption is recomputed when the form is first shown; in design mode nothing runs.
    ''' </summary>
    Private Sub EditKalibracia_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub
        PopisSchopny()
    End Sub

    ''' <summary>
    ''' Volanie popisschopny pri nacitani zaznamu.
    ''' </summary>
    Public Overrides Sub FormLoad()
        ' This override calls only PopisSchopny and does not call the base FormLoad.
        PopisSchopny()
    End Sub

#End Region

End Class
End Namespace
