' Builds and validates a settings page that edits the NastaveniaOasisGlobal object in a DevExpress
' vertical property grid. On Load the object is bound, CreateRows adds categories and rows
' according to licence and module flags, and the page then drops the row at index 0 and marks
' global items. The SSCC prefix is checked at three points: each keystroke in EditValueChanging,
' ValidatingEditor when the cell is left, and Validator before the page is accepted. RowChanged
' reacts to two settings once their value changes: it rewrites numeric catalogue numbers in every
' year's table, or calls a bridge function. Option Compare Text makes every FieldName comparison
' here case-insensitive.
Option Compare Text

Imports System.ComponentModel
Imports System.Globalization
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraVerticalGrid.Events
Imports DevExpress.XtraVerticalGrid
Imports DevExpress.XtraVerticalGrid.Rows

Public Class parOasisSpecialne
    Inherits _parEcoSun


    ''' <summary>
    ''' Passes the parameters to the base page first, then builds the designer controls, so the base
    ''' class is set up before any grid exists.
    ''' </summary>
    Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Returns False to block acceptance of the page. It first commits any open editor so the bound
    ''' object holds what the user typed. It then re-checks the SSCC prefix on that object, because
    ''' the grid-level checks only run when the prefix cell itself is edited.
    ''' </summary>
    Public Overrides Function Validator() As Boolean

        ' Without PostEditor the check below would read the previous stored value; a failed post
        ' means the editor's own validation already rejected the input.
        If PropertyGridControl1.ActiveEditor IsNot Nothing AndAlso Not PropertyGridControl1.PostEditor() Then Return False

        Dim lRow As BaseRow = PropertyGridControl1.GetRowByFieldName("SsccGs1Prefix")
        Dim lrecG As tNastaveniaOasisGlobal = TryCast(PropertyGridControl1.SelectedObject, tNastaveniaOasisGlobal)
        ' The prefix row only exists when the pallet/SSCC module is visible, so without the row
        ' the check is skipped and the page passes.
        If lRow IsNot Nothing AndAlso lrecG IsNot Nothing Then
            ' ChybaPrefixu returns Nothing for an acceptable prefix and an error message
            ' otherwise; the second argument is True in every call in this class.
            Dim vysledokValidatora As String = SsccCisla.ChybaPrefixu(lrecG.SsccGs1Prefix, True)

            If vysledokValidatora IsNot Nothing Then
                ' Moves focus to the faulty row and opens its editor so the user sees which field
                ' failed, not just a refusal.
                PropertyGridControl1.FocusedRow = lRow
                PropertyGridControl1.ShowEditor()
                ' ShowEditor may not produce an editor, for example if the row cannot be edited,
                ' so ErrorText is only set when one is active.
                If PropertyGridControl1.ActiveEditor IsNot Nothing Then PropertyGridControl1.ActiveEditor.ErrorText = vysledokValidatora
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' The prefix TextEdit that currently has Prefix_EditValueChanging attached; at most one editor
    ''' is hooked at a time, and it is Nothing when none is.
    ''' </summary>
    Private EditorSsccPrefix As TextEdit
    Private Sub PropertyGridControl1_ShownEditor(sender As Object, e As EventArgs) Handles PropertyGridControl1.ShownEditor
        ' Unhooks any previous editor before anything else, so a handler never stays on an editor
        ' left over from another row.
        OdpojEditorPrefixu()
        ' A null FocusedRow gives a Nothing field name, which differs from the text, so the
        ' handler exits and no editor is hooked.
        If PropertyGridControl1.FocusedRow?.Properties.FieldName <> "SsccGs1Prefix" Then Exit Sub

        ' TryCast leaves the field Nothing when the row's editor is not a TextEdit, and then no
        ' keystroke filtering happens.
        EditorSsccPrefix = TryCast(PropertyGridControl1.ActiveEditor, TextEdit)
        If EditorSsccPrefix IsNot Nothing Then
            AddHandler EditorSsccPrefix.EditValueChanging, AddressOf Prefix_EditValueChanging
        End If
    End Sub

    ''' <summary>
    ''' Closing the editor releases the handler and the reference, so a hidden editor does not keep
    ''' filtering or stay alive through this field.
    ''' </summary>
    Private Sub PropertyGridControl1_HiddenEditor(sender As Object, e As EventArgs) Handles PropertyGridControl1.HiddenEditor
        OdpojEditorPrefixu()
    End Sub

    ''' <summary>
    ''' Calling this when nothing is hooked does nothing, so ShownEditor and HiddenEditor can both
    ''' call it without tracking state.
    ''' </summary>
    Private Sub OdpojEditorPrefixu()
        If EditorSsccPrefix Is Nothing Then Exit Sub

        RemoveHandler EditorSsccPrefix.EditValueChanging, AddressOf Prefix_EditValueChanging
        EditorSsccPrefix = Nothing
    End Sub

    ''' <summary>
    ''' Runs on every attempted change of the prefix text and can reject it before it reaches the
    ''' editor.
    ''' </summary>
    Private Sub Prefix_EditValueChanging(sender As Object, e As ChangingEventArgs)
        ' Another handler may already have cancelled the change; that decision is kept.
        If e.Cancel Then Exit Sub

        ' Convert.ToString turns a Nothing value into an empty string, so the length checks below
        ' never meet Nothing.
        Dim novehoPrefix As String = Convert.ToString(e.NewValue, CultureInfo.InvariantCulture)

        ' Rejects more than 12 characters or a non-empty value that JeCiselny does not accept over
        ' its full length. "123456789012" passes the length test, "1234567890123" is refused, and
        ' "" is always allowed so the field can be cleared.
        e.Cancel = novehoPrefix.Length > 12 OrElse (novehoPrefix.Length > 0 AndAlso Not SsccCisla.JeCiselny(novehoPrefix, novehoPrefix.Length))

        'Nastavuje ErrorText po každej zmene obsahu editora, aby bola chyba zobrazovaná okamžite
        If EditorSsccPrefix IsNot Nothing Then
            ' If(..., "") turns a Nothing result, meaning no error, into an empty string, which
            ' clears the error mark; otherwise the message appears at once while typing.
            EditorSsccPrefix.ErrorText = If(SsccCisla.ChybaPrefixu(novehoPrefix, True), "")
        End If
    End Sub

    ''' <summary>
    ''' Runs when the user tries to leave the cell. Setting Valid to False keeps the invalid value
    ''' from being stored and hands control to InvalidValueException below.
    ''' </summary>
    Private Sub PropertyGridControl1_ValidatingEditor(sender As Object, e As BaseContainerValidateEditorEventArgs) Handles PropertyGridControl1.ValidatingEditor
        If PropertyGridControl1.FocusedRow?.Properties.FieldName <> "SsccGs1Prefix" Then Exit Sub

        ' Checks e.Value, the value about to be committed, because the bound object still holds
        ' the old one at this point.
        Dim vysledokValidatora As String = SsccCisla.ChybaPrefixu(Convert.ToString(e.Value, CultureInfo.InvariantCulture), True)
        e.Valid = vysledokValidatora Is Nothing
        ' An empty ErrorText goes with a valid result so no stale message remains.
        e.ErrorText = If(vysledokValidatora, "")
    End Sub

    ''' <summary>
    ''' For the prefix row, NoAction stops the grid's default handling of an invalid value, so the
    ''' problem is reported only through the ErrorText set in ValidatingEditor. Other rows keep the
    ''' default behaviour.
    ''' </summary>
    Private Sub PropertyGridControl1_InvalidValueException(sender As Object, e As InvalidValueExceptionEventArgs) Handles PropertyGridControl1.InvalidValueException
        If PropertyGridControl1.FocusedRow?.Properties.FieldName = "SsccGs1Prefix" Then e.ExceptionMode = ExceptionMode.NoAction
    End Sub


    ''' <summary>
    ''' The order of steps matters. The object must be bound before rows that refer to its fields
    ''' are created, and InitEditors and the removal of the first row only make sense once
    ''' CreateRows has filled the grid.
    ''' </summary>
    Private Sub parOasisVydaj_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' This object is what Validator later reads back through SelectedObject as
        ' tNastaveniaOasisGlobal.
        Me.PropertyGridControl1.XpObject = NastaveniaOasisGlobal
        CreateRows()

        ' Links the description panel to the grid so it follows the focused row.
        PropertyDescriptionControl1.PropertyGrid = PropertyGridControl1 'Popis riadku
        PropertyGridControl1.InitEditors()
        ' Removes whatever row sits at index 0 after building; the first call in CreateRows uses
        ' gMisc, so reordering CreateRows changes which row is dropped.
        PropertyGridControl1.Rows.Remove(PropertyGridControl1.Rows.Item(0))
        PropertyGridControl1.RecordWidth = 50
        ' With this many settings the find panel is kept visible at all times.
        PropertyGridControl1.OptionsFind.Visibility = DevExpress.XtraVerticalGrid.FindPanelVisibility.Always
        ' Called last so it sees every row that CreateRows produced.
        OznacGlobalnePrvky(PropertyGridControl1)
    End Sub

    ''' <summary>
    ''' Creates the category rows and then adds field rows to them under licence and module
    ''' conditions. A row for a field only exists when its condition holds, which also decides
    ''' whether the validation and RowChanged code for that field can ever run. In each category the
    ''' first CreateChildRow call passes True and later ones pass False or omit the argument. Most
    ''' categories get a caption from resources, while SHOP keeps its constructor text.
    ''' </summary>
    Private Sub CreateRows()
        Dim gMisc As New CategoryRow("Misc")

        PropertyGridControl1.CreateChildRow(gMisc, "Pocet", True)

        Dim gCeny As New CategoryRow("Ceny")
        gCeny.Properties.Caption = My.Resources.Resources.NastaveniaKategoriaCeny
        Dim gDPH As New CategoryRow("DPH")
        gDPH.Properties.Caption = My.Resources.Resources.NastaveniaParametreDPH
        Dim gDoklady As New CategoryRow("Doklady")
        gDoklady.Properties.Caption = My.Resources.Resources.NastaveniaKategoriaDoklady
        Dim gDokladyPolozky As New CategoryRow("Doklady - položky")
        gDokladyPolozky.Properties.Caption = My.Resources.Resources.NastaveniaparOasisSpecialneDokladyPolozky
        Dim gDokladyTlac As New CategoryRow("Doklady - tlač")
        gDokladyTlac.Properties.Caption = My.Resources.Resources.NastaveniaparOasisSpecialneDokladyTlac
        Dim gNav_Objednavky As New CategoryRow("Objednávky")
        gNav_Objednavky.Properties.Caption = My.Resources.Resources.MdiNavObjednavky
        Dim gPovinnePolia As New CategoryRow("Povinné polia")
        gPovinnePolia.Properties.Caption = My.Resources.Resources.NastaveniaparOasisSpecialnePovinnePolia
        Dim gSklad As New CategoryRow("Sklad")
        gSklad.Properties.Caption = My.Resources.Resources.NastaveniaparShopZlavySklad
        ' These two warehouse rows are added here, before the pallet, price and document sections;
        ' the remaining warehouse rows are added in the later Sklad section.
        PropertyGridControl1.CreateChildRow(gSklad, "EvidovatNakupy")
        PropertyGridControl1.CreateChildRow(gSklad, "NakupyPovolitNarusenie")
        Dim gShop As New CategoryRow("SHOP")
        ' Two statements on one line: the category is created and its caption is set from
        ' resources.
        Dim gSarze As New CategoryRow("Šarže") : gSarze.Properties.Caption = My.Resources.Resources.NastaveniaparOasisSpecialneSarze
        Dim gPrepojenia As New CategoryRow("Prepojenia")
        gPrepojenia.Properties.Caption = My.Resources.Resources.NastaveniaKategoriaPrepojenia
        Dim gOstatne As New CategoryRow("Ostatné")
        gOstatne.Properties.Caption = My.Resources.Resources.NastaveniaparOasisSpecialneOstatne

        'Palety a SSCC --------------------------------------------------------------------
        If NastaveniaOasisGlobal.AplikaciaDataEcoSun.DajViditelnost("FenrevelModulyPaletoveSSCC") Then
            ' Created only when the pallet/SSCC module is visible; this is why Validator and the
            ' editor handlers find no prefix row otherwise.
            Dim lCatPaletySscc As New CategoryRow("Palety a SSCC")
            Dim lrowSsccGs1Prefix As EditorRow = PropertyGridControl1.CreateChildRow(lCatPaletySscc, "SsccGs1Prefix", True)
            ' Gives the prefix row its own repository editor; ShownEditor only hooks keystroke
            ' filtering when that editor turns out to be a TextEdit.
            lrowSsccGs1Prefix.Properties.RowEdit = RepositoryItemSsccPrefix

            PropertyGridControl1.CreateChildRow(lCatPaletySscc, "SsccPrveCislo")

            ' The last used SSCC number is shown for information only and cannot be edited.
            Dim lrowSsccPosledneCislo = PropertyGridControl1.CreateChildRow(lCatPaletySscc, "SsccPosledneCislo", False)
            lrowSsccPosledneCislo.Properties.ReadOnly = True
        End If

        'Ceny --------------------------------------------------------------------
        If Not Licencie.Mini Then
            ' The whole price group is left out when Licencie.Mini is set.
            PropertyGridControl1.CreateChildRow(gCeny, "AktualizovatPrirazku", True)
            PropertyGridControl1.CreateChildRow(gCeny, "PonukatVzdyCenuIndZakCennika", False)
            PropertyGridControl1.CreateChildRow(gCeny, "PonukatVzdyCenuVseobecCennika", False)
            PropertyGridControl1.CreateChildRow(gCeny, "PovolitPocetMJ", False)
            PropertyGridControl1.CreateChildRow(gCeny, "PovolitAutomatPrecenIC", False)
            PropertyGridControl1.CreateChildRow(gCeny, "PrepocetPredajCenyPodlaKurzu", False)
        End If

        'DPH --------------------------------------------------------------------
        If ADE.PlatcaDPH Then

        End If

        'Doklady --------------------------------------------------------------------
        Dim rowZakazkyNaPolozkachN As EditorRow = PropertyGridControl1.CreateChildRow(gDoklady, "ZakazkyNaPolozkachN", True)
        ' Builds a combo box with images whose items come from the eZakazkyNaPolozkach enum, so
        ' the row offers enum choices instead of free input.
        Dim repozitaryZakazkyNaPolozkach As New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        EnumHelper.FillRepositoryImageComboBoxWithEnum(repozitaryZakazkyNaPolozkach, GetType(eZakazkyNaPolozkach))
        ' Adding the item to the grid's RepositoryItems puts it in the grid's repository before it
        ' is assigned to the row.
        PropertyGridControl1.RepositoryItems.Add(repozitaryZakazkyNaPolozkach)
        rowZakazkyNaPolozkachN.Properties.RowEdit = repozitaryZakazkyNaPolozkach
        ' The row is still created but made read-only when NastaveniaGlobal.Zakazky is off; the
        ' same rule applies to ZakazkyBilanciaNakladyZNakupu below.
        PropertyGridControl1.SetReadOnlyChildRow(gDoklady, "ZakazkyNaPolozkachN", Not NastaveniaGlobal.Zakazky)
        PropertyGridControl1.CreateChildRow(gDoklady, "PrenasatTextyNaDoklady", False)
        If Not Licencie.Mini Then
            PropertyGridControl1.CreateChildRow(gDoklady, "PanelOsobyNaDokladoch", False)
        End If
        PropertyGridControl1.CreateChildRow(gDoklady, "ZakazkyBilanciaNakladyZNakupu")
        PropertyGridControl1.SetReadOnlyChildRow(gDoklady, "ZakazkyBilanciaNakladyZNakupu", Not NastaveniaGlobal.Zakazky)
        If Not Licencie.Mini Then
            PropertyGridControl1.CreateChildRow(gDoklady, "NefiltrovatDokladyPodlaHS", False)
        End If
        PropertyGridControl1.CreateChildRow(gDoklady, "PovolitCtrlF8", False)
        If Not Licencie.Mini Then
            PropertyGridControl1.CreateChildRow(gDoklady, "PovolitOpravuZbernychDL", False)
            PropertyGridControl1.CreateChildRow(gDoklady, "AktualizovatCenyZFAnaZDL", False)
            PropertyGridControl1.CreateChildRow(gDoklady, "AktualizovatOrgZFAnaZDL", False)
            PropertyGridControl1.CreateChildRow(gDoklady, "VOkneGenerovaniaUpravovatTypZbernejFa")
            PropertyGridControl1.CreateChildRow(gDoklady, "PriGenerovaniZbernejFaJejSpravitVazbyNaObjDodakov")
        End If

        PropertyGridControl1.CreateChildRow(gDoklady, "NeotvaratKartyPriZmeneCeny", False)
        PropertyGridControl1.CreateChildRow(gDoklady, "PovolitZmenuZauctDphDokladov", False)
        PropertyGridControl1.CreateChildRow(gDoklady, "ImportovatZExceluVMJPV", False)
        ' Shown only when the Obvofen flag of the shared application data is set; the same flag
        ' controls the two Kat6 rows under mandatory fields.
        If ParentFormEcoSun.AplikaciaDataEcoSun.SpolocneAppData.Obvofen Then
            PropertyGridControl1.CreateChildRow(gDoklady, "NepouzivatSuvisiaceKarty", False)
        End If
        If Not Licencie.Mini Then
            PropertyGridControl1.CreateChildRow(gDoklady, "PrenesPriradenyDoZodpovedny", False)
        End If
        PropertyGridControl1.CreateChildRow(gDoklady, "KontrolaIcoIcDPHPredUlozenim", False)
        If ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyZapozicky Then
            PropertyGridControl1.CreateChildRow(gDoklady, "ZapozickyOtacatZnamienko", False)
        End If

        If Not Licencie.Mini Then PropertyGridControl1.CreateChildRow(gDoklady, "UmoznitZmenitMnozstvo", False)
        PropertyGridControl1.CreateChildRow(gDoklady, "PoUlozeniDokladuPrepocitatKarty", False)
        ' Each of these two rows depends on its own module flag in the global settings.
        If ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyViacnasobnePozicie Then PropertyGridControl1.CreateChildRow(gDoklady, "ZakazatZaporNaSkladovejPozicii")
        If ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyVyrCisla Then PropertyGridControl1.CreateChildRow(gDoklady, "VyrCisPovinne")

        If Not Licencie.Mini Then
            PropertyGridControl1.CreateChildRow(gDoklady, "NastavitDokladuHSOrganizacie")
            PropertyGridControl1.CreateChildRow(gDoklady, "PonechatPovodneOknoPriImportovaniPoloziek")
        End If

        PropertyGridControl1.CreateChildRow(gDoklady, "KopiaAktualnyDatum")
        PropertyGridControl1.CreateChildRow(gDoklady, "FiltrovatObjNaDoklad")
        PropertyGridControl1.CreateChildRow(gDoklady, "PrecislovatDokladyUhradeneCezShop")
        PropertyGridControl1.CreateChildRow(gDoklady, "OdoslatFakturyPoVygenerovani")
        PropertyGridControl1.CreateChildRow(gDoklady, "OdoslatVydajPoVygenerovaniZWebu")
        PropertyGridControl1.CreateChildRow(gDoklady, "UpozornitNaZmenuOrganizacieNaDokladoch")
        PropertyGridControl1.CreateChildRow(gDoklady, "GenerovatFVObjVybavena")
        PropertyGridControl1.CreateChildRow(gDoklady, "PriOdoslaniDokladuFunkciouSablonouMailuPridatPdfDokladuDoPrilohy")
        PropertyGridControl1.CreateChildRow(gDoklady, "AnalytickyUcetPreExport")
        PropertyGridControl1.CreateChildRow(gDoklady, "PonuknutPreddavkovuFakturu")

        'Doklady / položky --------------------------------------------------------------------
        PropertyGridControl1.CreateChildRow(gDokladyPolozky, "PovolDispStavDLD", True)
        PropertyGridControl1.CreateChildRow(gDokladyPolozky, "PovolOkamzityStavDLD", False)
        PropertyGridControl1.CreateChildRow(gDokladyPolozky, "HsNaPolozkachPE", False)
        PropertyGridControl1.CreateChildRow(gDokladyPolozky, "InventuraHromadneStav", False)
        PropertyGridControl1.CreateChildRow(gDokladyPolozky, "ZakazaneNahravaniePoloziekNaDokladeAkMaOrganizaciaNastavenyInvidualnyKredit", False)

        PropertyGridControl1.CreateChildRow(gDokladyPolozky, "TrieditPolozkyVzdyPodlaPoradia", False)
        PropertyGridControl1.CreateChildRow(gDokladyPolozky, "PridatPolozkuEanSkladVydaj", False)
        PropertyGridControl1.CreateChildRow(gDokladyPolozky, "NastavenieKurzoruNaCena", False)
        PropertyGridControl1.CreateChildRow(gDokladyPolozky, "BodkovaNaSkladovuZachovatCenu", False)
        PropertyGridControl1.CreateChildRow(gDokladyPolozky, "NeskladovaPolozkaZachovatCenu", False)
        PropertyGridControl1.CreateChildRow(gDokladyPolozky, "NeaktualizovatPoslednuNakupnuCenu", False)

        PropertyGridControl1.CreateChildRow(gDokladyPolozky, "OknoPriVydajiDoMinusu", False)
        PropertyGridControl1.CreateChildRow(gDokladyPolozky, "ZobrazovatStavyPredPohybom", False)
        If Not Licencie.Mini Then
            PropertyGridControl1.CreateChildRow(gDokladyPolozky, "VydajNadDispOkamStavUziv", False)
        End If
        PropertyGridControl1.CreateChildRow(gDokladyPolozky, "PovolitZmenuPolozkySoZlavou", False)
        If Not Licencie.Mini Then
            PropertyGridControl1.CreateChildRow(gDokladyPolozky, "PoZruseniNeponukatTOZlavu", False)
        End If
        PropertyGridControl1.CreateChildRow(gDokladyPolozky, "NeoznamujUplatnenieIndividZlavy", False)

        PropertyGridControl1.CreateChildRow(gDokladyPolozky, "ZrychleneNahravaniePoloziek", False)
        PropertyGridControl1.CreateChildRow(gDokladyPolozky, "ViacslovneVyhladavanieKariet", False)
        PropertyGridControl1.CreateChildRow(gDokladyPolozky, "VyhladavanieEANKatCislo", False)
        PropertyGridControl1.CreateChildRow(gDokladyPolozky, "VyhladavanieVsetkyKatCisla", False)
        PropertyGridControl1.CreateChildRow(gDokladyPolozky, "VyberKarietVlastneStlpce", False)
        PropertyGridControl1.CreateChildRow(gDokladyPolozky, "HromadnePridavaniePoloziek", False)

        'Doklady / tlač --------------------------------------------------------------------
        PropertyGridControl1.CreateChildRow(gDokladyTlac, "NeotacatAdresy", True)
        PropertyGridControl1.CreateChildRow(gDokladyTlac, "VystavilAktualnyUzivatel")
        PropertyGridControl1.CreateChildRow(gDokladyTlac, "OddeleneTextyPreDL")
        If Not Licencie.Mini Then
            PropertyGridControl1.CreateChildRow(gDokladyTlac, "CestaPreGenerovaniePDF")
            PropertyGridControl1.CreateChildRow(gDokladyTlac, "VypnutaTlacDoPdfNaPozadi")
            PropertyGridControl1.CreateChildRow(gDokladyTlac, "VytvorenePdfPridatDoPrilohDokladu")
        End If
        PropertyGridControl1.CreateChildRow(gDokladyTlac, "PouzitStarySposobPayNordeVio")

        'Objednávky--------------------------------------------------------------------
        PropertyGridControl1.CreateChildRow(gNav_Objednavky, "ExpediciaNaPolozkachOBJD", True)
        PropertyGridControl1.CreateChildRow(gNav_Objednavky, "ExpediciaNaPolozkachOBJV", False)
        PropertyGridControl1.CreateChildRow(gNav_Objednavky, "ZakazatZaporneMnozstvoNaOBJD", False)
        PropertyGridControl1.CreateChildRow(gNav_Objednavky, "IgnorovatFormuUhradyZOBJ", False)
        PropertyGridControl1.CreateChildRow(gNav_Objednavky, "IgnorovatZamknuteObdNaOBJ", False)
        PropertyGridControl1.CreateChildRow(gNav_Objednavky, "VybavitObjLenFA", False)
        PropertyGridControl1.CreateChildRow(gNav_Objednavky, "PoUlozeniObjPrepocitatKarty", False)
        PropertyGridControl1.CreateChildRow(gNav_Objednavky, "PriVybaveniObjVyraditPolSNulovymMnozstvom", False)
        PropertyGridControl1.CreateChildRow(gNav_Objednavky, "NeponukatNakupnuCenuNaOBJV", False)
        PropertyGridControl1.CreateChildRow(gNav_Objednavky, "ZakazVymazatObjAkJeZNejVygenerovanyDL", False)
        PropertyGridControl1.CreateChildRow(gNav_Objednavky, "PovolitNaObjdVyssiuZalohu", False)
        PropertyGridControl1.CreateChildRow(gNav_Objednavky, "ZaokruhlitPotrebneDodatNa01", False)
        PropertyGridControl1.CreateChildRow(gNav_Objednavky, "VypnutHlaskuZmenySadzbyDph25", False)
        PropertyGridControl1.CreateChildRow(gNav_Objednavky, "PriImporteZNevybavenychObjednavokNacitatVsetkyPolozky", False)
        ' Depends on a licence module rather than on Licencie.Mini.
        If ADE.Licencie.ModFenrevelTrvaleOBJ Then
            PropertyGridControl1.CreateChildRow(gNav_Objednavky, "PriAktualizaciiCienPorovnatSPlanomVyroby", False)
        End If
        PropertyGridControl1.CreateChildRow(gNav_Objednavky, "PriVytvaraniObjVystZObjDoslNaHlavnehoDodZobrazitVyberPoloziek")
        PropertyGridControl1.CreateChildRow(gNav_Objednavky, "PriVytvaraniObjVystZObjDoslNaHlavnehoDodZobrazitVyberPoloziekDefaultneZaskrtnutVsekyPol")
        PropertyGridControl1.CreateChildRow(gNav_Objednavky, "PriVytvaraniOBJVzOBJDPridatAjVybavenePolozky")
        PropertyGridControl1.CreateChildRow(gNav_Objednavky, "OtazkaObjdVybavitKorekciou", False)
        PropertyGridControl1.CreateChildRow(gNav_Objednavky, "OtazkaObjvVybavitKorekciou", False)

        'SHOP ---------------------------------------------------------------------
        PropertyGridControl1.CreateChildRow(gShop, "TlacDuplikatuPredaj", True)
        PropertyGridControl1.CreateChildRow(gShop, "TlacDuplikatuUhrada")
        PropertyGridControl1.CreateChildRow(gShop, "ParagonTlacitZlavy")
        PropertyGridControl1.CreateChildRow(gShop, "MaskaHmotnostQR")

        'Sklad --------------------------------------------------------------------
        PropertyGridControl1.CreateChildRow(gSklad, "CislaKarietNumericke", True)
        PropertyGridControl1.CreateChildRow(gSklad, "CislovanieNovychKarietPodlaSkladu")
        PropertyGridControl1.CreateChildRow(gSklad, "CislovanieNovychKarietNumericky")
        PropertyGridControl1.CreateChildRow(gSklad, "KopiaKartyAutomatickeCislo")
        PropertyGridControl1.CreateChildRow(gSklad, "ZapnutZvyrazneniePrijmuNaSklad")
        If Not Licencie.Mini Then
            PropertyGridControl1.CreateChildRow(gSklad, "NeviazaneMnozstevneZlavy")
            PropertyGridControl1.CreateChildRow(gSklad, "NeviazaneTovaroveSkupiny")
            PropertyGridControl1.CreateChildRow(gSklad, "MultiKategorieNaKartach")
            PropertyGridControl1.CreateChildRow(gSklad, "OznacovatUzlyVMultikategoriach")
            PropertyGridControl1.CreateChildRow(gSklad, "OznacovatVyssieUzlyVMultikategoriach")
            PropertyGridControl1.CreateChildRow(gSklad, "ZobrazovatVStromeMultikategorie")
        End If
        PropertyGridControl1.CreateChildRow(gSklad, "GridKarietVsetkySklady")
        ' Both variant rows appear only with the variants module.
        If ADE.Nastavenia.Global.FenrevelModulyVarianty Then
            PropertyGridControl1.CreateChildRow(gSklad, "GridKarietVyberVarianty")
            PropertyGridControl1.CreateChildRow(gSklad, "VariantyCisloOddelovac")
        End If
        PropertyGridControl1.CreateChildRow(gSklad, "NezobrazovatNeplatneKartyPriVybere")
        PropertyGridControl1.CreateChildRow(gSklad, "PovolitDuplicityEAN")
        PropertyGridControl1.CreateChildRow(gSklad, "KontrolovatDuplicituKatCisel")
        PropertyGridControl1.CreateChildRow(gSklad, "OznacPreceneneKarty")
        PropertyGridControl1.CreateChildRow(gSklad, "PredajNaKartachDniDozadu")
        If Not Licencie.Mini Then
            PropertyGridControl1.CreateChildRow(gSklad, "StarySposobPrepoctuKariet")
            PropertyGridControl1.CreateChildRow(gSklad, "CestaPreEditorHTML")
        End If
        If ADE.Nastavenia.Global.FenrevelModulyERP Then
            PropertyGridControl1.CreateChildRow(gSklad, "DuplicitaPLUVsetkySklady")
        End If
        PropertyGridControl1.CreateChildRow(gSklad, "PriKopiiKartyPreniestNakupneCeny")
        PropertyGridControl1.CreateChildRow(gSklad, "PrehladStavovPodlaAktDatumu")
        PropertyGridControl1.CreateChildRow(gSklad, "KontrolaDuplicitaNazovKatalog")
        PropertyGridControl1.CreateChildRow(gSklad, "SkladyPreZobrazenieStavuVGride")
        If Not Licencie.Mini Then
            PropertyGridControl1.CreateChildRow(gSklad, "PovolitKomisNaSkladovejKarte")
            ' Exists only without Licencie.Mini, so the related branch in RowChanged can only fire
            ' in that case.
            PropertyGridControl1.CreateChildRow(gSklad, "StavObaluPoPartnerochRozdelitAjPoPrevadzkach")
            PropertyGridControl1.CreateChildRow(gSklad, "DobaSledovaniaPohybovObalu")
            PropertyGridControl1.CreateChildRow(gSklad, "Import152KartySoZapStav")
        End If
        ' The rate row appears if either of the two modules is on.
        If ADE.Nastavenia.Global.FenrevelModulyBRILETOR OrElse ADE.Nastavenia.Global.FenrevelModulySpotrebnaDan Then
            PropertyGridControl1.CreateChildRow(gSklad, "SpotrebnaDanSadzba")
        End If
        PropertyGridControl1.CreateChildRow(gSklad, "NastavitPrehlad5NaVsetkyRoky")

        'Šarže
        If ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulySarze Then
            ' All batch rows depend on the batch module flag; without it the Šarže category gets
            ' no rows.
            PropertyGridControl1.CreateChildRow(gSarze, "TlacitSarzeVoVedlMJ", True)
            PropertyGridControl1.CreateChildRow(gSarze, "ZakazatZaporNaSkladeSarze")
            PropertyGridControl1.CreateChildRow(gSarze, "DoplnatSarzeVE")
            PropertyGridControl1.CreateChildRow(gSarze, "NeponukatSarzePoDatumeExpiraciePriPrijme")
            PropertyGridControl1.CreateChildRow(gSarze, "NeponukatSarzeSNulovymStavomPriVydaji")
        End If

        'Povinné polia ------------------------------------
        PropertyGridControl1.CreateChildRow(gPovinnePolia, "HSNaFakturacnychDokladoch", True)
        PropertyGridControl1.CreateChildRow(gPovinnePolia, "DopravaNaDokladochVE")
        PropertyGridControl1.CreateChildRow(gPovinnePolia, "DopravaNaDokladochODPFV")
        PropertyGridControl1.CreateChildRow(gPovinnePolia, "HSNaSkladovychDokladoch")
        PropertyGridControl1.CreateChildRow(gPovinnePolia, "HSNaCenovychPonukach")
        PropertyGridControl1.CreateChildRow(gPovinnePolia, "VSNaFakturachDoslych")
        PropertyGridControl1.CreateChildRow(gPovinnePolia, "VSOBJNaObjednavkachDoslych")
        PropertyGridControl1.CreateChildRow(gPovinnePolia, "DatumExpediciePolozkaODPFV")

        ' Same Obvofen condition as the document row NepouzivatSuvisiaceKarty.
        If ParentFormEcoSun.AplikaciaDataEcoSun.SpolocneAppData.Obvofen Then
            PropertyGridControl1.CreateChildRow(gPovinnePolia, "Kat6NaDokladochVE")
            PropertyGridControl1.CreateChildRow(gPovinnePolia, "Kat6NaDokladochODPFV")
        End If

        'Prepojenia --------------------------------------------------------
        PropertyGridControl1.CreateChildRow(gPrepojenia, "Ralvevio_oddelovatDesatinneMiestaBodkouNamiestoCiarkou", True)
        PropertyGridControl1.CreateChildRow(gPrepojenia, "Ralvevio_cestaPreExportImport")
        PropertyGridControl1.CreateChildRow(gPrepojenia, "Ralvevio_priExporteImporteZobrazovatOknoNaVyberCesty")
        PropertyGridControl1.CreateChildRow(gPrepojenia, "Ralvevio_cestaPreExportOdberatel")
        ' The EDI import and export rows appear only when the Velvovik flag is set.
        If ADE.SpolocneAppDataEcoSun.Velvovik Then
            PropertyGridControl1.CreateChildRow(gPrepojenia, "Edi_cestaPreImport")
            PropertyGridControl1.CreateChildRow(gPrepojenia, "Edi_kodTypuDokladuPreImportObj")
            PropertyGridControl1.CreateChildRow(gPrepojenia, "Edi_cisloSkladuPreImportPoloziekObj")
            PropertyGridControl1.CreateChildRow(gPrepojenia, "Edi_cestaPreExport")
        End If
        PropertyGridControl1.CreateChildRow(gPrepojenia, "Mrp_cestaPreImport")
        PropertyGridControl1.CreateChildRow(gPrepojenia, "Mrp_kodTypuObjVystavenejPreImport")
        PropertyGridControl1.CreateChildRow(gPrepojenia, "PrikazNaUhraduSHAR")
        ' The two import settings appear only when the Pelmevex flag is set.
        If ADE.SpolocneAppDataEcoSun.Pelmevex Then
            PropertyGridControl1.CreateChildRow(gPrepojenia, "Pelnolor_urlPreImportKariet")
            PropertyGridControl1.CreateChildRow(gPrepojenia, "Pelnolor_oidOrg_PreImportKariet")
        End If

        'Ostatné ------------------------------------------------------------------
        PropertyGridControl1.CreateChildRow(gOstatne, "Reklamacia", True)
        PropertyGridControl1.CreateChildRow(gOstatne, "HotovostVpp")
        PropertyGridControl1.CreateChildRow(gOstatne, "PridatNazovVlastnejOrganizacieDoPrikazovNaUhradu")
        PropertyGridControl1.CreateChildRow(gOstatne, "NeponukatVytvoritZapocetPriDobropiseTarchopise")
        PropertyGridControl1.CreateChildRow(gOstatne, "NastavitPriznakUPriNulovomPredpise")
        PropertyGridControl1.CreateChildRow(gOstatne, "ZjednoduseneRozvozy")
    End Sub

    ''' <summary>
    ''' Reacts only to value changes, not to other kinds of row change, and compares field names
    ''' case-insensitively. The two fields are checked with separate Ifs.
    ''' </summary>
    Private Sub PropertyGridControl1_RowChanged(sender As Object, e As RowChangedEventArgs) Handles PropertyGridControl1.RowChanged

        If e.ChangeType = RowChangeTypeEnum.Value Then
            Dim lNovaHodnota As Object = e.Properties.Value

            '**************************************************************************************** KATALOG ****************************************************************************
            If e.Properties.FieldName = "CislaKarietNumericke" Then
                ' Only switching the setting on does any work; switching it off leaves the stored
                ' data unchanged.
                If CBool(lNovaHodnota) Then
                    Using uow As New UnitOfWorkEcoSun(ADE)
                        ' Firebird is always accepted, while SQL Server must be version 2012 or
                        ' later because the query below uses TRY_CONVERT, which older versions
                        ' lack. Otherwise nothing is done and no message is shown.
                        If ADE.SQLEngine = eSQLEngineType.Firebird OrElse (ADE.SQLEngine = eSQLEngineType.MSSQLServer AndAlso SqlDataHelper.DajVerziuRokMsSqlServera(uow, True) >= 2012) Then
                            ' The conversion only runs when Info.Yn returns True for the resource
                            ' prompt.
                            If Info.Yn(My.Resources.Resources.NastaveniaparOasisSpecialneSkopirovatExistujuceCislaKatalogovDoNovehoNumerickehoStlpca) Then
                                Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor
                                ' "<rok>" is a placeholder in the table name, replaced for each
                                ' year in the loop below.
                                Dim sqlQuery As String = "", lPodlaROKu As String = "<rok>"

                                Select Case ADE.SQLEngine
                                    Case eSQLEngineType.Firebird
                                        ' Copies Cislo into CisloNumDec only for rows whose Cislo
                                        ' consists of digits alone; other rows keep their current
                                        ' CisloNumDec.
                                        sqlQuery = $"UPDATE tKatalog_{lPodlaROKu} SET CisloNumDec = Cislo WHERE Cislo REGEXP '^[0-9]+$'"
                                    Case eSQLEngineType.MSSQLServer
                                        ' Unlike the Firebird query, this one updates every row.
                                        ' Any character other than a digit, dot or minus gives
                                        ' NULL, and TRY_CONVERT gives NULL instead of an error for
                                        ' text that is not a number. "00123" becomes 123, "12.50"
                                        ' stays 12.50, "A-15" becomes NULL, and "1-2" passes
                                        ' PATINDEX but still ends as NULL.
                                        sqlQuery = $"UPDATE tKatalog_{lPodlaROKu} SET CisloNumDec = CASE WHEN PATINDEX('%[^0-9.-]%', Cislo) > 0 THEN NULL
                                                                                                        ELSE TRY_CONVERT(money, REPLACE(Cislo, ',', '.')) END;"
                                End Select
                                ' Guards the loop in case no engine branch filled the query.
                                If sqlQuery.IsNotEmpty Then

                                    ' Each accounting year has its own tKatalog_<year name> table,
                                    ' so the query is run once per year, newest first. Years
                                    ' flagged BezDatFENREVEL are skipped.
                                    Dim lcitaciaVsetkychRokov = From rokD In uow.Query(Of tUctovnyRok)() Where Not rokD.BezDatFENREVEL Order By rokD.Nazov Descending Select rokD.Nazov

                                    For Each lrokVsetkyDesc In lcitaciaVsetkychRokov
                                        ' A year named X turns tKatalog_<rok> into tKatalog_X, so
                                        ' each statement touches only that year's table.
                                        Dim sqlQueryLen1RokQuery As String = sqlQuery.Replace(lPodlaROKu, lrokVsetkyDesc)
                                        uow.ExecuteNonQuery(sqlQueryLen1RokQuery)
                                    Next
                                End If
                            End If
                        End If
                    End Using
                    ' Restores the normal cursor after the unit of work is disposed; it also runs
                    ' when the prompt was declined or the engine check failed.
                    Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
                End If
            End If
            If e.Properties.FieldName = "StavObaluPoPartnerochRozdelitAjPoPrevadzkach" Then
                ' Unlike the catalogue branch, this runs for both directions of the change, and
                ' only when Info.Yn returns True.
                If Info.Yn(My.Resources.NastaveniaparOasisSpecialneSpustitFunkciuPrepoctuStavuObalov) Then
                    Using uow As New UnitOfWorkEcoSun(ADE)
                        ' The new Boolean value is taken from the row so the bridge call receives
                        ' the setting as just chosen, not as previously stored.
                        Dim lNovaHodnota2 As Boolean = CBool(lNovaHodnota)
                        ' Calls bridge option 45 with a nested tuple as helper object: ADE, True,
                        ' and an inner pair of True and the new value.
                        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(Nothing, 45, New Fw.Win.MostikParams() With {.PomocnyObjekt = Tuple.Create(ADE, True, Tuple.Create(True, lNovaHodnota2))})
                    End Using
                End If
            End If

        End If

    End Sub

End Class
