' Builds a page of customer-specific settings. Three property grids are bound to the global,
' per-user and per-computer settings objects, and each grid gets one category of rows for every
' customer flag that is set in the shared application data. The Load handler binds each grid,
' calls its CreateRows method, drops the leading Misc category and hides the grid's layout items
' when nothing is left. OnLoad needs the AZ category that this builds, while OnCreateControl does
' nothing if its row is missing. The two Rallevik character-count fields are checked while typing
' (ValidatingEditor, InvalidValueException) and again before saving (Validator). Option Compare
' Text makes the = string comparisons in this file case-insensitive.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Pdf
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Public Class parOasisZakaznickaUprava

    ''' <summary>
    ''' The customer flags used to build rows and to adjust them in OnLoad and OnCreateControl come
    ''' through this property. It reads NastaveniaOasisGlobal on each access, so that object must
    ''' already be set when the form loads.
    ''' </summary>
    Private ReadOnly Property SpolocneAppDataEcoSun As SpolocneAppDataEcoSun
        Get
            Return NastaveniaOasisGlobal.AplikaciaDataEcoSun.SpolocneAppDataEcoSun
        End Get
    End Property

    ''' <summary>
    ''' The parameter object goes straight to the base constructor. No rows are built here; that
    ''' waits for the Load handler.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        ' Toto volanie metódy je vyžadované návrhárom formulárov systému Windows.
        InitializeComponent()

        ' Pridajte každý inicializačný kód  po volaní InitializeComponent().
    End Sub

    ''' <summary>
    ''' The base is called first so that the Load event, and with it parOasisZakaznickaUprava_Load,
    ''' builds the global rows before the AZ rows are attached to them.
    ''' </summary>
    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        ' Design mode and configurations without the AZ flag get no extra rows.
        If Systemove.IsDesignMode OrElse Not SpolocneAppDataEcoSun.AZ Then Return

        ' --- AZ: synchronizácia skladových pozícií ---
        Dim categoryRowAz As DevExpress.XtraVerticalGrid.Rows.CategoryRow = BPropertyGridControlGlobal.Rows.Cast(Of DevExpress.XtraVerticalGrid.Rows.BaseRow)().OfType(Of DevExpress.XtraVerticalGrid.Rows.CategoryRow)().First(Function(r) r.ChildRows.Cast(Of DevExpress.XtraVerticalGrid.Rows.BaseRow)().Any(Function(c) c.Properties.FieldName = "EvidovatPrecenenenieNaMoSkladoch"))
        ' The new row goes below the existing AZ row in the same category.
        BPropertyGridControlGlobal.CreateChildRow(categoryRowAz, "AzSynchronizovatSkladovePozicie")
        ' The warehouse list is queried once, ordered by Cislo, from the same unit of work as the
        ' settings. Warehouses added later appear only after the page is reopened.
        RepositoryItemSkladySynchronizacieAZ.DataSource = NastaveniaOasisGlobal.Uow.Query(Of tSklad)().OrderBy(Function(s) s.Cislo).ToList()
        ' The editor shows CisloNazov but stores the Oid, so the setting holds warehouse keys
        ' rather than their captions.
        RepositoryItemSkladySynchronizacieAZ.DisplayMember = "CisloNazov"
        RepositoryItemSkladySynchronizacieAZ.ValueMember = "Oid"
        ' This row uses the warehouse editor configured just above; False is passed as for the
        ' later rows of other categories.
        BPropertyGridControlGlobal.CreateChildRow(categoryRowAz, "AzSkladySynchronizaciePozicii", False).Properties.RowEdit = RepositoryItemSkladySynchronizacieAZ

        ' Called again after the AZ rows are added so that they are covered the same way as the
        ' rows handled at the end of the Load handler.
        OznacGlobalnePrvky(BPropertyGridControlGlobal)
    End Sub

    ''' <summary>
    ''' Runs only for Roofing. It turns the plain IcoPelvinoCZ row into a checked list of OBJD
    ''' document-type codes. It relies on the rows built during load; if the row isn't there,
    ''' nothing happens.
    ''' </summary>
    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        ' Only Roofing reworks the IcoPelvinoCZ row; design mode is skipped, as everywhere in this
        ' class.
        If Systemove.IsDesignMode OrElse Not SpolocneAppDataEcoSun.Roofing Then Return

        ' --- Roofing: výber typov dokladov OBJD ---
        Dim riadok As DevExpress.XtraVerticalGrid.Rows.BaseRow = BPropertyGridControlGlobal.GetRowByFieldName("IcoPelvinoCZ")
        ' A row that already has an editor is left alone, so a second call doesn't replace the
        ' checked list or an editor set elsewhere.
        If riadok Is Nothing OrElse riadok.Properties.RowEdit IsNot Nothing Then Return

        ' A null setting is treated as an empty string so that the Contains and Split calls below
        ' never see Nothing.
        Dim hodnota As String = If(NastaveniaOasisGlobal.IcoPelvinoCZ, String.Empty)
        ' Looks for a document type whose Kod equals the whole stored value, semicolons included.
        Dim dokladTyp As tDokladTyp = NastaveniaOasisGlobal.Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod = ?", hodnota))
        ' If the whole value is itself an existing code and contains ';', splitting would break
        ' that code into pieces, so the plain editor is kept.
        If dokladTyp IsNot Nothing AndAlso hodnota.Contains(";") Then Return

        ' Worked cases: "OB1; OB2" with no matching type gives {"OB1","OB2"}; "OB1" gives {"OB1"};
        ' an empty or null setting gives {""}; a value equal to an existing code stays whole.
        Dim kody As String() = If(dokladTyp IsNot Nothing OrElse Not hodnota.Contains(";"), {hodnota}, hodnota.Split(";"c).Select(Function(kod) kod.Trim()).ToArray())
        ' A non-empty value made only of separators and spaces, such as " ; ;", yields only empty
        ' parts. It stays in the plain editor instead of being shown as an empty selection.
        If hodnota.IsNotEmpty() AndAlso kody.All(Function(kod) kod.Length = 0) Then Return

        ' A CSV edit value with ';' as separator keeps the setting a single string of codes, the
        ' same shape the split above reads back. The text box is disabled so that only listed
        ' codes can be chosen.
        Dim repositoryItemTypyDokladov As New RepositoryItemCheckedComboBoxEdit With {
            .Name = "RepositoryItemTypyDokladovRoofing",
            .SeparatorChar = ";"c,
            .EditValueType = EditValueTypeCollection.CSV,
            .TextEditStyle = TextEditStyles.DisableTextEditor
        }

        ' Offers each document type whose movement type has Tpoh OD_PFV, sorted by Kod and loaded
        ' through the settings' unit of work.
        Dim typyDokladov As New XPCollection(Of tDokladTyp)(NastaveniaOasisGlobal.Uow, CriteriaOperator.Parse("TypPohybu.Tpoh = ?", eTpoh.OD_PFV), New SortProperty() {New SortProperty("Kod", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        For Each typ As tDokladTyp In typyDokladov
            ' Codes that are empty, contain ';' (they would split into wrong parts when read back)
            ' or are already listed are skipped. Value and caption are both the code.
            If typ.Kod.IsNotEmpty() AndAlso Not typ.Kod.Contains(";") AndAlso repositoryItemTypyDokladov.Items.IndexOf(typ.Kod) < 0 Then repositoryItemTypyDokladov.Items.Add(typ.Kod, typ.Kod)
        Next
        ' Saved codes that are not among the offered types are appended, so the current selection
        ' still shows as checked instead of being lost on the next save.
        For Each kod As String In kody
            If kod.Length > 0 AndAlso repositoryItemTypyDokladov.Items.IndexOf(kod) < 0 Then repositoryItemTypyDokladov.Items.Add(kod, kod)
        Next

        ' Every change passes through the normalisation and length check in the handler below.
        AddHandler repositoryItemTypyDokladov.EditValueChanging, AddressOf TypyDokladovRoofing_EditValueChanging
        ' Registering the item in the grid's repository lets the row use an editor created at run
        ' time.
        BPropertyGridControlGlobal.RepositoryItems.Add(repositoryItemTypyDokladov)
        ' For Roofing the field keeps its name but holds OBJD document-type codes, so the row gets
        ' its own caption.
        riadok.Properties.Caption = "Typy dokladov OBJD pre sledovanie OBJ"
        riadok.Properties.RowEdit = repositoryItemTypyDokladov
    End Sub

    ''' <summary>
    ''' Runs before the checked list commits a new value. It tidies the code string and rejects it
    ''' if it wouldn't fit the mapped column.
    ''' </summary>
    Private Sub TypyDokladovRoofing_EditValueChanging(sender As Object, e As ChangingEventArgs)
        ' Convert.ToString turns Nothing into an empty string, which passes both steps unchanged.
        Dim hodnota As String = Convert.ToString(e.NewValue)
        If hodnota.Contains(";") Then
            ' Trims each code, drops empty parts and removes repeats while keeping the first
            ' order; for example, "OB1; OB2;;OB1" becomes "OB1;OB2". A value without ';' is left
            ' as it is.
            e.NewValue = String.Join(";", hodnota.Split(";"c).Select(Function(kod) kod.Trim()).Where(Function(kod) kod.Length > 0).Distinct())
        End If

        ' The limit is the mapped column size of IcoPelvinoCZ. A size of 0 or less turns the
        ' check off.
        Dim maxDlzka As Integer = NastaveniaOasisGlobal.ClassInfo.GetMember("IcoPelvinoCZ").MappingFieldSize
        ' The length is taken after normalisation. With a size of 20, "OB1;OB2;OB3;OB4;OB5" (19
        ' characters) passes, while adding ";OB6" (23 characters) is refused.
        If maxDlzka > 0 AndAlso Convert.ToString(e.NewValue).Length > maxDlzka Then
            ' Cancelling keeps the previous selection in the editor, and the warning names the
            ' limit that was hit.
            e.Cancel = True
            Info.Vystraha(String.Format("Vybrané typy dokladov presahujú maximálnu dĺžku nastavenia ({0} znakov). Zmenšite výber.", maxDlzka))
        End If
    End Sub

    ''' <summary>
    ''' Returns False to block saving. The only check is for Rallevik: the two character-count
    ''' format fields must hold valid values. Every other configuration passes.
    ''' </summary>
    Public Overrides Function Validator() As Boolean

        ' --- eso 9 globálne nastavenia Rallevikic ------------------------------------
        Dim vGlob As tNastaveniaOasisGlobal = TryCast(BPropertyGridControlGlobal.SelectedObject, tNastaveniaOasisGlobal)
        ' The flag is read through the selected settings object's own application data. When the
        ' grid holds no tNastaveniaOasisGlobal, validation passes.
        If vGlob Is Nothing OrElse Not vGlob.AplikaciaDataEcoSun.SpolocneAppData.Rallevik Then
            ' --- odchod, ak nie sme Rallevik ---
            Return True
        End If
        ' --- eso 9 globálne nastavenia Rallevikic koniec ----------------------------------

        ' --- eso 9 globálne nastavenia Rallevikic ------------------------------------
        If JeRallevikFormatPoctuZnakov(BPropertyGridControlGlobal.FocusedRow?.Properties.FieldName) AndAlso BPropertyGridControlGlobal.ActiveEditor IsNot Nothing Then
            ' The editor is captured before posting so that its value and error text can still be
            ' used if the post fails.
            Dim activeEditor As BaseEdit = BPropertyGridControlGlobal.ActiveEditor
            ' PostEditor returns False when ValidatingEditor rejects the text. The error is then
            ' recomputed from the editor's raw value and saving is blocked.
            If Not BPropertyGridControlGlobal.PostEditor() Then
                Dim errorText As String = tNastaveniaOasisGlobal.DajRallevikChybuNovehoFormatuPoctuZnakov(Convert.ToString(activeEditor.EditValue))
                ' A Nothing result leaves whatever error text the editor already has.
                If errorText IsNot Nothing Then activeEditor.ErrorText = errorText
                Return False
            End If
            ' A successful post clears any earlier error mark on the editor.
            activeEditor.ErrorText = ""
        End If
        ' --- Kontrola pre RallevikFormatCisloBoxuPocetZnakov + RallevikFormatSerioveCisloPocetZnakov ------------
        For Each nazovPoca As String In {"RallevikFormatCisloBoxuPocetZnakov", "RallevikFormatSerioveCisloPocetZnakov"}
            Dim riadokPoca As DevExpress.XtraVerticalGrid.Rows.BaseRow = BPropertyGridControlGlobal.GetRowByFieldName(nazovPoca)
            ' A field without a row in the grid can't be shown to the user, so it isn't checked.
            If riadokPoca Is Nothing Then Continue For
            ' The value is read by member name from the persistent object and cast to String for
            ' the rule.
            Dim hodnota As String = CType(CType(vGlob, XPBaseObject).GetMemberValue(nazovPoca), String)
            Dim chyba As String = tNastaveniaOasisGlobal.DajRallevikChybuFormatuPoctuZnakov(hodnota)
            If chyba Is Nothing Then Continue For
            ' Focusing the row and opening its editor puts the error next to the failing field.
            ' Only the first failing field is marked per save attempt.
            BPropertyGridControlGlobal.FocusedRow = riadokPoca
            BPropertyGridControlGlobal.ShowEditor()
            ' If ShowEditor leaves no active editor, saving is still blocked but no error text is
            ' shown.
            If BPropertyGridControlGlobal.ActiveEditor IsNot Nothing Then BPropertyGridControlGlobal.ActiveEditor.ErrorText = chyba
            Return False
        Next
        ' --- eso 9 globálne nastavenia Rallevikic koniec ----------------------------------

        Return True

    End Function
    ''' <summary>
    ''' Under Option Compare Text these comparisons ignore case. A Nothing field name compares as an
    ''' empty string, so the result is False.
    ''' </summary>
    Private Shared Function JeRallevikFormatPoctuZnakov(ByVal pole As String) As Boolean
        Return pole = "RallevikFormatCisloBoxuPocetZnakov" OrElse
               pole = "RallevikFormatSerioveCisloPocetZnakov"
    End Function

    ''' <summary>
    ''' Runs whenever the global grid validates an edit. Only the two Rallevik format fields are
    ''' checked here; other rows are not affected.
    ''' </summary>
    Private Sub BPropertyGridControlGlobal_ValidatingEditor(sender As Object, e As BaseContainerValidateEditorEventArgs) Handles BPropertyGridControlGlobal.ValidatingEditor
        If JeRallevikFormatPoctuZnakov(BPropertyGridControlGlobal.FocusedRow?.Properties.FieldName) Then
            Dim errorText As String = tNastaveniaOasisGlobal.DajRallevikChybuNovehoFormatuPoctuZnakov(Convert.ToString(e.Value))
            ' A non-Nothing error text from the shared rule marks the value invalid and stops it
            ' from being posted; Validator relies on this through PostEditor.
            e.Valid = errorText Is Nothing
            e.ErrorText = If(errorText, "")
        End If
    End Sub
    ''' <summary>
    ''' For the two format fields, the grid's own reaction to an invalid value is switched off, so
    ''' the error text set in ValidatingEditor is the only feedback.
    ''' </summary>
    Private Sub BPropertyGridControlGlobal_InvalidValueException(ByVal sender As Object, ByVal e As InvalidValueExceptionEventArgs) Handles BPropertyGridControlGlobal.InvalidValueException
        Dim pole As String = BPropertyGridControlGlobal.FocusedRow?.Properties.FieldName
        If JeRallevikFormatPoctuZnakov(pole) Then e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Each of the three grids goes through the same steps in this order: bind the object, build
    ''' rows, link the description panel, InitEditors, remove the leading Misc category, then show
    ''' or hide the layout items.
    ''' </summary>
    Private Sub parOasisZakaznickaUprava_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then
            Return
        End If

        ' --- eso 8 globálne nastavenia Oasis ------------------------------------------------------------------------------------------------------
        With BPropertyGridControlGlobal
            ' The grid is bound to the global settings object before any row is created.
            .XpObject = NastaveniaOasisGlobal

            CreateRowsGlobal()

            Me.PropertyDescriptionControlGlobal.PropertyGrid = BPropertyGridControlGlobal
            ' InitEditors runs once all rows exist, Misc included. The first top-level row, the
            ' Misc category from CreateRowsGlobal, is then removed, and the grid stays visible
            ' only if some customer category remains.
            BPropertyGridControlGlobal.InitEditors()
            ' --- backward combatible: vymazať Misc kategóriu ---- 
            .Rows.Remove(.Rows(0))
            ' --- eso 8 globálne nastavenia Oasis koniec -----------------------------------------------------------------------------------------------

            SetVisibility({layControlGlobal, layDescriptionGlobal}, .Rows.Count > 0)
        End With

        ' --- eso 8 používateľské nastavenia ----- 
        '    - globálny objekt je nalinkovaný na xpobjekt treeview-položky v paremeteroch => tým sú získané eso8 používateľské nastavenia,
        '    - aktuálne používateľské nastavenia sa nastavujú vo formulári Oasis8 v XtraMain 
        '    - parameterové formuláre musia byť modulne nalinkované - inak sa nezobrazí žiadne nastavenie!!!
        With BPropertyGridControlUzivatel
            ' The user grid edits NastaveniaOasisUzivatel, so the values shown belong to whichever
            ' user that object was loaded for.
            .XpObject = NastaveniaOasisUzivatel

            CreateRowsUzivatel()

            Me.PropertyDescriptionControlUzivatel.PropertyGrid = BPropertyGridControlUzivatel
            BPropertyGridControlUzivatel.InitEditors()
            ' --- backward combatible: vymazať Misc kategóriu ---- 
            .Rows.Remove(.Rows(0))

            ' With no user-level flag set, only Misc existed. After its removal Count is 0, and
            ' both the grid and its description are hidden.
            SetVisibility({layControlUzivatel, layDescriptionUzivatel}, .Rows.Count > 0)
            ' --- koniec nastavení používateľa --------
        End With

        ' --- eso 8 nastavenia pre počítač ----- 
        ' --- globálny objekt je nalinkovaný na xpobjekt treeview-položky v paremeteroch => tým sú získané eso8 nastavenia, aktuálne nastavenia sa nastavujú vo formulári Oasis8 v XtraMain 
        ' --- parameterové formuláre musia byť modulne nalinkované - inak sa nezobrazí žiadne nastavenie!!!
        With BPropertyGridControlEcosunPocitac
            ' The per-computer grid is bound to NastaveniaPocitac and follows the same steps as
            ' the two grids above.
            .XpObject = NastaveniaPocitac

            CreateRowsEcosunPocitac()

            Me.PropertyDescriptionControlEcosunPocitac.PropertyGrid = BPropertyGridControlEcosunPocitac
            BPropertyGridControlEcosunPocitac.InitEditors()
            ' --- backward combatible: vymazať Misc kategóriu ---- 
            .Rows.Remove(.Rows(0))

            ' Only Ellarel adds per-computer rows, so for other configurations this section is
            ' hidden.
            SetVisibility({layControlEcosunPocitac, layDescriptionEcosunPocitac}, .Rows.Count > 0)
            ' --- koniec nastavení aplikácie pre počítač --------
        End With

        ' Runs after all three grids are built; OnLoad calls it again for the global grid after
        ' adding the AZ rows.
        OznacGlobalnePrvky(BPropertyGridControlGlobal)

    End Sub

    ''' <summary>
    ''' Adds one category for each customer flag that is set. Several flags reuse the same field,
    ''' such as IcoPelvinoCZ, ZatazenkaCesta or TallatraSklad, each under its own caption.
    ''' </summary>
    Private Sub CreateRowsGlobal()
        ' Each CreateRows method starts with a Misc category holding Pocet. The Load handler
        ' removes that first category after InitEditors, so it never shows.
        Dim categoryRow As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Misc")
        ' In this class, True is passed for the first row of each category, and later rows pass
        ' False or omit the argument.
        BPropertyGridControlGlobal.CreateChildRow(categoryRow, "Pocet", True)

        ' --- eso7 obvofen/Quavelor ---- 
        If SpolocneAppDataEcoSun.Obvofen Then
            ' The string passed to the constructor is the category's name; the visible caption is
            ' replaced from resources on the next line. Flags are independent, so several
            ' categories can appear together.
            Dim categoryRowAC As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Obvofen - globálne nastavenia")
            categoryRowAC.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaObvofenGlobalneNastavenia
            ' Obvofen's category ends with IcoPelvinoCZ, a field that many flags below also list
            ' under their own captions.
            BPropertyGridControlGlobal.CreateChildRow(categoryRowAC, "RoFiscalCesta", True)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowAC, "RoPokladna")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowAC, "RoUcet")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowAC, "RoUcetPK")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowAC, "RoHS")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowAC, "RoNazovTlac")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowAC, "RoTypyDokladov")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowAC, "RoTypyDoklKurzRozdiel")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowAC, "PredpisanaUhrada")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowAC, "RoDruhDokladu")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowAC, "RoUcetKurzovehoZisku")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowAC, "RoUcetKurzovejStraty")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowAC, "AcTypyPreNulovuSadzbu")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowAC, "AcTypyPreSlovenskeIcdph")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowAC, "PrednastaveneICOOrganizacie")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowAC, "PouziProdukcnyServerOasybriApi")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowAC, "SpustiSynchronizaciuPreLoginMeno")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowAC, "IcoPelvinoCZ")
            ' --- eso7 obvofen/quavelor koniec ------- 
        End If

        ' --- eso7 Sysaren --------------------
        If SpolocneAppDataEcoSun.Fenvaria Then
            Dim categoryRowCH As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Fenvaria - globálne nastavenia pre Sysaren:")
            categoryRowCH.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaFenvariaGlobalneNastaveniaPreSysaren
            ' Fenvaria sets three document types, each with a matching variant ending in "d".
            BPropertyGridControlGlobal.CreateChildRow(categoryRowCH, "FenvariaSklad", True)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowCH, "FenvariaKarta")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowCH, "FenvariaTypDokladu1")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowCH, "FenvariaTypDokladu2")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowCH, "FenvariaTypDokladu3")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowCH, "FenvariaTypDokladu1d")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowCH, "FenvariaTypDokladu2d")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowCH, "FenvariaTypDokladu3d")
            ' --- eso7 Sysaren koniec -------

        End If

        ' --- eso7 zaťaženka/dobrota --------------------
        If SpolocneAppDataEcoSun.Dobrota Then
            Dim categoryRowDO As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Zaťaženka - globálne nastavenia pre Dobrota Orava:")
            categoryRowDO.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaZatazenkaGlobalneNastaveniaPreDobrotaOrava
            ' ZatazenkaCesta is shared: Dobrota, Alnovel, Pelmevex, ObrarelCentrala and Velneza
            ' each show it in their own category, and all of them edit the same stored value.
            BPropertyGridControlGlobal.CreateChildRow(categoryRowDO, "ZatazenkaCesta", True)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowDO, "ZatazenkaTypP")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowDO, "ZatazenkaTypS")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowDO, "ZatazenkaTypT")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowDO, "ZatazenkaTypZ")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowDO, "ZatazenkaVydaj")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowDO, "ZatazenkaMaloobchod")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowDO, "ZatazenkaPrefix")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowDO, "ZatazenkaHotovost")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowDO, "ZatazenkaDKP1")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowDO, "ZatazenkaDKP2")
            ' --- eso7 zaťaženka/dobrota koniec ------- 
        End If

        ' --- eso7 príjemka/ALNOVEL Bánovce --------------------
        If SpolocneAppDataEcoSun.Alnovel Then
            Dim categoryRowMI As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Príjemka - globálne nastavenia pre ALNOVEL Bánovce nad bebravou:")
            categoryRowMI.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaPrijemkaGlobalneNastaveniaPreALNOVELBanovceNadBebravou
            ' Alnovel shows only the first two Dobrota fields, which are the same stored settings.
            BPropertyGridControlGlobal.CreateChildRow(categoryRowMI, "ZatazenkaCesta", True)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowMI, "ZatazenkaTypP")
        End If

        ' --- eso7 Pelmevex --------------------
        If SpolocneAppDataEcoSun.Pelmevex Then
            Dim categoryRowWE As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Cesta ku OpenTrans Pelmevex:")
            categoryRowWE.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaCestaKuOpenTransPelmevex
            BPropertyGridControlGlobal.CreateChildRow(categoryRowWE, "ZatazenkaCesta", True)
            ' --- eso7 Pelmevex koniec ------- 
        End If

        ' --- eso7 DradeTo --- 
        If SpolocneAppDataEcoSun.Tallatra Then
            ' --- nastavenia pre Tallatra ---- 
            Dim categoryRowDradeTo As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Tallatra - globálne nastavenia pre DradeTo:")
            ' The same variable name is used in the Obsalia block below. Each If block has its own
            ' scope, so the two categories are separate objects.
            categoryRowDradeTo.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaTallatraGlobalneNastaveniaPreDradeTo
            BPropertyGridControlGlobal.CreateChildRow(categoryRowDradeTo, "TallatraSklad", True)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowDradeTo, "TallatraTypDokladu")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowDradeTo, "TallatraIdOrganizacie")
            ' --- nastavenia pre Tallatra koniec ------- 
        End If

        ' --- eso7 DradeTo --- 
        If SpolocneAppDataEcoSun.Obsalia Then
            ' --- nastavenia pre Obsalia ---- 
            Dim categoryRowDradeTo As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Obsalia - globálne nastavenia pre DradeTo:")
            categoryRowDradeTo.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaObsaliaGlobalneNastaveniaPreDradeTo
            ' Obsalia has its own Sklad, TypDokladu and IdOrganizacie fields, parallel to
            ' Tallatra's.
            BPropertyGridControlGlobal.CreateChildRow(categoryRowDradeTo, "ObsaliaSklad", True)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowDradeTo, "ObsaliaTypDokladu")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowDradeTo, "ObsaliaIdOrganizacie")
            ' --- nastavenia pre Obsalia DradeTo koniec ------- 
        End If

        ' --- eso7 lanreno/Velux --- 
        If SpolocneAppDataEcoSun.Velux Then
            ' --- nastavenia pre Velux Lanreno/VELUX
            Dim categoryRowLanreno As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Velux - globálne nastavenia pre Lanreno:")
            categoryRowLanreno.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaVeluxGlobalneNastaveniaPreLanreno
            BPropertyGridControlGlobal.CreateChildRow(categoryRowLanreno, "VeluxKatalog", True)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowLanreno, "VeluxIdPredajcu")
        End If

        ' --- eso9 minetro/Kaktus --- 
        If SpolocneAppDataEcoSun.Kaktus Then
            ' --- nastavenia pre KAKTUS BIKE minetro/KAKTUS
            Dim categoryRowKaktusBike As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("KAKTUS BIKE - globálne nastavenia")
            categoryRowKaktusBike.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaKAKTUSBIKEGlobalneNastavenia
            BPropertyGridControlGlobal.CreateChildRow(categoryRowKaktusBike, "SpecializedLocId", True)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowKaktusBike, "SpecializedUser")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowKaktusBike, "SpecializedKey")
        End If

        ' --- OBRAREL --- 
        If SpolocneAppDataEcoSun.Obrarel Then
            ' The variable name differs from the flag; this category belongs to Obrarel.
            ' SelvaVanKluc and ObrarelObneDorTestUrl are reused by Wellalor further down.
            Dim categoryRowSelvaVan As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("OBRAREL API - globálne nastavenia")
            categoryRowSelvaVan.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaSELVAVANGlobalneNastavenia
            BPropertyGridControlGlobal.CreateChildRow(categoryRowSelvaVan, "ObrarelIdPartnera", True)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowSelvaVan, "ObrarelMeno")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowSelvaVan, "ObrarelHeslo")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowSelvaVan, "SelvaVanKluc")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowSelvaVan, "ObrarelUseProductionUrl")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowSelvaVan, "ObrarelObneDorTestUrl")
        End If

        ' --- OBRAREL centrála - nastavenie prfx Žilina-portál  --- 
        If SpolocneAppDataEcoSun.ObrarelCentrala Then
            Dim categoryRowSelvaVan As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("OBRAREL centrála - globálne nastavenia")
            categoryRowSelvaVan.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaOBRARELCentralaGlobalneNastavenia
            ' IcoPelvinoCZ and ZatazenkaCesta are reused here under the ObrarelCentrala caption.
            BPropertyGridControlGlobal.CreateChildRow(categoryRowSelvaVan, "IcoPelvinoCZ", True)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowSelvaVan, "ZatazenkaCesta", False)
        End If

        ' --- Daldavan - ako termín použitý číselník API categorization --- 
        If SpolocneAppDataEcoSun.Daldavan Then
            ' --- nastavenia pre Daldavan 
            Dim categoryRowDaldavan As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Daldavan - globálne nastavenia")
            categoryRowDaldavan.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaDaldavanGlobalneNastavenia
            BPropertyGridControlGlobal.CreateChildRow(categoryRowDaldavan, "ApiPoslednaSynchronizaciaKatalogu", True)
        End If

        ' --- DALLEVIO --- 
        If SpolocneAppDataEcoSun.Dallevio Then
            Dim categoryRowDallevio As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("DALLEVIO - globálne nastavenia")
            categoryRowDallevio.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaDALLEVIOGlobalneNastavenia
            BPropertyGridControlGlobal.CreateChildRow(categoryRowDallevio, "ApiPripojenie", True)
        End If

        ' --- Velneza --- 
        If SpolocneAppDataEcoSun.Velneza Then
            Dim categoryRowVelneza As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Velneza - globálne nastavenia")
            categoryRowVelneza.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaVelnezaGlobalneNastavenia
            BPropertyGridControlGlobal.CreateChildRow(categoryRowVelneza, "ZatazenkaCesta", True)
        End If

        ' --- Jaldebex --- 
        If SpolocneAppDataEcoSun.Jaldebex Then
            Dim categoryRowJaldebex As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Jaldebex - globálne nastavenia")
            categoryRowJaldebex.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaJaldebexGlobalneNastavenia
            BPropertyGridControlGlobal.CreateChildRow(categoryRowJaldebex, "EdiObjKarta", True)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowJaldebex, "RozbitPolozkySHodnotouNad")
        End If

        ' --- PELVINO --- 
        If SpolocneAppDataEcoSun.Pelvino Then
            Dim categoryRowPelvino As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Pelvino - globálne nastavenia")
            categoryRowPelvino.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaPelvinoGlobalneNastavenia
            BPropertyGridControlGlobal.CreateChildRow(categoryRowPelvino, "LimitObjednavok", True)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowPelvino, "KoeficientCZ", False)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowPelvino, "KurzCZ", False)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowPelvino, "IcoPelvinoCZ", False)
        End If
        ' --- PELVINO koniec --- 

        ' --- MIVERIO --- 
        If SpolocneAppDataEcoSun.Miverio Then
            Dim categoryRowMiverio As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Ľubica - globálne nastavenia")
            categoryRowMiverio.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaMiverioGlobalneNastavenia
            ' Miverio, VeldeTro and Baz share IcoPelvinoCZ and TestovaciMail. Since the fields are
            ' the same, a value changed under one caption also changes under the others.
            BPropertyGridControlGlobal.CreateChildRow(categoryRowMiverio, "IcoPelvinoCZ", True)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowMiverio, "TestovaciMail")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowMiverio, "PouzitTestovaciMail")
        End If

        ' --- VeldeTro --- 
        If SpolocneAppDataEcoSun.VeldeTro Then
            Dim categoryRowVeldeTro As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("VeldeTro - globálne nastavenia")
            categoryRowVeldeTro.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaVeldeTroGlobalneNastavenia
            BPropertyGridControlGlobal.CreateChildRow(categoryRowVeldeTro, "IcoPelvinoCZ", True)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowVeldeTro, "TestovaciMail")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowVeldeTro, "BjScanPrestoj")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowVeldeTro, "DvojZmenka")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowVeldeTro, "BjKrabicovyRezim")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowVeldeTro, "BjResinSkladCislo")
        End If

        ' --- BAZ --- 
        If SpolocneAppDataEcoSun.Baz Then
            Dim categoryRowBaz As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("BAZ - globálne nastavenia")
            categoryRowBaz.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaBAZGlobalneNastavenia
            BPropertyGridControlGlobal.CreateChildRow(categoryRowBaz, "IcoPelvinoCZ", True)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowBaz, "TestovaciMail")
        End If

        ' --- ELLAREL --- 
        If SpolocneAppDataEcoSun.Ellarel Then
            Dim categoryRowEllarel As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("ELLAREL - globálne nastavenia")
            categoryRowEllarel.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaELLARELGlobalneNastavenia
            BPropertyGridControlGlobal.CreateChildRow(categoryRowEllarel, "IcoPelvinoCZ", True)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowEllarel, "DoEshopiPosielat4NoveTecDocStlpce")
        End If

        ' --- OBDARIO --- 
        If SpolocneAppDataEcoSun.Obdario Then
            Dim categoryRowObdario As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Obdario - globálne nastavenia")
            categoryRowObdario.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaObdarioGlobalneNastavenia
            ' Only DisigMailPreSumar passes True here; the other ten rows in this category pass
            ' False.
            BPropertyGridControlGlobal.CreateChildRow(categoryRowObdario, "DisigMailPreSumar", True)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowObdario, "DisigMailPreSkrytuKopiu", False)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowObdario, "DisigSablonaMailuNazov", False)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowObdario, "DisigOdstranitNepodpisane", False)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowObdario, "DisigOdstranitPodpisane", False)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowObdario, "Priloha1", False)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowObdario, "Priloha2", False)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowObdario, "Priloha3", False)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowObdario, "VlastnePrilohy", False)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowObdario, "PocetDniPosunutie", False)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowObdario, "PreskocPrvychX", False)
        End If

        ' --- ElneNex --- 
        If SpolocneAppDataEcoSun.ElneNex Then
            ' The variable name differs from the flag; this category belongs to ElneNex.
            ' SablonaNotifikacieNazov appears again under Roofing.
            Dim categoryRowFensanix As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("ElneNex - globálne nastavenia")
            categoryRowFensanix.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaElneNexGlobalneNastavenia
            BPropertyGridControlGlobal.CreateChildRow(categoryRowFensanix, "MailyPreNotifikacie", True)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowFensanix, "SablonaNotifikacieNazov", False)
        End If

        ' --- Wood: pole TallatraSklad použité pre fakturantov --- 
        If SpolocneAppDataEcoSun.Wood Then
            Dim categoryRowWood As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Wood - globálne nastavenia")
            categoryRowWood.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaWoodGlobalneNastavenia
            ' Wood reuses the TallatraSklad field but shows it under its own caption.
            BPropertyGridControlGlobal.CreateChildRow(categoryRowWood, "TallatraSklad", True).Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaWoodFakturanti
        End If

        ' --- NMVS a iné --- 
        If SpolocneAppDataEcoSun.Callato Then
            Dim categoryRowNmvs As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("NMVS - globálne nastavenia")
            categoryRowNmvs.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaNMVSGlobalneNastavenia
            ' Callato and Alsario share the Nmvs login, user, password and certificate-path
            ' fields; only Callato also shows NmvsPrivateKeyPassword.
            BPropertyGridControlGlobal.CreateChildRow(categoryRowNmvs, "NmvsHeaderLoginID", True)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowNmvs, "NmvsHeaderUserID", False)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowNmvs, "NmvsHeaderPassword", False)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowNmvs, "NmvsCertificateFilePath", False)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowNmvs, "NmvsPrivateKeyPassword", False)
        End If

        ' --- ROOFING --- 
        If SpolocneAppDataEcoSun.Roofing Then
            Dim categoryRowRoofing As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Roofing - globálne nastavenia")
            categoryRowRoofing.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaRoofingGlobalneNastavenia
            ' For Roofing, OnCreateControl looks up the IcoPelvinoCZ row by field name and
            ' replaces its editor with a checked list of document codes.
            BPropertyGridControlGlobal.CreateChildRow(categoryRowRoofing, "IcoPelvinoCZ", True)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowRoofing, "SablonaNotifikacieNazov", False)

            ' One combo item is shared by both printer rows, so both offer the same list.
            ' DisableTextEditor limits the choice to listed names.
            Dim repositoryItemTlaciaren As New RepositoryItemComboBox()
            repositoryItemTlaciaren.TextEditStyle = TextEditStyles.DisableTextEditor
            ' InstalledPrinters is read once here, so printers added later show only after the
            ' page is rebuilt.
            repositoryItemTlaciaren.Items.AddRange(System.Drawing.Printing.PrinterSettings.InstalledPrinters)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowRoofing, "Tlaciaren", False).Properties.RowEdit = repositoryItemTlaciaren
            BPropertyGridControlGlobal.CreateChildRow(categoryRowRoofing, "TlaciarenFV", False).Properties.RowEdit = repositoryItemTlaciaren

            ' TallatraTypDokladu is reused for Roofing, under the Roofing caption.
            BPropertyGridControlGlobal.CreateChildRow(categoryRowRoofing, "TallatraTypDokladu")
        End If

        ' --- nastavenia pre Talbeto --- 
        If SpolocneAppDataEcoSun.Talbeto Then
            Dim categoryRowTalbeto As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Talbeto - globálne nastavenia")
            categoryRowTalbeto.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaTalbetoGlobalneNastavenia
            BPropertyGridControlGlobal.CreateChildRow(categoryRowTalbeto, "IcoPelvinoCZ", True)

            ' Talbeto builds its own printer list the same way, used by one row only.
            Dim repositoryItemTlaciaren As New RepositoryItemComboBox()
            repositoryItemTlaciaren.TextEditStyle = TextEditStyles.DisableTextEditor
            repositoryItemTlaciaren.Items.AddRange(System.Drawing.Printing.PrinterSettings.InstalledPrinters)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowTalbeto, "Tlaciaren", False).Properties.RowEdit = repositoryItemTlaciaren

        End If

        ' --- ElvaVio --- 
        If SpolocneAppDataEcoSun.ElvaVio Then
            Dim categoryRowElvaVio As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("ElvaVio - globálne nastavenia")
            categoryRowElvaVio.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaElvaVioGlobalneNastavenia
            BPropertyGridControlGlobal.CreateChildRow(categoryRowElvaVio, "IcoPelvinoCZ", True)
        End If

        ' --- Quatavia --- 
        If SpolocneAppDataEcoSun.Quatavia Then
            Dim categoryRowQuatavia As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("QUATAVIA - globálne nastavenia")
            categoryRowQuatavia.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaQUATAVIAGlobalneNastavenia
            ' Quatavia combines the Tallatra and Obsalia warehouse and document-type fields in one
            ' category.
            BPropertyGridControlGlobal.CreateChildRow(categoryRowQuatavia, "TallatraSklad", True)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowQuatavia, "ObsaliaSklad")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowQuatavia, "TallatraTypDokladu")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowQuatavia, "ObsaliaTypDokladu")
        End If

        ' --- Stepánow --- 
        If SpolocneAppDataEcoSun.Lanrebex Then
            Dim categoryRowLanrebex As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Lanrebex - globálne nastavenia")
            categoryRowLanrebex.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaLanrebexGlobalneNastavenia
            BPropertyGridControlGlobal.CreateChildRow(categoryRowLanrebex, "TallatraSklad", True)
        End If

        ' --- Velvovik --- 
        If SpolocneAppDataEcoSun.Velvovik Then
            Dim categoryRowVelvovik As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Velvovik - globálne nastavenia")
            categoryRowVelvovik.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaVelvovikGlobalneNastavenia
            BPropertyGridControlGlobal.CreateChildRow(categoryRowVelvovik, "TallatraSklad", True)
        End If

        ' --- Fibra --- 
        If SpolocneAppDataEcoSun.Fibra Then
            Dim categoryRowFibra As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Fibra - globálne nastavenia")
            categoryRowFibra.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaFibraGlobalneNastavenia
            ' --- Šablóny Mail --- 
            Dim zoznamSablonMail = (From s In New XPQuery(Of tSablonaMail)(NastaveniaOasisGlobal.Uow) Where s.Agenda = tSablonaMail.eAgenda.Zákazka Order By s.Nazov Select String.Format("{0} [{1}]", s.Nazov, DirectCast(s.Oid, Object))).ToList()
            Dim repositoryItemSablonaMail As New RepositoryItemComboBox
            repositoryItemSablonaMail.TextEditStyle = TextEditStyles.DisableTextEditor
            repositoryItemSablonaMail.Items.AddRange(zoznamSablonMail)
            ' --- Záľoha / Zakázka --- 
            BPropertyGridControlGlobal.CreateChildRow(categoryRowFibra, "SablonaZakazkaVytvorena", True).Properties.RowEdit = repositoryItemSablonaMail
            BPropertyGridControlGlobal.CreateChildRow(categoryRowFibra, "SablonaZakazkaDokoncena", False).Properties.RowEdit = repositoryItemSablonaMail
            BPropertyGridControlGlobal.CreateChildRow(categoryRowFibra, "SablonaZakazkaDokoncenaAVyfakturovana", False).Properties.RowEdit = repositoryItemSablonaMail
        End If

        ' --- VALRAVIO --- 
        If SpolocneAppDataEcoSun.Valravio Then
            Dim categoryRowValravio As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Valravio - globálne nastavenia")
            categoryRowValravio.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaValravioGlobalneNastavenia
            BPropertyGridControlGlobal.CreateChildRow(categoryRowValravio, "NastavMinMarzu", True)
        End If

        ' --- ALSARIO Prievidza --- 
        If SpolocneAppDataEcoSun.Alsario Then
            Dim categoryRowAlsario As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Alsario - globálne nastavenia")
            categoryRowAlsario.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaAlsarioGlobalneNastavenia
            BPropertyGridControlGlobal.CreateChildRow(categoryRowAlsario, "NmvsHeaderLoginID", True)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowAlsario, "NmvsHeaderUserID", False)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowAlsario, "NmvsHeaderPassword", False)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowAlsario, "NotifObjdPoznamka", False)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowAlsario, "NotifObjdPopis", False)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowAlsario, "NmvsCertificateFilePath", False)
        End If

        ' --- RALLEVIK --- 
        If SpolocneAppDataEcoSun.Rallevik Then
            Dim categoryRowRallevik As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Rallevik - globálne nastavenia")
            categoryRowRallevik.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaRallevikGlobalneNastavenia
            ' Of these six rows, only RallevikFormatCisloBoxuPocetZnakov and
            ' RallevikFormatSerioveCisloPocetZnakov are checked in this class, by ValidatingEditor
            ' while typing and by Validator before saving.
            BPropertyGridControlGlobal.CreateChildRow(categoryRowRallevik, "CisloBoxuPytatPriOperacii", True)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowRallevik, "MaximalnyPocetKusovVBoxe")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowRallevik, "FormatDataMatrixPocetZnakov")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowRallevik, "RallevikFormatCisloBoxuPocetZnakov")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowRallevik, "RallevikFormatSerioveCisloPocetZnakov")
            BPropertyGridControlGlobal.CreateChildRow(categoryRowRallevik, "FormatCisloPaneluMaxPocetZnakov")
        End If

        ' --- Prvé deliace stredisko --- 
        If SpolocneAppDataEcoSun.LorreRex Then
            Dim categoryRowPrvePndeliace As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("1. deliace stredisko - globálne nastavenia")
            categoryRowPrvePndeliace.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUprava1DeliaceStrediskoGlobalneNastavenia
            BPropertyGridControlGlobal.CreateChildRow(categoryRowPrvePndeliace, "TallatraTypDokladu", True)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowPrvePndeliace, "TallatraSklad")
        End If

        ' --- Quavazo --- 
        If SpolocneAppDataEcoSun.Quavazo Then
            Dim categoryRowQuavazo As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Quavazo - globálne nastavenia")
            categoryRowQuavazo.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaQuavazoGlobalneNastavenia
            BPropertyGridControlGlobal.CreateChildRow(categoryRowQuavazo, "TallatraSklad", True)
        End If

        ' --- Wellalor --- 
        If SpolocneAppDataEcoSun.Wellalor Then
            ' Wellalor reuses the Obrarel URL field and SelvaVanKluc under a HELIOS API caption.
            Dim categoryRowHelios As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("HELIOS API - globálne nastavenia")
            categoryRowHelios.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaHELIOSAPIGlobalneNastavenia
            BPropertyGridControlGlobal.CreateChildRow(categoryRowHelios, "ObrarelObneDorTestUrl", True)
            BPropertyGridControlGlobal.CreateChildRow(categoryRowHelios, "SelvaVanKluc")
        End If

        ' --- AZ --- 
        If SpolocneAppDataEcoSun.AZ Then
            Dim categoryRowAz As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("AZ - globálne nastavenia")
            categoryRowAz.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaAZGlobalneNastavenia
            ' OnLoad finds this category by this field name and adds the two AZ
            ' warehouse-synchronisation rows to it, so the two places must use the same field
            ' name.
            BPropertyGridControlGlobal.CreateChildRow(categoryRowAz, "EvidovatPrecenenenieNaMoSkladoch", True)
        End If

    End Sub
    ''' <summary>
    ''' User-level rows follow the same pattern: a Misc category that is removed again, then one
    ''' category for each of the Obvofen, Tormero or DRABEVIK flags that is set.
    ''' </summary>
    Private Sub CreateRowsUzivatel()
        Dim categoryRow As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Misc")
        BPropertyGridControlUzivatel.CreateChildRow(categoryRow, "Pocet", True)

        ' --- eso7 obvofen/Quavelor ---- 
        If SpolocneAppDataEcoSun.Obvofen Then
            Dim categoryRow2 As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Obvofen - používateľské nastavenia")
            categoryRow2.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaObvofenPouzivatelskeNastavenia
            BPropertyGridControlUzivatel.CreateChildRow(categoryRow2, "ZakazEditODUc", True)
            ' --- eso7 obvofen/Quavelor koniec ------- 
        End If

        ' --- eso8 tormero nastavenia používateľská pre monku ---- 
        If SpolocneAppDataEcoSun.Tormero Then
            Dim categoryRow2 As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Tormero - používateľské nastavenia")
            categoryRow2.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaTormeroPouzivatelskeNastavenia
            BPropertyGridControlUzivatel.CreateChildRow(categoryRow2, "NezobrazovatOknoZmenaCeny", True)
            BPropertyGridControlUzivatel.CreateChildRow(categoryRow2, "VypnutFunkciuOrezaniaEanov")
            ' --- eso8 tormero koniec -------
        End If
        ' --- eso8 DRABEVIK nastavenia používateľská pre DRABEVIK ---- 
        If SpolocneAppDataEcoSun.DRABEVIK Then
            Dim categoryRowKatalogov As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("DRABEVIK - používateľské nastavenia")
            categoryRowKatalogov.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaDRABEVIKPouzivatelskeNastavenia
            BPropertyGridControlUzivatel.CreateChildRow(categoryRowKatalogov, "PripojenieFTP", True)

        End If
        ' --- eso8 DRABEVIK nastavenia používateľská pre DRABEVIK koniec ---- 

    End Sub
    ''' <summary>
    ''' Apart from the Misc category that is removed again, only Ellarel adds per-computer rows: a
    ''' choice of default printer.
    ''' </summary>
    Private Sub CreateRowsEcosunPocitac()
        Dim categoryRow As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Misc")
        BPropertyGridControlEcosunPocitac.CreateChildRow(categoryRow, "Pocet", True)

        ' --- ELLAREL --- 
        If SpolocneAppDataEcoSun.Ellarel Then
            Dim categoryRow2 As New DevExpress.XtraVerticalGrid.Rows.CategoryRow("ELLAREL - nastavenia pre počítač")
            categoryRow2.Properties.Caption = My.Resources.NastaveniaparOasisZakaznickaUpravaELLARELNastaveniaPrePocitac
            Dim repositoryItemComboBox1 As New RepositoryItemComboBox()
            repositoryItemComboBox1.TextEditStyle = TextEditStyles.DisableTextEditor
            repositoryItemComboBox1.Items.AddRange(System.Drawing.Printing.PrinterSettings.InstalledPrinters)
            ' As for the global printer rows, only names listed when the page loads can be
            ' selected.
            BPropertyGridControlEcosunPocitac.CreateChildRow(categoryRow2, "PredvolenaTlaciaren", True).Properties.RowEdit = repositoryItemComboBox1

        End If

    End Sub

    ''' <summary>
    ''' Shows or hides a grid together with its description panel. Hidden items are also taken out
    ''' of the layout customization form, so users can't bring back an empty grid.
    ''' </summary>
    Private Sub SetVisibility(items() As bLayoutControlItem, visible As Boolean)
        Dim visibility = If(visible, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
        For Each item In items
            item.Visibility = visibility
            item.ShowInCustomizationForm = visible
        Next
    End Sub

End Class
