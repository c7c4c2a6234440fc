' Runs the edit form for a work record (tPraca): it binds lookups, date/time and text editors to
' the edited object and works out default start times and day totals from the same person's other
' records. The constructor runs InitProperties, which binds every editor and ends by calling
' BindPracZaradenie and setting uzNastartorval. PoratajCasZaDatum runs only once uznabehol is set.
' It caches the last day and person in KedyVykonal and KtoVykonal, so repeated calls skip the
' database query until one of them changes. Option Compare Text makes string comparisons here,
' such as the FormParam check, case-insensitive.
Option Compare Text

#Region "Imports"

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Repository

#End Region

Partial Public Class EditPracaN
    Inherits _frmEditDetail


#Region "Declarations"

    ''' <summary>
    ''' Parameterless constructor that builds only the designer controls; it does not bind any data.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Runtime constructor: the base class gets the edit parameters first, so EditObject and
    ''' AplikaciaData are available before InitProperties reads them.
    ''' </summary>
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)

        'This call is required by designer.
        InitializeComponent()

        'Add any initialization after InitializeComponent().

        If Not Systemove.IsDesignMode Then
            ' Skipped in the designer, where the application data and edited object that
            ' InitProperties depends on do not exist.
            InitProperties()
        End If

        If EDP.FormParam IsNot Nothing Then
            ' Because of Option Compare Text, "zenrilio" in any letter case also sets the flag.
            ' The flag is set after InitProperties has already run, so only later calls of
            ' BindPracZaradenie see the new value.
            If EDP.FormParam.PomParam = "ZENRILIO" Then zenrilio = True
        End If
        ' Keeps a typed reference to the edited record in the inherited helper field.
        oPomocnyObjekt = CType(EditObject, tPraca)
        BarBackgroundColor = EcoSun.Data.Konstanty.BackColorPraca
    End Sub


#End Region

