' Runs the FENREVEL year transfer from a source year (RokZ) into a target year (RokDo), either
' from this form or through the shared SpravPrevodKarietAPrepocetStavov. On Load the form forces,
' clears, locks or disables its checkboxes according to the target year's initialization state,
' the user's access right and the global module settings. CreateRocnaObjekt copies the checkbox
' states into a RocnaUzavierkaFenrevel, and the overridden steps then call its transfer methods.
' Purchases are prepared in SpustiSql before the base SQL runs and are carried over last in
' SpustiDalsiePrepocty. Under Option Compare Text, string "=" ignores case, so "abc" equals "ABC"
' in the year check of the String overload.
Option Compare Text

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Year-end closing window for the FENREVEL module. It chooses which parts are carried from RokZ into
''' RokDo and hands the choices to a RocnaUzavierkaFenrevel.
''' </summary>
Public Class FormRocnaOasis
    Inherits ObneDor.EcoSun.Win.FormRocna

    ''' <summary>
    ''' Ties this form to the FENREVEL module type.
    ''' </summary>
    Public Overrides Property ModulLock As ObneDor.Fw.Base.eAplikaciaTyp = eAplikaciaTyp.FENREVEL

    ''' <summary>
    ''' Typed view of oRocna that SpustiSql and SpustiDalsiePrepocty use to reach the FENREVEL
    ''' transfer steps.
    ''' </summary>
    Private ReadOnly Property lRocnaEcoSunFenrevel As RocnaUzavierkaFenrevel
        Get
            ' CreateRocnaObjekt always builds a RocnaUzavierkaFenrevel, so this cast holds for objects
            ' made by this form. Any other type in oRocna makes DirectCast throw.
            Return DirectCast(oRocna, RocnaUzavierkaFenrevel)
        End Get
    End Property

    ''' <summary>
    ''' A missing target year reads as Neinicializovane, so the form treats it as a first-time
    ''' initialization. This value sets the label prefixes, the Load locks and InicializaciaRoka on
    ''' the transfer object.
    ''' </summary>
    Protected Overrides ReadOnly Property Inicializovat As eInicializaciaRoka
        Get
            If AppRokDo Is Nothing Then Return eInicializaciaRoka.Neinicializovane
            Return AppRokDo.InicializaciaFENREVEL
        End Get
    End Property
    ''' <summary>
    ''' A missing target year counts as not closed.
    ''' </summary>
    Protected Overrides ReadOnly Property UzavretyRokDo As Boolean
        Get
            If AppRokDo Is Nothing Then Return False
            Return AppRokDo.UzavretyFENREVEL
        End Get
    End Property
    ''' <summary>
    ''' A missing source year counts as not closed.
    ''' </summary>
    Protected Overrides ReadOnly Property UzavretyRokZ As Boolean
        Get
            If AppRokZ Is Nothing Then Return False
            Return AppRokZ.UzavretyFENREVEL
        End Get
    End Property
    ''' <summary>
    ''' The right is read again on every access. Load locks all options when it is Nepovolene.
    ''' </summary>
    Protected Overrides ReadOnly Property OpravenieAktualizaciaRoka As ePristup
        Get
            Return Me.AplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_AktualizaciaRoka")
        End Get
    End Property

    ''' <summary>
    ''' Only this constructor calls InitProperties, and it must do so after InitializeComponent
    ''' because it reads the designer controls. The other two constructors leave the base control
    ''' references and label prefixes unset.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lRocnaSposob As eRocnaSposob)
        MyBase.New(lAplikaciaWin, lRocnaSposob)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.InitProperties()
    End Sub

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' The designer controls are handed to the base fields before MyBase.InitProperties, so the
    ''' base sees them. Each run adds another prefix to the labels, so this must run once per form.
    ''' For example, an uninitialized target year turns the cards label into "Inicializácia "
    ''' followed by its designer text.
    ''' </summary>
    Public Overrides Sub InitProperties()
        pBCheckEditClose = BCheckEditClose
        pBSimpleButtonZrus = BSimpleButton1
        pBSimpleButtonOK = BSimpleButton2
        pBMemoEditImport = BMemoEditImport
        pBSimpleButton4 = BSimpleButton4
        pBLabelControl1 = BLabelControl1

        MyBase.InitProperties()

        Dim lIni As String = "Aktualizácia "
        If Inicializovat = eInicializaciaRoka.Neinicializovane Then lIni = "Inicializácia "

        ' The Rallevik wording change runs before the prefix is added, and only when the target
        ' year is already initialized.
        If Me.AplikaciaData.SpolocneAppData.Rallevik AndAlso Not (Inicializovat = eInicializaciaRoka.Neinicializovane) Then
            BCheckEditOBJ.Text = BCheckEditOBJ.Text.Replace("nevybavených", "nevybavených a prenesených")
            BCheckEditVP.Text = BCheckEditVP.Text.Replace("nevybavených", "nevybavených a prenesených")
        End If

        BCheckEditKarty.Text = lIni & BCheckEditKarty.Text
        BCheckEditStavyNenulove.Text = lIni & BCheckEditStavyNenulove.Text
        BCheckEditOBJ.Text = lIni & BCheckEditOBJ.Text
        ' The CP label also shows the source year after a space.
        BCheckEditCP.Text = lIni & BCheckEditCP.Text & " " & RokZ
        BCheckEditVP.Text = lIni & BCheckEditVP.Text
        BCheckEditLenZmeny.Checked = True

    End Sub

    ''' <summary>
    ''' The constructor takes the target data first and the source data second. PrenasatNakupy is
    ''' True when either the cards or the nonzero-balances option is checked. With both unchecked,
    ''' PripravPrenosNakupov and PrenesNakupy run with it False.
    ''' </summary>
    Protected Overrides Function CreateRocnaObjekt(lAplikaciaDataDo As Fw.Data.AplikaciaData, lAplikaciaDataZ As Fw.Data.AplikaciaData) As RocnaUzavierkaBase
        Dim lRocnaTmp As New RocnaUzavierkaFenrevel(lAplikaciaDataDo, lAplikaciaDataZ, RokZ, RokDo)
        lRocnaTmp.PociatocneStavyKartyNenulovystav = CType(BCheckEditStavyNenulove, Fw.Win.bCheckEdit).Checked
        lRocnaTmp.LenZmenene = CType(BCheckEditLenZmeny, Fw.Win.bCheckEdit).Checked
        lRocnaTmp.NeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju = CType(BCheckEditNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju, Fw.Win.bCheckEdit).Checked
        lRocnaTmp.NeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty = CType(BCheckEditNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty, Fw.Win.bCheckEdit).Checked
        lRocnaTmp.InicializaciaRoka = Inicializovat
        lRocnaTmp.PrenasatNakupy = Me.BCheckEditKarty.Checked OrElse Me.BCheckEditStavyNenulove.Checked
        Return lRocnaTmp
    End Function

    Public Overrides Sub PripravSqlInsert()
        MyBase.PripravSqlInsert()
    End Sub
    Public Overrides Sub PripravSqlUpdate()
        MyBase.PripravSqlUpdate()
    End Sub

    ''' <summary>
    ''' PripravPrenosNakupov must run before the base SQL, and PrenesNakupy in SpustiDalsiePrepocty
    ''' relies on it. Both are skipped when lenLog is True, but the audit entry is written either
    ''' way.
    ''' </summary>
    Public Overrides Sub SpustiSql(lenLog As Boolean)
        If Not lenLog Then
            lRocnaEcoSunFenrevel.PripravPrenosNakupov()
        End If
        ZapisDoAuditLog()
        MyBase.SpustiSql(lenLog)
    End Sub

    ''' <summary>
    ''' poznamka starts empty and is passed to DoplnZoznamZmien once for each of seven options in a
    ''' fixed order. Its final content becomes the note of one "Funkcia" log entry that names both
    ''' years.
    ''' </summary>
    Private Sub ZapisDoAuditLog()
        Dim poznamka As String = ""
        DoplnZoznamZmien(poznamka, BCheckEditKarty)
        DoplnZoznamZmien(poznamka, BCheckEditStavyNenulove)
        DoplnZoznamZmien(poznamka, BCheckEditOBJ)
        DoplnZoznamZmien(poznamka, BCheckEditCP)
        DoplnZoznamZmien(poznamka, BCheckEditVP)
        DoplnZoznamZmien(poznamka, BCheckEditPrepocet)
        DoplnZoznamZmien(poznamka, BCheckEditLenZmeny)
        DataSpolFun.ZapisLog(
            AplikaciaData,
            "Funkcia",
            "Ročná OASIS",
            $"Spustená aktualizácia roka OASIS z {RokZ} do {RokDo}",
            poznamka,
            Nothing
        )
    End Sub

    ''' <summary>
    ''' The base work runs first. PrenesPlatidla runs on every non-log pass, orders, price offers
    ''' and production orders follow their checkboxes, and PrenesNakupy runs last so the earlier
    ''' transfers are in place.
    ''' </summary>
    Public Overrides Sub SpustiDalsiePrepocty(ByVal lenLog As Boolean)
        MyBase.SpustiDalsiePrepocty(lenLog)
        If Not lenLog Then
            lRocnaEcoSunFenrevel.PrenesPlatidla()
            If CType(BCheckEditOBJ, Fw.Win.bCheckEdit).Checked Then lRocnaEcoSunFenrevel.PrenesObjednavky()
            If CType(BCheckEditCP, Fw.Win.bCheckEdit).Checked Then lRocnaEcoSunFenrevel.PrenesCenovePonuky()
            If CType(BCheckEditVP, Fw.Win.bCheckEdit).Checked Then lRocnaEcoSunFenrevel.PrenesVyrobnePrikazy()
            lRocnaEcoSunFenrevel.PrenesNakupy()
        End If
    End Sub

    ''' <summary>
    ''' Nothing here runs when lenLog is True. The closing is marked done before any recalculation.
    ''' </summary>
    Public Overrides Sub PrepoctyPo(ByVal lenLog As Boolean, ByVal lAplikaciaDataDo As AplikaciaDataEcosun)
        MyBase.PrepoctyPo(lenLog, lAplikaciaDataDo)

        If lenLog Then Return

        OznacUzavierkuAkoHotovu()

        ' The module-specific recalculations follow the target year's settings, not the source
        ' year's, and all of them also need the recalculation option.
        If CType(BCheckEditPrepocet, bCheckEdit).Checked Then
            uPanelGridKarta.PrepocetVsetky2(lAplikaciaDataDo, CType(BCheckEditLenZmeny, Fw.Win.bCheckEdit).Checked, Nothing)

            If lAplikaciaDataDo.Nastavenia.Global.FenrevelModulyObaly Then uPanelGridKarta.PrepocetSaldoObalov(lAplikaciaDataDo, True, Nothing)
            If lAplikaciaDataDo.Nastavenia.Global.FenrevelModulyZapozicky Then uPanelGridKarta.PrepocetVsetkyZakazky(lAplikaciaDataDo)
            If lAplikaciaDataDo.Nastavenia.Global.FenrevelModulyVyroba Then uPanelGridKarta.PrepocetVyrobnePrikazy(lAplikaciaDataDo)
            If lAplikaciaDataDo.Nastavenia.Global.FenrevelModulySarze Then uPanelGridKarta.PrepocetSarze(lAplikaciaDataDo)
            If lAplikaciaDataDo.Nastavenia.Global.FenrevelModulyViacnasobnePozicie Then uPanelGridKarta.PrepocetPozicie(lAplikaciaDataDo)

        End If

        ' Production orders are recalculated whenever the VP option is checked, whether or not the
        ' recalculation option is.
        If CType(BCheckEditVP, bCheckEdit).Checked Then uPanelGridKarta.PrepocetVyrobnePrikazy(lAplikaciaDataDo)

    End Sub

    ''' <summary>
    ''' Only moves Neinicializovane to Inicializovane and commits that change. Any other state is
    ''' left alone and nothing is committed.
    ''' </summary>
    Protected Overrides Sub AktualizujUctRok(ByVal UctRokHladaj As tUctovnyRok)
        If UctRokHladaj.InicializaciaFENREVEL = eInicializaciaRoka.Neinicializovane Then
            UctRokHladaj.InicializaciaFENREVEL = eInicializaciaRoka.Inicializovane
            UctRokHladaj.Uow.CommitChanges()
        End If
    End Sub

    ''' <summary>
    ''' The DesignMode guard keeps the designer from reading year data. Because the condition uses
    ''' Or, both parts are always evaluated.
    ''' </summary>
    Private Sub FormRocnaOasis_Load(sender As Object, e As EventArgs) Handles Me.Load
        If DesignMode Then Return

        ' With an undefined state or no access, every option is cleared and locked, so the run
        ' transfers nothing optional.
        If Inicializovat = eInicializaciaRoka.Nedefinovane Or OpravenieAktualizaciaRoka = ePristup.Nepovolene Then
            BCheckEditKarty.Checked = False
            CType(BCheckEditNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju, Fw.Win.bCheckEdit).Checked = False
            CType(BCheckEditNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty, Fw.Win.bCheckEdit).Checked = False
            BCheckEditStavyNenulove.Checked = False
            BCheckEditPrepocet.Checked = False
            BCheckEditOBJ.Checked = False
            BCheckEditCP.Checked = False

            BCheckEditKarty.ReadOnly = True
            CType(BCheckEditNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju, Fw.Win.bCheckEdit).ReadOnly = True
            CType(BCheckEditNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty, Fw.Win.bCheckEdit).ReadOnly = True
            BCheckEditStavyNenulove.ReadOnly = True
            BCheckEditPrepocet.ReadOnly = True
            BCheckEditOBJ.ReadOnly = True
            BCheckEditCP.ReadOnly = True
            BCheckEditVP.ReadOnly = True

            BCheckEditVP.Checked = False
        ElseIf Inicializovat = eInicializaciaRoka.Neinicializovane Then
            BCheckEditKarty.ReadOnly = True
            BCheckEditKarty.Checked = True

            CType(BCheckEditNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju, Fw.Win.bCheckEdit).ReadOnly = True
            CType(BCheckEditNeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju, Fw.Win.bCheckEdit).Checked = False
            CType(BCheckEditNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty, Fw.Win.bCheckEdit).ReadOnly = True
            CType(BCheckEditNeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty, Fw.Win.bCheckEdit).Checked = False

            BCheckEditStavyNenulove.ReadOnly = True
            BCheckEditStavyNenulove.Checked = True
            BCheckEditPrepocet.ReadOnly = True
            BCheckEditPrepocet.Checked = True
            BCheckEditOBJ.ReadOnly = True
            BCheckEditOBJ.Checked = True
            BCheckEditCP.ReadOnly = True
            BCheckEditCP.Checked = True
            BCheckEditVP.ReadOnly = True
            BCheckEditVP.Checked = True
        End If

        ' These module checks run after both branches and can turn off options that a first-time
        ' initialization forced on. OBJ is disabled only when both the Obj and PF modules are off.
        If Not NastGlobal.FenrevelModulyObj And Not NastGlobal.FenrevelModulyPF Then
            BCheckEditOBJ.Checked = False
            BCheckEditOBJ.Enabled = False
        End If
        If Not NastGlobal.FenrevelModulyCPCD Then
            BCheckEditCP.Checked = False
            BCheckEditCP.Enabled = False
        End If
        If Not NastGlobal.FenrevelModulyVyroba Then
            BCheckEditVP.Checked = False
            BCheckEditVP.Enabled = False
        End If

        ' For a non-calendar year found in HlavneRoky, the year of its end date is used. Otherwise
        ' the year name goes through CInt, so it must then be numeric.
        If NastGlobal.Uow.AplikaciaData.SpolocneAppData.Rallevik AndAlso Not (Inicializovat = eInicializaciaRoka.Neinicializovane) Then
            Dim oRokZ As AppRok = Nothing
            Dim oRokDo As AppRok = Nothing
            Dim lRokOdExcel As Integer
            Dim lRokDoExcel As Integer

            If NastGlobal.Uow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(RokZ, oRokZ) AndAlso Not oRokZ.JeKalendarny Then
                lRokOdExcel = oRokZ.RokuKoniec.Year
            Else
                lRokOdExcel = CInt(RokZ)
            End If

            If NastGlobal.Uow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(RokDo, oRokDo) AndAlso Not oRokDo.JeKalendarny Then
                lRokDoExcel = oRokDo.RokuKoniec.Year
            Else
                lRokDoExcel = CInt(RokDo)
            End If

            ' Example: calendar years 2022 to 2023 give 2022 < 2023 and 2023 < 2024, so cards and
            ' nonzero balances are cleared and locked. From 2023 onward they stay as set.
            If lRokOdExcel < 2023 AndAlso lRokDoExcel < 2024 Then
                Me.BCheckEditKarty.Checked = False
                Me.BCheckEditStavyNenulove.Checked = False
                Me.BCheckEditKarty.ReadOnly = True
                Me.BCheckEditStavyNenulove.ReadOnly = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' Re-reads the global settings on every call through the AplikaciaDataEcosun cast. The cast
    ''' throws if AplikaciaData is another type.
    ''' </summary>
    Private Function NastGlobal() As tNastaveniaEcoSunGlobal
        Return CType(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global
    End Function

    ''' <summary>
    ''' ano is True when the target year already holds any document type, catalog, store or card.
    ''' The text is returned in every case. The queries use their own unit of work, which Using
    ''' disposes.
    ''' </summary>
    Protected Overrides Function VyhovujeAppDataCielovehoRokuReverznejUzavierke(ADE As AplikaciaDataEcosun) As (ano As Boolean, text As String)

        Dim result = MyBase.VyhovujeAppDataCielovehoRokuReverznejUzavierke(ADE)

        Using lUOW As New UnitOfWorkEcoSun(ADE)
            Dim tabulkyAKey As New List(Of Boolean)
            tabulkyAKey.Add(New XPQuery(Of tDokladTyp)(lUOW).Select(Function(f) f).Any)
            tabulkyAKey.Add(New XPQuery(Of tKatalog)(lUOW).Select(Function(f) f).Any)
            tabulkyAKey.Add(New XPQuery(Of tSklad)(lUOW).Select(Function(f) f).Any)
            tabulkyAKey.Add(New XPQuery(Of tKarta)(lUOW).Select(Function(f) f).Any)
            Return (tabulkyAKey.Any(Function(k) k), $"V roku {ADE.Rok} už existujú záznamy.")
        End Using

    End Function


    ''' <summary>
    ''' Carries cards and opening balances into another year outside the form, with fixed options.
    ''' Both years must exist with FENREVEL data, and they must differ.
    ''' </summary>
    Public Shared Sub SpravPrevodKarietAPrepocetStavov(pADE As ObneDor.EcoSun.Data.AplikaciaDataEcosun, pUow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun, pRokZ As Integer, pRokDo As Integer)

        ' Shared prefix for every refusal message in this method.
        Dim lText As String = "Nie je možné aktualizovať počiatočné stavy v nasledujúcom roku aktuálne naskladnenými"

        ' The source and target years must differ. Equal years are refused with a message and
        ' nothing runs.
        If pRokZ = pRokDo Then
            Fw.Win.Info.Zakaz($"{lText} - nastavené roky: {pRokZ} -> {pRokDo}")
            Return
        End If

        ' A year qualifies when an accounting year with that start-date year has FENREVEL data. If
        ' none does, the user gets a message and Nothing is returned.
        Dim nac As New Func(Of Integer, AplikaciaDataEcosun)(
            Function(rok As Integer) As AplikaciaDataEcosun
                If (From r In New XPQuery(Of tUctovnyRok)(pUow)
                    Where r.Zaciatok.Year = rok AndAlso Not r.BezDatFENREVEL
                    Select r).Any Then Return DatoveFunkcieEcosun.VytvorAppDataPodlaRoka(pADE, rok, eAplikaciaTyp.FENREVEL)

                Fw.Win.Info.Zakaz($"{lText} - rok {rok} neexistuje")
                Return Nothing
            End Function)

        ' The source year is loaded and checked first. If it is missing, the target year is never
        ' looked up.
        Dim pADE_Source As AplikaciaDataEcosun = nac(pRokZ)
        If pADE_Source Is Nothing Then Return

        Dim pADE_Target As AplikaciaDataEcosun = nac(pRokDo)
        If pADE_Target Is Nothing Then Return

        ' Set for the whole run and reset only after the final recalculation.
        RocnaUzavierkaBase.prebiehaUzavierka = True

        ' Target data comes first, as in CreateRocnaObjekt. The fixed options are nonzero
        ' balances, changed items only, no exclusions, and an initialized year, so the run is an
        ' update.
        Dim Rocna As New RocnaUzavierkaFenrevel(pADE_Target, pADE_Source, pRokZ.ToString, pRokDo.ToString)
        Rocna.PociatocneStavyKartyNenulovystav = True
        Rocna.LenZmenene = True
        Rocna.NeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju = False
        Rocna.NeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty = False
        Rocna.InicializaciaRoka = eInicializaciaRoka.Inicializovane

        ' Progress and log handlers are attached before processing and removed after PrenesNakupy.
        AddHandler Rocna.ImportPriebehEvent, AddressOf InformujPriImporte

        sRocna = Rocna

        AddHandler Rocna.ImportLog, AddressOf ImportLogIbaTxt
        ' Cards are recalculated before initialization. PripravPrenosNakupov precedes
        ' SpustiSqlRocne and PrenesNakupy follows it, the same pairing as SpustiSql and
        ' SpustiDalsiePrepocty in the form.
        Rocna.SpracujRocne(RocnaUzavierkaBase.eRocnaRezim.PrepocetKariet)
        Rocna.SpracujRocne(RocnaUzavierkaBase.eRocnaRezim.Inicializacia)
        Rocna.PripravPrenosNakupov()
        Rocna.SpustiSqlRocne()
        Rocna.PrenesNakupy()
        RemoveHandler Rocna.ImportPriebehEvent, AddressOf InformujPriImporte
        RemoveHandler Rocna.ImportLog, AddressOf ImportLogIbaTxt

        Rocna.Dispose()


        ' Rocna.LenZmenene is read after Dispose and is True, as set above.
        uPanelGridKarta.PrepocetVsetky2(pADE_Target, Rocna.LenZmenene, Nothing)
        RocnaUzavierkaBase.prebiehaUzavierka = False

    End Sub

    ''' <summary>
    ''' Same steps as the Integer overload, except that years are matched on tUctovnyRok.Nazov
    ''' instead of the start-date year.
    ''' </summary>
    Public Shared Sub SpravPrevodKarietAPrepocetStavov(pADE As ObneDor.EcoSun.Data.AplikaciaDataEcosun, pUow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun, pRokZ As String, pRokDo As String)

        Dim lText As String = "Nie je možné aktualizovať počiatočné stavy v nasledujúcom roku aktuálne naskladnenými"

        ' Under Option Compare Text this equality ignores case.
        If pRokZ = pRokDo Then
            Fw.Win.Info.Zakaz($"{lText} - nastavené roky: {pRokZ} -> {pRokDo}")
            Return
        End If

        Dim nac As New Func(Of String, AplikaciaDataEcosun)(
            Function(rok As String) As AplikaciaDataEcosun
                ' The year name must match Nazov exactly and the year must not be marked
                ' BezDatFENREVEL.
                If (From r In New XPQuery(Of tUctovnyRok)(pUow)
                    Where r.Nazov = rok AndAlso Not r.BezDatFENREVEL
                    Select r).Any Then Return DatoveFunkcieEcosun.VytvorAppDataPodlaRoka(pADE, rok, eAplikaciaTyp.FENREVEL)

                Fw.Win.Info.Zakaz($"{lText} - rok {rok} neexistuje")
                Return Nothing
            End Function)

        Dim pADE_Source As AplikaciaDataEcosun = nac(pRokZ)
        If pADE_Source Is Nothing Then Return

        Dim pADE_Target As AplikaciaDataEcosun = nac(pRokDo)
        If pADE_Target Is Nothing Then Return

        RocnaUzavierkaBase.prebiehaUzavierka = True

        ' The year names are passed as given, without conversion.
        Dim Rocna As New RocnaUzavierkaFenrevel(pADE_Target, pADE_Source, pRokZ, pRokDo)
        Rocna.PociatocneStavyKartyNenulovystav = True
        Rocna.LenZmenene = True
        Rocna.NeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju = False
        Rocna.NeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty = False
        Rocna.InicializaciaRoka = eInicializaciaRoka.Inicializovane

        AddHandler Rocna.ImportPriebehEvent, AddressOf InformujPriImporte

        sRocna = Rocna

        AddHandler Rocna.ImportLog, AddressOf ImportLogIbaTxt
        Rocna.SpracujRocne(RocnaUzavierkaBase.eRocnaRezim.PrepocetKariet)
        Rocna.SpracujRocne(RocnaUzavierkaBase.eRocnaRezim.Inicializacia)
        Rocna.PripravPrenosNakupov()
        Rocna.SpustiSqlRocne()
        Rocna.PrenesNakupy()
        RemoveHandler Rocna.ImportPriebehEvent, AddressOf InformujPriImporte
        RemoveHandler Rocna.ImportLog, AddressOf ImportLogIbaTxt

        Rocna.Dispose()


        ' The final full recalculation runs on the target year only.
        uPanelGridKarta.PrepocetVsetky2(pADE_Target, Rocna.LenZmenene, Nothing)
        RocnaUzavierkaBase.prebiehaUzavierka = False

    End Sub

End Class

End Namespace
