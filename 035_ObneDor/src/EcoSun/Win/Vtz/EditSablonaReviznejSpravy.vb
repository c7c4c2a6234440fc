' Provides an edit form for a tSablonaReviznejSpravy record. It binds the record's fields to
' editors and narrows the lookup lists by the chosen DruhVtz and electrical device type. From
' those choices it works out which merge-field set and entity type the template-file lookup
' offers, and it shows an RTF preview of the picked template. Work is driven by editor change
' events. A DruhVtz change refilters the category and inspection-kind lookups, rebinds the
' device-kind lookup and then recomputes the template type. Changes to the generation mode, the
' category or the electrical type also recompute it, and a template-file change refreshes the
' preview. Every lookup collection is read through EditUnitOfWork.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Public Class EditSablonaReviznejSpravy
    Inherits _frmEditDetail
    ''' <summary>
    ''' Exposes the base form's EditObject as the template type, so the binding code can read
    ''' DruhVtz without casting each time.
    ''' </summary>
    Public ReadOnly Property EditObjectSablonaReviznejSpravy() As tSablonaReviznejSpravy
        Get
            Return EditObject
        End Get
    End Property

    ''' <summary>
    ''' Only builds the controls and never calls InitProperties, so the editors of a form made this
    ''' way stay unbound.
    ''' </summary>
    Public Sub New()
        ' Toto volanie je vyžadované vývojárom Windows Form Designera.
        InitializeComponent()
        ' Pridajte prosím všetko kódy inicializácie po InitializeComponent().
    End Sub

    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' Toto volanie je vyžadované vývojárom Windows Form Designera.
        InitializeComponent()
        ' Pridajte prosím všetko kódy inicializácie po InitializeComponent().
        If Systemove.IsDesignMode Then Exit Sub
        ' Must follow both MyBase.New(EDP) and InitializeComponent, because it reads EditObject
        ' and EditUnitOfWork and uses the controls created there.
        InitProperties()

    End Sub

    ''' <summary>
    ''' Binds each editor to its template property. The category and inspection-kind lookups get an
    ''' XPCollectionSun built from EditUnitOfWork, filtered by the record's current DruhVtz unless
    ''' that is Undefined.
    ''' </summary>
    Private Sub InitProperties()
        BImageComboBoxEditGenerovanieSablony.SetParams(Me, NameOf(tSablonaReviznejSpravy.GenerovanieSablony), GetType(EnumGenerovanieSablony), False)
        BindXpoCheckEdit(BCheckEditGenerovatZPoloziek, NameOf(tSablonaReviznejSpravy.GenerovatZPoloziek))

        BImageComboBoxEditDruhVTZ.SetParams(Me, NameOf(tSablonaReviznejSpravy.DruhVtz), GetType(EnumDruhVTZ), False)
        ' An Undefined DruhVtz lists every category and inspection kind. Any other value lists
        ' only rows with the same DruhVtz. For example, a record with Elektrické sees only rows
        ' whose DruhVtz is Elektrické.
        If EditObjectSablonaReviznejSpravy.DruhVtz = EnumDruhVTZ.Undefined Then
            ' Old bindings and columns are cleared first, so the fresh BindXpoLookup does not
            ' stack a second binding or extra columns onto the editor.
            BLookUpEditXnoKategReviznejSpravy.DataBindings.Clear()
            BLookUpEditXnoKategReviznejSpravy.Properties.Columns.Clear()
            BindXpoLookup(BLookUpEditXnoKategReviznejSpravy,
                          tCisKategoriaReviznejSpravy.Fields.Nazov.PropertyName,
                          New XPCollectionSun(EditUnitOfWork, GetType(tCisKategoriaReviznejSpravy)), "KategReviznejSpravy!",
                          tCisKategoriaReviznejSpravy.Fields.Nazov.PropertyName)

            BLookUpEditXnoDruhPrehliadky.DataBindings.Clear()
            BLookUpEditXnoDruhPrehliadky.Properties.Columns.Clear()
            BindXpoLookup(BLookUpEditXnoDruhPrehliadky,
                          tDruhPrehliadky.Fields.Nazov.PropertyName,
                          New XPCollectionSun(EditUnitOfWork, GetType(tDruhPrehliadky)), "DruhPrehliadky!",
                          tDruhPrehliadky.Fields.Nazov.PropertyName)
        Else
            ' Same rebinding as the Undefined branch, but the collection carries a DruhVtz
            ' criterion taken from the edited record.
            BLookUpEditXnoKategReviznejSpravy.DataBindings.Clear()
            BLookUpEditXnoKategReviznejSpravy.Properties.Columns.Clear()
            BindXpoLookup(BLookUpEditXnoKategReviznejSpravy,
                          tCisKategoriaReviznejSpravy.Fields.Nazov.PropertyName,
                          New XPCollectionSun(EditUnitOfWork, GetType(tCisKategoriaReviznejSpravy),
                                              CriteriaOperator.Parse("DruhVtz = ? ", EditObjectSablonaReviznejSpravy.DruhVtz)), "KategReviznejSpravy!",
                          tCisKategoriaReviznejSpravy.Fields.Nazov.PropertyName)

            BLookUpEditXnoDruhPrehliadky.DataBindings.Clear()
            BLookUpEditXnoDruhPrehliadky.Properties.Columns.Clear()
            BindXpoLookup(BLookUpEditXnoDruhPrehliadky,
                          tDruhPrehliadky.Fields.Nazov.PropertyName,
                          New XPCollectionSun(EditUnitOfWork, GetType(tDruhPrehliadky),
                                              CriteriaOperator.Parse("DruhVtz = ? ", EditObjectSablonaReviznejSpravy.DruhVtz)), "DruhPrehliadky!",
                          tDruhPrehliadky.Fields.Nazov.PropertyName)

        End If

        ' The electrical device type editor takes its values from EnumTypCiselnika and its
        ' property name from the tTextReviznejSpravy field.
        BImageComboBoxEditTypElektrickehoZariadenia.SetParams(Me, tTextReviznejSpravy.Fields.TypZariadeniaElektricke.PropertyName, GetType(EnumTypCiselnika), False)
        BindImageComboBoxEditEnum(BImageComboBoxEditTypReviznejSpravy, GetType(EnumTypReviznejSpravy), NameOf(tSablonaReviznejSpravy.TypReviznejSpravy), False)
        BindXpoLookupSablona(BLookUpEditSablonaCestaNazovSuboru, NameOf(tSablonaReviznejSpravy.CestaNazovSuboru))

        ' The Simple view shows the template preview without page layout.
        BRichEditControlNahladSablony.ActiveViewType = DevExpress.XtraRichEdit.RichEditViewType.Simple
    End Sub

    ''' <summary>
    ''' Reads the electrical device type and refilters the category lookup to rows with DruhVtz
    ''' Elektrické and a matching TypZariadeniaElektricke. The type is passed as its enum name
    ''' string. It returns early and changes nothing when no type is chosen.
    ''' </summary>
    Private Sub SetTEZ()
        If Not DataSpolFun.MaHodnotu(BImageComboBoxEditTypElektrickehoZariadenia.EditValue) Then Return
        ' An empty string would fail the conversion to EnumTypCiselnika below, so that case exits
        ' before the cast.
        If TypeOf BImageComboBoxEditTypElektrickehoZariadenia.EditValue Is String Then
            If BImageComboBoxEditTypElektrickehoZariadenia.EditValue = String.Empty Then Return
        End If

        Dim TEZ As EnumTypCiselnika = BImageComboBoxEditTypElektrickehoZariadenia.EditValue

        If Not DataSpolFun.MaHodnotu(TEZ) Then Return

        BLookUpEditXnoKategReviznejSpravy.DataBindings.Clear()
        BLookUpEditXnoKategReviznejSpravy.Properties.Columns.Clear()

        Dim vListKatRevSprav As New XPCollectionSun(EditUnitOfWork, GetType(tCisKategoriaReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ?", EnumDruhVTZ.Elektrické, TEZ.ToString))
        BindXpoLookup(BLookUpEditXnoKategReviznejSpravy,
                      tCisKategoriaReviznejSpravy.Fields.Nazov.PropertyName,
                      vListKatRevSprav, "KategReviznejSpravy!",
                      tCisKategoriaReviznejSpravy.Fields.Nazov.PropertyName)
        ' For ElektrickaPripojka the first matching category is preselected and the editor is
        ' locked. If the filter finds no rows, the editor is still locked but stays empty. Every
        ' other type leaves the editor free.
        If TEZ = EnumTypCiselnika.ElektrickaPripojka Then
            If vListKatRevSprav.Count <> 0 Then
                BLookUpEditXnoKategReviznejSpravy.EditValue = vListKatRevSprav.BaseIndexer(0)
            End If
            BLookUpEditXnoKategReviznejSpravy.Enabled = False
        Else
            BLookUpEditXnoKategReviznejSpravy.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Rebinds the device-kind lookup to the collection class that matches the chosen DruhVtz and
    ''' shows the DruhMerania row only for Elektrické. Unlisted values fall back to tDruhZariadenia.
    ''' </summary>
    Private Sub SetKategoriaDruhZariadenia()
        If Not DataSpolFun.MaHodnotu(BImageComboBoxEditDruhVTZ.EditValue) Then Return
        If TypeOf BImageComboBoxEditDruhVTZ.EditValue Is String Then
            If BImageComboBoxEditDruhVTZ.EditValue = 0 Then Return
        End If

        Dim DruhVTZ As EnumDruhVTZ = BImageComboBoxEditDruhVTZ.EditValue

        If Not DataSpolFun.MaHodnotu(DruhVTZ) Then Return

        ' Clearing before rebinding lets repeated DruhVtz changes replace the list instead of
        ' adding bindings.
        BLookUpEditXnoDruhZariadenia.DataBindings.Clear()
        BLookUpEditXnoDruhZariadenia.Properties.Columns.Clear()
        ' The measurement row is hidden first, so every branch except Elektrické leaves it hidden
        ' without resetting it itself.
        lciDruhMerania.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Select Case DruhVTZ

            Case EnumDruhVTZ.Dráha
                BindXpoLookup(BLookUpEditXnoDruhZariadenia, "Popis",
                              New XPCollectionSun(EditUnitOfWork, GetType(tDruhZariadeniaDraha)), "DruhZariadenia!", "Popis")
            Case EnumDruhVTZ.Elektrické
                BindXpoLookup(BLookUpEditXnoDruhZariadenia, "Popis",
                              New XPCollectionSun(EditUnitOfWork, GetType(tDruhZariadenia)), "DruhZariadenia!", "Popis")
                ' Only the Elektrické branch binds the DruhMerania lookup, alongside the device
                ' kinds.
                BindXpoLookup(BLookUpEditXnoDruhMerania, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tDruhMerania)), "DruhMerania!", "Nazov")
                lciDruhMerania.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            Case EnumDruhVTZ.Hydrant
                BindXpoLookup(BLookUpEditXnoDruhZariadenia, "Popis",
                              New XPCollectionSun(EditUnitOfWork, GetType(tDruhZariadeniaHydrant)), "DruhZariadenia!", "Popis")

            Case EnumDruhVTZ.Nezaradené
                BindXpoLookup(BLookUpEditXnoDruhZariadenia, "Popis",
                              New XPCollectionSun(EditUnitOfWork, GetType(tDruhZariadeniaNezaradene)), "DruhZariadenia!", "Popis")

            Case EnumDruhVTZ.PHP
                BindXpoLookup(BLookUpEditXnoDruhZariadenia, "Popis",
                              New XPCollectionSun(EditUnitOfWork, GetType(tDruhZariadeniaPHP)), "DruhZariadenia!", "Popis")

            Case EnumDruhVTZ.Plynové
                BindXpoLookup(BLookUpEditXnoDruhZariadenia, "Popis",
                              New XPCollectionSun(EditUnitOfWork, GetType(tDruhZariadeniaPlynove)), "DruhZariadenia!", "Popis")

            Case EnumDruhVTZ.Tlakové
                BindXpoLookup(BLookUpEditXnoDruhZariadenia, "Popis",
                              New XPCollectionSun(EditUnitOfWork, GetType(tDruhZariadeniaTlakove)), "DruhZariadenia!", "Popis")

            Case EnumDruhVTZ.Uzavery
                BindXpoLookup(BLookUpEditXnoDruhZariadenia, "Popis",
                              New XPCollectionSun(EditUnitOfWork, GetType(tDruhZariadeniaUzavery)), "DruhZariadenia!", "Popis")

            Case EnumDruhVTZ.Zdvíhacie
                BindXpoLookup(BLookUpEditXnoDruhZariadenia, "Popis",
                              New XPCollectionSun(EditUnitOfWork, GetType(tDruhZariadeniaZdvihacie)), "DruhZariadenia!", "Popis")

            Case EnumDruhVTZ.Kalibrácia
                BindXpoLookup(BLookUpEditXnoDruhZariadenia, "Popis",
                              New XPCollectionSun(EditUnitOfWork, GetType(tDruhZariadeniaKalibracia)), "DruhZariadenia!", "Popis")

            Case Else
                BindXpoLookup(BLookUpEditXnoDruhZariadenia, "Popis",
                              New XPCollectionSun(EditUnitOfWork, GetType(tDruhZariadenia)), "DruhZariadenia!", "Popis")

        End Select

    End Sub

    ''' <summary>
    ''' The order matters. The device type and the category and inspection filters are set first and
    ''' the device-kind list is rebound next. NastavTypSablony runs last because it reads the
    ''' category and device-kind values left by the earlier calls.
    ''' </summary>
    Private Sub DruhVtz_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditDruhVTZ.EditValueChanged
        EditZariadenieVtz.NastavTEZPodlaDruhuVtz(BImageComboBoxEditTypElektrickehoZariadenia, BImageComboBoxEditDruhVTZ, BLayoutControlItemTypElektrickehoZariadenia)
        EditZariadenieVtz.NastavFilterPodlaDruhuVtz(BLookUpEditXnoKategReviznejSpravy, BImageComboBoxEditDruhVTZ)
        EditZariadenieVtz.NastavFilterPodlaDruhuVtz(BLookUpEditXnoDruhPrehliadky, BImageComboBoxEditDruhVTZ)
        SetKategoriaDruhZariadenia()
        NastavTypSablony()
    End Sub


    ''' <summary>
    ''' Chooses the merge-field set name and entity type from DruhVtz and the generation mode, then
    ''' hands both to the template-file lookup. If either editor has no value, it returns before
    ''' touching the lookup.
    ''' </summary>
    Private Sub NastavTypSablony()


        Dim MergeFields As String = String.Empty
        Dim Entita As Type = Nothing
        Dim Kategoria As String = String.Empty
        Dim DruhZariadenia As String = String.Empty

        If Not DataSpolFun.MaHodnotu(BImageComboBoxEditDruhVTZ.EditValue) Then Return

        Dim PomDruhVTZ As EnumDruhVTZ = BImageComboBoxEditDruhVTZ.EditValue

        If Not DataSpolFun.MaHodnotu(BImageComboBoxEditGenerovanieSablony.EditValue) Then Return
        Dim PomGenerovanie As EnumGenerovanieSablony = BImageComboBoxEditGenerovanieSablony.EditValue


        ' With z_prehliadky the entity is always tPrehliadka, the inspection-kind row is shown,
        ' and only the merge-field name varies by DruhVtz. In the other mode the row is hidden and
        ' both the name and the entity follow the device class.
        If PomGenerovanie = EnumGenerovanieSablony.z_prehliadky Then
            BLayoutControlItemDruhPrehliadky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Entita = GetType(tPrehliadka)
            Select Case PomDruhVTZ
                Case EnumDruhVTZ.Dráha
                    MergeFields = "MergeFields_PrehliadkaDraha"
                Case EnumDruhVTZ.Elektrické
                    MergeFields = "MergeFields_PrehliadkaElektricke"
                Case EnumDruhVTZ.Hydrant
                    MergeFields = "MergeFields_PrehliadkaHydrant"
                Case EnumDruhVTZ.Nezaradené
                    MergeFields = "MergeFields_PrehliadkaNezaradene"
                Case EnumDruhVTZ.PHP
                    MergeFields = "MergeFields_PrehliadkaPHP"
                ' For Plynové the name depends on the selected category's Nazov. If no category is
                ' chosen, or its name is empty, MergeFields stays empty.
                Case EnumDruhVTZ.Plynové

                    If DataSpolFun.MaHodnotu(BLookUpEditXnoKategReviznejSpravy.EditValue) Then
                        Kategoria = CType(BLookUpEditXnoKategReviznejSpravy.EditValue, tCisKategoriaReviznejSpravy).Nazov
                        If Not String.IsNullOrEmpty(Kategoria) Then
                            Select Case Kategoria
                                ' Rozvod plynu starts from MergeFields_RozvodPlynu and is refined
                                ' by the device kind. For example, Regulačná súprava zemného plynu
                                ' gives MergeFields_RozvodPlynu_RegulacnaSuprava, while any device
                                ' name not listed keeps the base set.
                                Case "Kat.:Rozvod plynu"

                                    MergeFields = "MergeFields_RozvodPlynu"
                                    If DataSpolFun.MaHodnotu(BLookUpEditXnoDruhZariadenia.EditValue) Then
                                        DruhZariadenia = CType(BLookUpEditXnoDruhZariadenia.EditValue, tDruhZariadenia).Popis
                                        Select Case DruhZariadenia

                                            Case "Plynová kotolňa"
                                                MergeFields = "MergeFields_RozvodPlynu"
                                            Case "Regulačná stanica zemného plynu"
                                                MergeFields = "MergeFields_RozvodPlynu_RegulacnaStanica"
                                            Case "Regulačná súprava zemného plynu"
                                                MergeFields = "MergeFields_RozvodPlynu_RegulacnaSuprava"
                                            Case "Skriňová regulačná stanica zemného plynu"
                                                MergeFields = "MergeFields_RozvodPlynu_SkrinovaRegulacnaStanica"
                                        End Select
                                    End If

                                Case "Kat.:Spotreba plynu"
                                    MergeFields = "MergeFields_SpotrebaPlynu"
                                ' Any category name other than the two listed uses the
                                ' SpotrebaPlynu set.
                                Case Else
                                    MergeFields = "MergeFields_SpotrebaPlynu"
                            End Select
                        End If
                    End If

                Case EnumDruhVTZ.Tlakové
                    MergeFields = "MergeFields_PrehliadkaTlakove"
                Case EnumDruhVTZ.Uzavery
                    MergeFields = "MergeFields_PoziarnyUzaver"
                Case EnumDruhVTZ.Zdvíhacie
                    MergeFields = "MergeFields_PrehliadkaZdvihacie"
                Case EnumDruhVTZ.Kalibrácia
                    MergeFields = "MergeFields_PrehliadkaKalibracia"
            End Select
        Else
            BLayoutControlItemDruhPrehliadky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Select Case PomDruhVTZ
                Case EnumDruhVTZ.Dráha
                    MergeFields = "MergeFields_ZariadenieDraha"
                    Entita = GetType(tVtzZariadenieDraha)
                Case EnumDruhVTZ.Elektrické
                    MergeFields = "MergeFields_ZariadenieElektricke"
                    Entita = GetType(tVtzZariadenieElektricke)
                Case EnumDruhVTZ.Hydrant

                    MergeFields = "MergeFields_ZariadenieHydrant"
                    Entita = GetType(tVtzZariadenieHydrant)
                Case EnumDruhVTZ.Nezaradené
                    MergeFields = "MergeFields_ZariadenieNezaradene"
                    Entita = GetType(tVtzZariadenieNezaradene)
                Case EnumDruhVTZ.PHP
                    MergeFields = "MergeFields_ZariadeniePHP"
                    Entita = GetType(tVtzZariadeniePHP)
                Case EnumDruhVTZ.Plynové
                    MergeFields = "MergeFields_ZariadeniePlynove"
                    Entita = GetType(tVtzZariadeniePlynove)
                Case EnumDruhVTZ.Tlakové
                    MergeFields = "MergeFields_ZariadenieTlakove"
                    Entita = GetType(tVtzZariadenieTlakove)
                Case EnumDruhVTZ.Uzavery
                    MergeFields = "MergeFields_PoziarnyUzaver"
                    Entita = GetType(tVtzPoziarnyUzaver)
                Case EnumDruhVTZ.Zdvíhacie
                    MergeFields = "MergeFields_ZariadenieZdvihacie"
                    Entita = GetType(tVtzZariadenieZdvihacie)
                Case EnumDruhVTZ.Kalibrácia
                    MergeFields = "MergeFields_ZariadenieKalibracia"
                    Entita = GetType(tVtzZariadenieKalibracia)

            End Select
        End If

        ' Reached whenever both guards pass, even when no case matched. In that case an empty
        ' MergeFields, and outside z_prehliadky a Nothing entity, are passed on.
        BLookUpEditSablonaCestaNazovSuboru.SetParams(MergeFields, "Revízne správy", False, Entita, Nothing, NameOf(tSablonaReviznejSpravy.CestaNazovSuboru))

    End Sub

    ''' <summary>
    ''' SetTEZ runs only for Elektrické, because its filter assumes that kind. The template type is
    ''' recomputed afterwards in every case, since the category may have just changed.
    ''' </summary>
    Private Sub TypElektrickehoZariadenia_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditTypElektrickehoZariadenia.EditValueChanged
        If Not DataSpolFun.MaHodnotu(BImageComboBoxEditDruhVTZ.EditValue) Then Return
        Dim PomDruhVTZ As EnumDruhVTZ = BImageComboBoxEditDruhVTZ.EditValue
        If DataSpolFun.MaHodnotu(PomDruhVTZ) Then
            If PomDruhVTZ = EnumDruhVTZ.Elektrické Then SetTEZ()
        End If
        NastavTypSablony()
    End Sub

    ''' <summary>
    ''' Editing the template contents refreshes the preview, the same way as picking a different
    ''' file does.
    ''' </summary>
    Private Sub BLookupEditSablonaCestaNazovSuboru_EditSablony(sender As bLookUpEditBase) Handles BLookUpEditSablonaCestaNazovSuboru.EditSablony
        ObnovNahlad()
    End Sub
    Private Sub BLookupEditSablonaCestaNazovSuboru_EditValueChanged(sender As bLookUpEditBase, value As String) Handles BLookUpEditSablonaCestaNazovSuboru.EditValueStringChanged
        ObnovNahlad()
    End Sub

    ''' <summary>
    ''' When a template is selected, MailyMerge.DajTeloAPredmetSablony fills PomRTF with the body of
    ''' the template named by FullNazov and the lookup's text value, and the preview shows it. The
    ''' subject is loaded but not shown. With no selection the preview is cleared.
    ''' </summary>
    Private Sub ObnovNahlad()
        Dim PomRTF As String = String.Empty
        Dim PomPredmet As String = String.Empty

        If DataSpolFun.MaHodnotu(BLookUpEditSablonaCestaNazovSuboru.EditValue) Then
            Dim Sablona As SablonaItem = BLookUpEditSablonaCestaNazovSuboru.EditValue
            MailyMerge.DajTeloAPredmetSablony(AplikaciaData, Nothing, PomRTF, PomPredmet, Sablona.FullNazov, BLookUpEditSablonaCestaNazovSuboru.EditValueString, True, "Schvaľovanie", True)

            BRichEditControlNahladSablony.RtfText = PomRTF

        Else

            BRichEditControlNahladSablony.RtfText = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Switching between the z_prehliadky and device modes changes both the entity and the
    ''' merge-field set, so the template type is recomputed.
    ''' </summary>
    Private Sub BImageComboBoxEditGenerovanieSablony_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditGenerovanieSablony.SelectedIndexChanged
        NastavTypSablony()
    End Sub

    ''' <summary>
    ''' The Plynové merge-field choice depends on the category name, so every category change
    ''' recomputes the template type.
    ''' </summary>
    Private Sub BLookUpEditXnoKategReviznejSpravy_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXnoKategReviznejSpravy.EditValueChanged
        NastavTypSablony()
    End Sub
End Class
End Namespace