#Region "Properties"

    ''' <summary>
    ''' Typed view of the base EditObject; the cast fails if the form is opened for anything other
    ''' than a tPraca.
    ''' </summary>
    Private ReadOnly Property EditObjectPraca As tPraca
        Get
            Return CType(EditObject, tPraca)
        End Get
    End Property

    ''' <summary>
    ''' Typed view of the application data, used to reach user-level settings such as the seconds
    ''' display option.
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

#End Region

#Region "Others"

    Private prvyKrat As Boolean = True
    ''' <summary>
    ''' True when the form was opened with the ZENRILIO parameter; BindPracZaradenie reads it to
    ''' decide whether to load a classification value.
    ''' </summary>
    Private zenrilio As Boolean = False

    ''' <summary>
    ''' Binds every editor on the form and applies format masks. It then decides how to show the
    ''' duration of an existing record and finally sets uzNastartorval.
    ''' </summary>
    Private Sub InitProperties()
        AktualnyUzivatelFromUnit = AplikaciaData.AktualnyUzivatel

        Dim NastaveniaEcoSun As tNastaveniaEcoSunGlobal = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global

        xpqOrganizacia = GetQuery(Of tOrganizacia)()
        xpqPrevadzka = GetQuery(Of tPrevadzka)()
        xpqPripad = GetQuery(Of tPripad)()
        xpqUloha = GetQuery(Of tUloha)()
        xpqZariadenie = GetQuery(Of tZariadenie)()
        xpqDruhPrace = GetQuery(Of tDruhPrace)()

        ' The organisation and work-type lookups use the query fields created above, while the
        ' other lookups get a fresh query.
        BindSearchLookUpEditLinq(BSearchLookUpEditOrganizacia, NameOf(tOrganizacia.Nazov), xpqOrganizacia, "Organizacia!", SpolFunES.GetStlpceOrganizacia(AplikaciaData), 750, 0)
        BSearchLookUpEditOrganizacia.VypniEditTlacitka = True

        BindSearchLookUpEditLinq(BSearchLookUpEditPrevadzka, NameOf(tPrevadzka.Nazov), GetQuery(Of tPrevadzka), "Prevadzka!", {NameOf(tPrevadzka.IdPrevadzky), NameOf(tPrevadzka.Nazov)}, 750, 0)
        BSearchLookUpEditPrevadzka.VypniEditTlacitka = True

        BindSearchLookUpEditLinq(BSearchLookUpEditPripad, SpolFunES.GetDisplayMemberPripad(AplikaciaData), GetQuery(Of tPripad), "Pripad!", SpolFunES.GetStlpcePripad(AplikaciaData), 750, 0)
        BSearchLookUpEditPripad.VypniEditTlacitka = True

        BindSearchLookUpEditLinq(BSearchLookUpEditUloha, NameOf(tUloha.Zadanie), GetQuery(Of tUloha), "Uloha!", New String() {NameOf(tUloha.Zadanie), "Organizacia.Nazov", "Zodpovedny.LoginMeno", "Pripad.Popis", NameOf(tUloha.Termin)}, 750, 0)
        BSearchLookUpEditUloha.VypniEditTlacitka = True

        BindSearchLookUpEditLinq(BSearchLookUpEditZariadenie, NameOf(tZariadenie.CelyNazov), GetQuery(Of tZariadenie), "Zariadenie!", New String() {NameOf(tZariadenie.CelyNazov), "Organizacia.Nazov"}, 750, 0)
        BSearchLookUpEditZariadenie.VypniEditTlacitka = True

        BindSearchLookUpEditLinq(BLookUpEditDruhPrace, NameOf(tDruhPrace.Nazov), xpqDruhPrace, "DruhPrace!", New String() {NameOf(tDruhPrace.Nazov), NameOf(tDruhPrace.Popis)}, 750, 0)
        BLookUpEditDruhPrace.VypniEditTlacitka = True

        ' The establishment lookup is shown only when the CrmModulyPrevadzky module is visible for
        ' this application.
        BSearchLookUpEditPrevadzka.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyPrevadzky")

        BindXpoLookupView(BLookUpEditXnoDP, NameOf(tDruhPrace.Nazov), GetView(Of tDruhPrace)(Nothing, Nothing), "DruhPrace!", New String() {NameOf(tDruhPrace.Nazov), NameOf(tDruhPrace.Popis)}, 0)

        BindPracZaradenie()

        BindXpoLookupView(Me.BLookUpEditXnoVozidlo, NameOf(tMotoroveVozidlo.VozidloSpz), GetView(Of tMotoroveVozidlo)(Nothing, Nothing), "CestaVozidlo!", New String() {NameOf(tMotoroveVozidlo.VozidloSpz), NameOf(tMotoroveVozidlo.VozidloNazov)}, 0)

        If Not (NastaveniaEcoSun.VlastnaOrganizacia Is Nothing) Then

            ' Limits the "performed by" lookup to people of the own organisation. When no own
            ' organisation is configured, this lookup is not bound at all.
            Dim kr As CriteriaOperator = CriteriaOperator.Parse("Organizacia.Oid = ?", NastaveniaEcoSun.VlastnaOrganizacia.Oid)

            BindXpoLookupView(BLookUpEditXnoVykonal, NameOf(tOsoba.Priezvisko), GetView(Of tOsoba)(kr, Nothing), "Vykonal!", New String() {NameOf(tOsoba.Priezvisko), NameOf(tOsoba.CeleMeno)}, 0)
            BLookUpEditXnoVykonal.VypniNovy = True
        End If


        ' ---Nove ---

        BindXpoDateEdit(BDateEditZaciatok, NameOf(tPraca.DatumZaciatok))
        ' The date editor and the time editor are both bound to DatumZaciatok, so each shows and
        ' edits one part of the same value. The same pairing is used for DatumKoniec.
        BindXpoTextEdit(BTimeEditZaciatok, NameOf(tPraca.DatumZaciatok))

        BindXpoDateEdit(BDateEditKoniec, NameOf(tPraca.DatumKoniec))
        BindXpoTextEdit(BTimeEditKoniec, NameOf(tPraca.DatumKoniec))

        ' The duration uses a plain WinForms binding that writes TrvanieDT back only on
        ' validation, not on every keystroke.
        BTimeEdit1Trvanie.DataBindings.Add(New Binding("EditValue", EditCollection, NameOf(tPraca.TrvanieDT), True, DataSourceUpdateMode.OnValidation))

        ' nastavenie displayFormat TimeEditu
        Dim sMaskDatum As String = "dd.MM.yyyy"
        Dim sMaskTime As String = "HH:mm"
        ' A user setting adds seconds to the time masks. The Welnedor flag below forces seconds
        ' regardless of this setting.
        If ADE.Nastavenia.Uzivatel.CrmVykazPracZobrazovatSekundy Then
            sMaskTime = "HH:mm:ss"
        End If

        ' ---- BDateEditZaciatok
        DirectCast(BDateEditZaciatok.Properties, RepositoryItemTextEdit).Mask.EditMask = sMaskDatum
        BDateEditZaciatok.Properties.DisplayFormat.FormatString = sMaskDatum

        ' ---- BDateEditKoniec
        DirectCast(BDateEditKoniec.Properties, RepositoryItemTextEdit).Mask.EditMask = sMaskDatum
        BDateEditKoniec.Properties.DisplayFormat.FormatString = sMaskDatum

        ' ---- BTimeEditZaciatok
        If AplikaciaData.SpolocneAppData.Welnedor Then
            DirectCast(BTimeEditZaciatok.Properties, RepositoryItemTextEdit).Mask.EditMask = "HH:mm:ss"
        Else
            DirectCast(BTimeEditZaciatok.Properties, RepositoryItemTextEdit).Mask.EditMask = sMaskTime
        End If

        ' ---- BTimeEditKoniec
        If AplikaciaData.SpolocneAppData.Welnedor Then
            DirectCast(BTimeEditKoniec.Properties, RepositoryItemTextEdit).Mask.EditMask = "HH:mm:ss"
        Else
            DirectCast(BTimeEditKoniec.Properties, RepositoryItemTextEdit).Mask.EditMask = sMaskTime
        End If

        ' ---- BTimeEdit1Trvanie
        If AplikaciaData.SpolocneAppData.Welnedor Then
            DirectCast(BTimeEdit1Trvanie.Properties, RepositoryItemTextEdit).Mask.EditMask = "HH:mm:ss"
        Else
            DirectCast(BTimeEdit1Trvanie.Properties, RepositoryItemTextEdit).Mask.EditMask = sMaskTime
        End If


        BindXpoTextEdit(BCalcEditCestaKm, NameOf(tPraca.CestaKm))
        BindXpoTextEdit(BCalcEditCestaHod, NameOf(tPraca.CestaHod))
        BindXpoTextEdit(BMemoEditPopisPrace, NameOf(tPraca.PopisPrace))
        BindXpoTextEdit(BMemoEditMaterial, NameOf(tPraca.Material))
        BindXpoCheckEdit(BCheckEditFakturovatPracu, NameOf(tPraca.FakturovatPracu))
        BindXpoCheckEdit(BCheckEditFakturovatMaterial, NameOf(tPraca.FakturovatMaterial))

        BindXpoTextEdit(BTextEditKontakt, NameOf(tPraca.Kontakt))


        'Trvanie - nastavenie hodnot podľa toho čo je v DB
        If EditObjectPraca.OdpracovanyCas >= 24 Then
            ' A stored worked time of 24 or more hours cannot fit an HH:mm time editor, so the
            ' record is marked as entered by hand and the duration is moved to a numeric editor.
            EditObjectPraca.OdpracovanyCasNatvrdo = True
            NastavTrvanieNaCalcEdit()
        Else
            ' With the Basler flag, any non-zero stored time also switches to the numeric editor
            ' and recomputes the day's hour total.
            If AplikaciaData.SpolocneAppData.Basler Then
                If EditObjectPraca.OdpracovanyCas <> 0 Then
                    NastavTrvanieNaCalcEdit()
                    DajSumuHodin()
                End If
            End If
        End If

        ' Set last, so handlers that check this flag ignore changes made during binding.
        uzNastartorval = True
    End Sub

    ''' <summary>
    ''' Fills the work-classification lookup with the classifications of the person who did the
    ''' work. When no person is chosen, it uses an empty collection and disables the lookup.
    ''' </summary>
    Private Sub BindPracZaradenie()
        If EditObjectPraca.Vykonal IsNot Nothing Then
            kolekcieZaradenia = EditObjectPraca.Vykonal.PracaZaradenie
            BLookUpEditXnoPracZarad.Enabled = True
        Else
            ' The empty collection keeps the lookup bound to a valid source when there is no
            ' person.
            kolekcieZaradenia = New XPCollectionSun(EditUnitOfWork, GetType(tPracaZaradenie), False)
            BLookUpEditXnoPracZarad.Enabled = False
        End If

        If BLookUpEditXnoPracZarad.EditValue IsNot Nothing AndAlso Not IsDBNull(BLookUpEditXnoPracZarad.EditValue) Then
            ' Clears a selected classification that is not in the new person's list, compared by
            ' Oid. For example, after switching to a person with no classifications, the Count = 0
            ' test clears the value.
            If kolekcieZaradenia?.Count = 0 OrElse DirectCast(kolekcieZaradenia, IEnumerable).Cast(Of tPracaZaradenie).Where(Function(pz) pz.Oid = DirectCast(BLookUpEditXnoPracZarad.EditValue, tPracaZaradenie).Oid).Count = 0 Then
                BLookUpEditXnoPracZarad.EditValue = Nothing
            End If
        End If

        ' Clearing old bindings and columns lets this method run again after the person changes
        ' without stacking duplicate bindings or columns.
        BLookUpEditXnoPracZarad.DataBindings.Clear()
        BLookUpEditXnoPracZarad.Properties.Columns.Clear()

        ' Shows the work type name, plus its description and the class ID and rate, through nested
        ' property paths.
        BindXpoLookup(BLookUpEditXnoPracZarad, $"{NameOf(tPracaZaradenie.DruhPrace)}.{NameOf(tDruhPrace.Nazov)}", kolekcieZaradenia, "PracaZaradenie!",
                      New String() {$"{NameOf(tPracaZaradenie.DruhPrace)}.{NameOf(tDruhPrace.Nazov)}", $"{NameOf(tPracaZaradenie.DruhPrace)}.{NameOf(tDruhPrace.Popis)}",
                                    $"{NameOf(tPracaZaradenie.Trieda)}.{NameOf(tPracaTrieda.IDTriedy)}", $"{NameOf(tPracaZaradenie.Trieda)}.{NameOf(tPracaTrieda.Sadzba)}"})

        ' An empty classification is loaded only when editing with the ZENRILIO parameter.
        If zenrilio Then
            If EditMod = EditMod.Edit Then
                If Not DataSpolFun.MaHodnotu(BLookUpEditXnoPracZarad.EditValue) Then
                    BLookUpEditXnoPracZarad.HodnotaNacitaj()
                End If
            End If
        End If

        ' Hides the grid button on the classification lookup.
        BLookUpEditXnoPracZarad.VypniGridTlacitko = True
    End Sub


    ''' <summary>
    ''' Tab pages are filled only when first opened. The attachments tab builds its file panel on
    ''' the edited record's Prilohy collection at that point.
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        Select Case page.Name
            Case BXtraTabPagePopisPrace.Name

                Exit Select
            Case BXtraTabPagePrilohy.Name
                Dim panelPrilohy As New uPanelGridFileEcoSun()
                page.AddPanel(panelPrilohy, LayNew)
                panelPrilohy.InitAsChildEdit(EditObject, NameOf(tPraca.Prilohy), Nothing, AplikaciaWin, True, Nothing, True)
        End Select
    End Sub

    ''' <summary>
    ''' Ponúka nový dátum začatia práce, ak je práca od začatia za posledný odpracovaný časový úsek.
    ''' </summary>
    Private Sub PoratajCasZaDatum(Optional in_NovyPokracovanie As Boolean = True)
        ' Does nothing until uznabehol is set, so values assigned while the form is loading do not
        ' trigger a query.
        If uznabehol Then
            Dim dDatumPRace As Date = New Date(EditObjectPraca.DatumZaciatok.Year, EditObjectPraca.DatumZaciatok.Month, EditObjectPraca.DatumZaciatok.Day)

            ' And/AndAlso bind tighter than Or, so this runs when the day changed, or a different
            ' non-null person was chosen, or always under Basler.
            If KedyVykonal <> dDatumPRace Or KtoVykonal IsNot Nothing _
            AndAlso EditObjectPraca.Vykonal IsNot Nothing AndAlso EditObjectPraca.Vykonal.Oid <> KtoVykonal.Oid _
            Or AplikaciaData.SpolocneAppData.Basler Then

                ' Caches the day and person so the next call with the same values skips the query.
                KedyVykonal = dDatumPRace
                KtoVykonal = EditObjectPraca.Vykonal

                ' The next midnight is the upper limit of the day's range.
                Dim dDatumPRaceDo As Date = dDatumPRace.AddDays(1.0)

                Dim dDatumKoniecPosl As Date = dDatumPRace
                Dim posledneZaradenie As tPracaZaradenie = Nothing

                Dim prace As XPCollectionSun

                If AplikaciaData.SpolocneAppData.Basler Then
                    ' Basler uses an exclusive upper limit. The other branch uses <=, so a record
                    ' starting exactly at next midnight is also counted.
                    prace = New XPCollectionSun(EditUnitOfWork, GetType(tPraca), CriteriaOperator.Parse($"{NameOf(tPraca.Vykonal)} = ? And {NameOf(tPraca.DatumZaciatok)} >= ? And {NameOf(tPraca.DatumZaciatok)} < ? ", EditObjectPraca.Vykonal, dDatumPRace, dDatumPRaceDo))
                Else
                    prace = New XPCollectionSun(EditUnitOfWork, GetType(tPraca), CriteriaOperator.Parse($"{NameOf(tPraca.Vykonal)} = ? And {NameOf(tPraca.DatumZaciatok)} >= ? And {NameOf(tPraca.DatumZaciatok)} <= ? ", EditObjectPraca.Vykonal, dDatumPRace, dDatumPRaceDo))
                End If

                ' Reset before the loop, so the total is zero when the person has no other records
                ' that day.
                lsumaHodin = New TimeSpan(0)
                If prace IsNot Nothing AndAlso prace.Count > 0 Then
                    For Each praca1 As tPraca In prace
                        ' The record being edited is skipped by Oid so its own time is not counted
                        ' twice.
                        If praca1.Oid <> EditObject.Oid Then
                            ' dDatumKoniecPosl starts at midnight and tracks the latest end time
                            ' seen. The classification of that latest record is kept as the
                            ' default for a new one.
                            If dDatumKoniecPosl < praca1.DatumKoniec Then
                                dDatumKoniecPosl = praca1.DatumKoniec
                                posledneZaradenie = praca1.PracaZaradenie
                            End If

                            Dim lrozdielHodin As TimeSpan
                            If AplikaciaData.SpolocneAppData.Basler Then
                                'create date from the value for hours & minutes in odpracovany cas
                                Dim temp0 As Date = praca1.DatumZaciatok.Date
                                'vrati hodnotu hodin odpracovaneho casu zaokruhlenu nadol: 12 pri 12.50
                                Dim temp1 As Date = temp0.AddHours(Int(praca1.OdpracovanyCas))
                                ' Converts decimal hours to a time span. For example, 7.75 gives 7
                                ' hours plus 0.75 × 60 = 45 minutes, which is 7:45.
                                Dim temp2 As Date = temp1.AddMinutes((praca1.OdpracovanyCas - Int(praca1.OdpracovanyCas)) * 60)
                                lrozdielHodin = (temp2 - temp0)
                            Else
                                ' Outside Basler, the duration comes from the stored start and end
                                ' times instead of OdpracovanyCas.
                                lrozdielHodin = (praca1.DatumKoniec - praca1.DatumZaciatok)
                            End If
                            ' Example: other records from 08:00 to 10:30 and 11:00 to 12:15 add up
                            ' to 3:45, and the latest end is 12:15.
                            lsumaHodin += lrozdielHodin
                        End If
                    Next

                    ' Defaults are proposed only for a new record, and only when the caller asks
                    ' for a continuation.
                    If EditMod = EditMod.Insert And in_NovyPokracovanie Then

                        If Not AplikaciaData.SpolocneAppData.Basler Then
                            ' The new record starts where the person's latest record that day
                            ' ended, which is 12:15 in the example above.
                            EditObjectPraca.DatumZaciatok = dDatumKoniecPosl
                        End If


                        'kvoli vykazu ulohy ktora vybzadovala datumZaciatok a Datum Koniec
                        EditObjectPraca.DatumKoniec = EditObjectPraca.DatumZaciatok
                        ' End equals start and the duration is set to midnight, so the new record
                        ' starts with zero length.
                        EditObjectPraca.TrvanieDT = New Date(EditObjectPraca.DatumZaciatok.Year, EditObjectPraca.DatumZaciatok.Month, EditObjectPraca.DatumZaciatok.Day)

                        If posledneZaradenie IsNot Nothing Then
                            ' Fetches the classification by Oid from the form's EditUnitOfWork
                            ' before assigning it to the edited record.
                            EditObjectPraca.PracaZaradenie = CType(EditUnitOfWork.FindObject(GetType(tPracaZaradenie), CriteriaOperator.Parse("Oid = ?", posledneZaradenie.Oid)), tPracaZaradenie)
                        End If
                        ' The editors are set directly because the duration binding writes back
                        ' only on validation, so the new values would not otherwise appear.
                        BTimeEdit1Trvanie.EditValue = EditObjectPraca.TrvanieDT
                        BDateEditZaciatok.EditValue = EditObjectPraca.DatumZaciatok
                        BTimeEditZaciatok.EditValue = EditObjectPraca.DatumZaciatok
                        BDateEditKoniec.EditValue = EditObjectPraca.DatumKoniec
                        BTimeEditKoniec.EditValue = EditObjectPraca.DatumKoniec
                    End If
                End If
            End If
        End If
    End Sub

#End Region

End Class
