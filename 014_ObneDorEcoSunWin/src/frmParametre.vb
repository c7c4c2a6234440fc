' Runs the EcoSun settings window: it builds a tree of settings pages, picks the page to open
' first, and saves or discards the EcoSun and framework settings together. Every constructor
' except the parameterless one calls InitPoStarte, whose StartParam fills the shared
' ParamParEcoSun with the licences, own organisation and read-only flag before the base class and
' the pages read them. OK runs a fixed chain: page validation, Microsoft 365 mail checks, the SMS
' gateway draft, licence-to-module switches, both saves, the key check and any data conversion a
' licence change requires. Cancel discards both settings stores, and closing the form in either
' case clears the shared Platnost value and the SMS draft. Option Compare Text makes string
' comparisons here ignore case, including the Select Case on salary item codes.
Option Compare Text

Imports System.IO.Compression
Imports DevExpress.Data.Filtering
Imports DevExpress.Spreadsheet.Utils
Imports DevExpress.XtraBars
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class frmParametre

    Inherits ParametreBase
    ''' <summary>
    ''' Stays False unless a constructor with lReadOnlyMod sets it. When True, OK is disabled on
    ''' load, cmdOK_Click returns at once and PripravSmsBranu refuses a gateway draft, so nothing
    ''' can be saved from this window. Cancel still discards. StartParam copies the value into
    ''' pParamParEcoSun for the pages.
    ''' </summary>
    Private ReadOnlyMod As Boolean = False

    ''' <summary>
    ''' Skips InitPoStarte, so StartParam never runs here and pParamParEcoSun stays unset.
    ''' cmdOK_Click copes with that through the ?. on pParamParEcoSun, but PreverLicencie reads
    ''' pParamParEcoSun directly.
    ''' </summary>
    Sub New()
        InitializeComponent()
        ' cmdOK has no Handles clause, so each constructor attaches the handler itself. A new
        ' constructor without this AddHandler would leave OK doing nothing.
        AddHandler cmdOK.Click, AddressOf cmdOK_Click
    End Sub

    ''' <summary>
    ''' Basic constructor with application context. ReadOnlyMod keeps its False default, so the
    ''' window opens fully editable.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        ' StartParam runs through InitPoStarte after InitializeComponent, so the designer controls
        ' exist by the time the parameter object and base setup are built.
        InitPoStarte()
        AddHandler cmdOK.Click, AddressOf cmdOK_Click
    End Sub

    ''' <summary>
    ''' Chooses the page shown first. The base setup and NacitajObnovene run before the choice.
    ''' PoslednePouzitePocasBehu then serves as a node Index from VytvorZoznamNastaveni.
    ''' </summary>
    Public Overrides Sub SetNastaveniePoStarte()
        MyBase.SetNastaveniePoStarte()
        NacitajObnovene()

        ' 0 means no page was used during this run, so the fallback is Index 1, the root
        ' application node. Example: 0 gives 1, and 128 reopens the global e-mail page registered
        ' with Index 128.
        If PoslednePouzitePocasBehu = 0 Then
            NastaveniePoStarte = 1
        Else
            NastaveniePoStarte = PoslednePouzitePocasBehu
        End If
    End Sub

    ''' <summary>
    ''' Keeps StartParam, which reads AplikaciaDataEcoSun licences and global settings, from running
    ''' while the form is shown in design mode.
    ''' </summary>
    Private Sub InitPoStarte()
        If Not Systemove.IsDesignMode Then
            StartParam()
        End If
    End Sub

    ''' <summary>
    ''' Constructor for a window opened with the lZUzivatelov flag passed to the base.
    ''' PripravSmsBranu refuses SMS gateway saves whenever ZUzivatelov is set.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lZUzivatelov As Boolean, ByVal lReadOnlyMod As Boolean)
        MyBase.New(lAplikaciaWin, lZUzivatelov)
        InitializeComponent()
        ' ReadOnlyMod must be assigned before InitPoStarte, because StartParam copies it into
        ' pParamParEcoSun. With the two lines swapped, the pages would receive False even for a
        ' read-only window.
        ReadOnlyMod = lReadOnlyMod
        InitPoStarte()
        AddHandler cmdOK.Click, AddressOf cmdOK_Click
    End Sub
    ''' <summary>
    ''' Constructor that hands the base the name of the setting to make active. The read-only flag
    ''' is again set before StartParam copies it.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal AktivneNastavenieNazov As String, ByVal lReadOnlyMod As Boolean)
        MyBase.New(lAplikaciaWin, AktivneNastavenieNazov)
        InitializeComponent()
        ReadOnlyMod = lReadOnlyMod
        InitPoStarte()
        AddHandler cmdOK.Click, AddressOf cmdOK_Click
    End Sub
    ''' <summary>
    ''' Opens the window on a given page. The base receives only the application context, and Index
    ''' takes the same numbers as the struTree Index values, e.g. 1371 for the SMS gateway page.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal Index As Integer, ByVal lReadOnlyMod As Boolean)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        ReadOnlyMod = lReadOnlyMod
        InitPoStarte()
        ' Written after InitPoStarte, so the caller's Index is the last start page value set by
        ' this constructor.
        NastaveniePoStarte = Index
        AddHandler cmdOK.Click, AddressOf cmdOK_Click
    End Sub

    ''' <summary>
    ''' Cancel: both settings stores drop their pending edits, EcoSun first and then framework.
    ''' VYPINATKO is cleared, the opposite of OK. The key check gets False where OK passes True, and
    ''' DemoInfo on the main form gets the same arguments as on OK.
    ''' </summary>
    Private Sub cmdZrusit_Click(sender As Object, e As EventArgs) Handles cmdZrusit.Click
        VYPINATKO = False
        AplikaciaDataEcoSun.Nastavenia.ZahoditZmeny(AplikaciaDataEcoSun)
        AplikaciaData.NastaveniaFw.ZahoditZmeny()
        lText_XML.OverSpravnostKluca(False)
        AplikaciaWin.MainForm.DemoInfo(True, False)
        Close()
    End Sub

    ''' <summary>
    ''' OK (joined by AddHandler in each constructor): the open page must validate, Microsoft 365 mail
    ''' settings must be complete and an edited SMS gateway draft valid; the licences are applied to the
    ''' module switches, the EcoSun and framework settings are saved, the conversions a licence change
    ''' needs run, and the window closes (VYPINATKO: the closing checks the licences again).
    ''' </summary>
    Private Sub cmdOK_Click(sender As Object, e As EventArgs)
        ' Read-only mode returns before any check and leaves the window open. The button is also
        ' disabled on load, so this guards calls made while it is enabled.
        If ReadOnlyMod Then Return
        ' When AktualneParametre is set and its Validator fails, OK stops with the window open and
        ' nothing saved. When AktualneParametre is Nothing, the check is skipped.
        If AktualneParametre IsNot Nothing AndAlso Not AktualneParametre.Validator() Then Return
        ' Mail checks run before anything is written, so a missing Microsoft 365 field leaves both
        ' settings stores unsaved and the window open for correction.
        If Not ParametreMicrosoft365SuValidne() Then
            Info.Vystraha("Pre odosielanie cez Microsoft 365 vyplňte Client ID, Client Secret, e-mail odosielateľa a Tenant ID.")
            Return
        End If
        ' The ?. yields Nothing when pParamParEcoSun was never built. PripravSmsBranu then returns
        ' True and the SMS steps below are skipped.
        Dim lNavrh As SmsBulkGateNavrh = pParamParEcoSun?.NavrhSmsBrany
        Dim lSmsHodnoty As SmsBulkGateNastavenia = Nothing
        ' lSmsHodnoty comes back Nothing when there is no changed draft. A False result, for a
        ' refused or invalid draft, stops OK before any save.
        If Not PripravSmsBranu(lNavrh, lSmsHodnoty) Then Return
        ' The gateway values go into Global before Ulozit below, so they are written in the same
        ' save as every other EcoSun setting.
        If lSmsHodnoty IsNot Nothing Then SmsBulkGateUlozisko.Prirad(AplikaciaDataEcoSun.Nastavenia.Global, lSmsHodnoty)

        ' From here on nothing returns early: switches, both saves, the key check, the conversion
        ' and closing follow in this order.
        VYPINATKO = True
        ' Licence switches are applied before Ulozit, so module switches changed in Global are
        ' stored with the rest. apl is passed as Nothing with bezhlasky True.
        PreverLicencie(True, Nothing)
        AplikaciaDataEcoSun.Nastavenia.Ulozit(AplikaciaDataEcoSun)
        AplikaciaData.NastaveniaFw.Ulozit()
        ' The draft is refreshed from the stored Global values only after both saves, and only
        ' when this click produced gateway values.
        If lSmsHodnoty IsNot Nothing Then lNavrh.ObnovPoUlozeni(AplikaciaDataEcoSun.Nastavenia.Global)
        ' The key check runs after both saves and receives True. Cancel passes False instead.
        lText_XML.OverSpravnostKluca(True)
        ' Runs after the licence state is saved. It does nothing unless the licence change flag is
        ' set, and OK requests both yearly and multi-year conversions.
        prevrCiTrebaKonverziu(eRocneKonverzie.AjRocneAjNadrocne)
        AplikaciaWin.MainForm.DemoInfo(True, False)
        Close()
    End Sub

    ''' <summary>
    ''' Maps licence flags onto the module switches in Global through zmenVypinac. Each call gives
    ''' it a condition, the Global switch and the application's App licence flag. The base check
    ''' runs first. The branches form one ElseIf chain, so each call applies one application block.
    ''' With apl Nothing, as OK passes it, the first condition already holds, so the CRM block is
    ''' the one applied.
    ''' </summary>
    Public Overrides Function PreverLicencie(bezhlasky As Boolean, apl As eAplikaciaTyp) As Boolean
        MyBase.PreverLicencie(bezhlasky, apl)

        ' lLicencie is the licence object StartParam stored from AplikaciaDataEcoSun.Licencie, so
        ' this method needs StartParam to have run. Nove24 and Mini are read through Licencie, not
        ' through lLicencie.
        Dim lLicencie = pParamParEcoSun.lNastaveniaLicencie
        Dim lGlobal = AplikaciaDataEcoSun.Nastavenia.Global

        ' Or evaluates both comparisons. Inside, Nove24 makes every CRM condition True. Without
        ' Nove24, each switch follows its own ModCrm flag, and every call also passes AppCrm.
        If apl = eAplikaciaTyp.aplCRM Or apl = Nothing Then
            zmenVypinac(Licencie.Nove24 OrElse lLicencie.ModCrmPrevadzky, lGlobal.CrmModulyPrevadzky, lLicencie.AppCrm)
            zmenVypinac(Licencie.Nove24 OrElse lLicencie.ModCrmOsoby, lGlobal.CrmModulyOsoby, lLicencie.AppCrm)
            zmenVypinac(Licencie.Nove24 OrElse lLicencie.ModCrmProjekty, lGlobal.CrmModulyProjekty, lLicencie.AppCrm)
            zmenVypinac(Licencie.Nove24 OrElse lLicencie.ModCrmDokumenty, lGlobal.CrmModulyDokumenty, lLicencie.AppCrm)
            zmenVypinac(Licencie.Nove24 OrElse lLicencie.ModCrmServisnePripady, lGlobal.CrmModulyServisnePripady, lLicencie.AppCrm)
            zmenVypinac(Licencie.Nove24 OrElse lLicencie.ModCrmObchodnePripady, lGlobal.CrmModulyObchodnePripady, lLicencie.AppCrm)
            zmenVypinac(Licencie.Nove24 OrElse lLicencie.ModCrmSpravy, lGlobal.CrmModulySpravy, lLicencie.AppCrm)
            zmenVypinac(Licencie.Nove24 OrElse lLicencie.ModCrmUlohy, lGlobal.CrmModulyUlohy, lLicencie.AppCrm)
            zmenVypinac(Licencie.Nove24 OrElse lLicencie.ModCrmListovaPost, lGlobal.CrmModulyListovaPosta, lLicencie.AppCrm)
            zmenVypinac(Licencie.Nove24 OrElse lLicencie.ModCrmMailing, lGlobal.CrmModulyMailingy, lLicencie.AppCrm)
            ' Contact numbers follow ModCrmListovaPost, the same flag as letter post. The
            ' non-Nove24 PRO list does the same with ModProListovaPost.
            zmenVypinac(Licencie.Nove24 OrElse lLicencie.ModCrmListovaPost, lGlobal.CrmModulyKontaktneCisla, lLicencie.AppCrm)
            zmenVypinac(Licencie.Nove24 OrElse lLicencie.ModCrmKalendar, lGlobal.CrmModulyKalendar, lLicencie.AppCrm)
            zmenVypinac(Licencie.Nove24 OrElse lLicencie.ModCrmCentrum, lGlobal.CrmModulyCentrum, lLicencie.AppCrm)
            zmenVypinac(Licencie.Nove24 OrElse lLicencie.ModCrmZariadenia, lGlobal.CrmModulyZariadenia, lLicencie.AppCrm)

        ElseIf apl = eAplikaciaTyp.aplBI Or apl = Nothing Then
            zmenVypinac(Licencie.Nove24 OrElse lLicencie.ModBIPrehlady, lGlobal.BIModulyPrehlady, lLicencie.AppBI)

        ElseIf apl = eAplikaciaTyp.aplFENREVEL Or apl = Nothing Then
            ' Invoices follow the same pattern as CRM: Nove24 alone is enough, otherwise
            ' ModFENREVELFaktury decides.
            zmenVypinac(Licencie.Nove24 OrElse lLicencie.ModFENREVELFaktury, lGlobal.FenrevelModulyFaktury, lLicencie.AppFENREVEL)
            ' Not (Not Nove24 OrElse Mini) equals Nove24 AndAlso Not Mini. So Nove24 without Mini
            ' grants individual price lists. Nove24 with Mini, or no Nove24, leaves the
            ' ModFENREVELIndCennik flag alone to decide.
            zmenVypinac(Not (Not Licencie.Nove24 OrElse Licencie.Mini) OrElse lLicencie.ModFENREVELIndCennik, lGlobal.FenrevelModulyIndCenn, lLicencie.AppFENREVEL)
            ' AndAlso binds tighter than OrElse, so this reads ModFENREVELVyroba OrElse (Nove24 AndAlso
            ' ModFenrevelVyrobaRozsirena). Extended production under Nove24 therefore also turns on the
            ' basic production switch.
            zmenVypinac(lLicencie.ModFENREVELVyroba OrElse Licencie.Nove24 AndAlso lLicencie.ModFenrevelVyrobaRozsirena, lGlobal.FenrevelModulyVyroba, lLicencie.AppFENREVEL)

            ' Same licence rule as for individual price lists: Nove24 without Mini grants serial
            ' numbers, otherwise ModFENREVELVyrCisla decides.
            zmenVypinac(Not (Not Licencie.Nove24 OrElse Licencie.Mini) OrElse lLicencie.ModFENREVELVyrCisla, lGlobal.FenrevelModulyVyrCisla, lLicencie.AppFENREVEL)
            ' Loans follow only their own flag, have no Nove24 override, and are set whether or
            ' not Nove24 holds.
            zmenVypinac(lLicencie.ModFENREVELZapozicky, lGlobal.FenrevelModulyZapozicky, lLicencie.AppFENREVEL)
            ' Every switch in this block is set only under Nove24. Without Nove24, these switches
            ' keep whatever value Global already holds.
            If Licencie.Nove24 Then
                ' Variants and batches each follow their own flag with no other grant.
                zmenVypinac(lLicencie.ModFENREVELVarianty, lGlobal.FenrevelModulyVarianty, lLicencie.AppFENREVEL)
                zmenVypinac(lLicencie.ModFENREVELSarze, lGlobal.FenrevelModulySarze, lLicencie.AppFENREVEL)
                ' Every carrier integration, from GLS through Calririo, follows the single
                ' ModFENREVELPrepravy flag.
                zmenVypinac(lLicencie.ModFENREVELPrepravy, lGlobal.FenrevelModulyGLS, lLicencie.AppFENREVEL)
                zmenVypinac(lLicencie.ModFENREVELPrepravy, lGlobal.FenrevelModulyUPS, lLicencie.AppFENREVEL)
                zmenVypinac(lLicencie.ModFENREVELPrepravy, lGlobal.FenrevelModulySPS, lLicencie.AppFENREVEL)
                zmenVypinac(lLicencie.ModFENREVELPrepravy, lGlobal.FenrevelModulyDPD, lLicencie.AppFENREVEL)
                zmenVypinac(lLicencie.ModFENREVELPrepravy, lGlobal.FenrevelModulySDS, lLicencie.AppFENREVEL)
                zmenVypinac(lLicencie.ModFENREVELPrepravy, lGlobal.FenrevelModuly123kurier, lLicencie.AppFENREVEL)
                zmenVypinac(lLicencie.ModFENREVELPrepravy, lGlobal.FenrevelModulyPacketa, lLicencie.AppFENREVEL)

                zmenVypinac(lLicencie.ModFENREVELPrepravy, lGlobal.FenrevelModulyCalririo, lLicencie.AppFENREVEL)
                ' The Moas switch follows ModOASMODO, which does not share the ModFENREVEL prefix,
                ' yet it is still paired with AppFENREVEL.
                zmenVypinac(lLicencie.ModOASMODO, lGlobal.FenrevelModulyMoas, lLicencie.AppFENREVEL)
                zmenVypinac(lLicencie.ModFENREVELViacSkladPozicie, lGlobal.FenrevelModulyViacnasobnePozicie, lLicencie.AppFENREVEL)
                zmenVypinac(lLicencie.ModFENREVELRozvozy, lGlobal.FenrevelModulyRozvozy, lLicencie.AppFENREVEL)
                zmenVypinac(lLicencie.ModFENREVELParametre, lGlobal.FenrevelModulyParametre, lLicencie.AppFENREVEL)
                ' Extended production gets its own switch here and also feeds the basic production
                ' condition above. Under Nove24, one licence flag can therefore turn on both
                ' switches.
                zmenVypinac(lLicencie.ModFenrevelVyrobaRozsirena, lGlobal.FenrevelModulyRozsirenaVyroba, lLicencie.AppFENREVEL)
                zmenVypinac(lLicencie.ModFenrevelTrvaleOBJ, lGlobal.FenrevelModulyTrvaleOBJ, lLicencie.AppFENREVEL)
                zmenVypinac(lLicencie.ModFenrevelImportDocuX, lGlobal.FenrevelModulyImportDocuX, lLicencie.AppFENREVEL)
                zmenVypinac(lLicencie.ModFenrevelBRILETOR, lGlobal.FenrevelModulyBRILETOR, lLicencie.AppFENREVEL)
            End If

        ElseIf apl = eAplikaciaTyp.aplPRO Or apl = Nothing Then
            ' Under Nove24, eight core switches get a fixed True condition. Projects, service
            ' cases, business cases, tasks, centre, orders and complaints follow ModProProcesy.
            ' Devices and contracts follow ModProZmluvy.
            If Licencie.Nove24 Then
                zmenVypinac(True, lGlobal.ProModulyPrevadzky, lLicencie.AppPro)
                zmenVypinac(True, lGlobal.ProModulyOsoby, lLicencie.AppPro)
                zmenVypinac(lLicencie.ModProProcesy, lGlobal.ProModulyProjekty, lLicencie.AppPro)
                zmenVypinac(True, lGlobal.ProModulyDokumenty, lLicencie.AppPro)
                zmenVypinac(lLicencie.ModProProcesy, lGlobal.ProModulyServisnePripady, lLicencie.AppPro)
                zmenVypinac(lLicencie.ModProProcesy, lGlobal.ProModulyObchodnePripady, lLicencie.AppPro)
                zmenVypinac(True, lGlobal.ProModulySpravy, lLicencie.AppPro)
                zmenVypinac(lLicencie.ModProProcesy, lGlobal.ProModulyUlohy, lLicencie.AppPro)
                zmenVypinac(True, lGlobal.ProModulyListovaPosta, lLicencie.AppPro)
                zmenVypinac(True, lGlobal.ProModulyMailingy, lLicencie.AppPro)
                zmenVypinac(True, lGlobal.ProModulyKontaktneCisla, lLicencie.AppPro)
                zmenVypinac(True, lGlobal.ProModulyKalendar, lLicencie.AppPro)
                zmenVypinac(lLicencie.ModProProcesy, lGlobal.ProModulyCentrum, lLicencie.AppPro)
                ' Devices follow the contracts flag here, not a devices flag as in the non-Nove24
                ' list.
                zmenVypinac(lLicencie.ModProZmluvy, lGlobal.ProModulyZariadenia, lLicencie.AppPro)
                zmenVypinac(lLicencie.ModProProcesy, lGlobal.ProModulyZakazky, lLicencie.AppPro)
                zmenVypinac(lLicencie.ModProProcesy, lGlobal.ProModulyReklamacie, lLicencie.AppPro)
                zmenVypinac(lLicencie.ModProSchvalovanie, lGlobal.ProModulySchvalovanie, lLicencie.AppPro)
                zmenVypinac(lLicencie.ModProOOPP, lGlobal.ProModulyOOPP, lLicencie.AppPro)
                zmenVypinac(lLicencie.ModProSkolenia, lGlobal.ProModulySkolenia, lLicencie.AppPro)
                ' Certificates follow ModProSkolenia, the training flag, so one licence controls
                ' both switches.
                zmenVypinac(lLicencie.ModProSkolenia, lGlobal.ProModulyOsvedcenia, lLicencie.AppPro)
                zmenVypinac(lLicencie.ModProZmluvy, lGlobal.ProModulyZmluvy, lLicencie.AppPro)
                ' The DocuX import switch follows ModProVytazovanie.
                zmenVypinac(lLicencie.ModProVytazovanie, lGlobal.ProModulyImportDocuX, lLicencie.AppPro)
            Else
                ' Without Nove24, each switch follows its own ModPro flag. Reklamacie, OOPP,
                ' Skolenia, Osvedcenia, Zmluvy and ImportDocuX are not in this list and keep their
                ' current values.
                zmenVypinac(lLicencie.ModProPrevadzky, lGlobal.ProModulyPrevadzky, lLicencie.AppPro)
                zmenVypinac(lLicencie.ModProOsoby, lGlobal.ProModulyOsoby, lLicencie.AppPro)
                zmenVypinac(lLicencie.ModProProjekty, lGlobal.ProModulyProjekty, lLicencie.AppPro)
                zmenVypinac(lLicencie.ModProDokumenty, lGlobal.ProModulyDokumenty, lLicencie.AppPro)
                zmenVypinac(lLicencie.ModProServisnePripady, lGlobal.ProModulyServisnePripady, lLicencie.AppPro)
                zmenVypinac(lLicencie.ModProObchodnePripady, lGlobal.ProModulyObchodnePripady, lLicencie.AppPro)
                zmenVypinac(lLicencie.ModProSpravy, lGlobal.ProModulySpravy, lLicencie.AppPro)
                zmenVypinac(lLicencie.ModProUlohy, lGlobal.ProModulyUlohy, lLicencie.AppPro)
                zmenVypinac(lLicencie.ModProListovaPost, lGlobal.ProModulyListovaPosta, lLicencie.AppPro)
                zmenVypinac(lLicencie.ModProMailing, lGlobal.ProModulyMailingy, lLicencie.AppPro)
                zmenVypinac(lLicencie.ModProListovaPost, lGlobal.ProModulyKontaktneCisla, lLicencie.AppPro)
                zmenVypinac(lLicencie.ModProKalendar, lGlobal.ProModulyKalendar, lLicencie.AppPro)
                zmenVypinac(lLicencie.ModProCentrum, lGlobal.ProModulyCentrum, lLicencie.AppPro)
                zmenVypinac(lLicencie.ModProZariadenia, lGlobal.ProModulyZariadenia, lLicencie.AppPro)
                zmenVypinac(lLicencie.ModProZakazky, lGlobal.ProModulyZakazky, lLicencie.AppPro)
                zmenVypinac(lLicencie.ModProSchvalovanie, lGlobal.ProModulySchvalovanie, lLicencie.AppPro)
            End If

        ElseIf apl = eAplikaciaTyp.aplVTZ Or apl = Nothing Then
            ' The VTZ block sets five CRM switches to True directly, without zmenVypinac or any
            ' licence condition. This method never switches them back off.
            lGlobal.CrmModulyUlohy = True
            lGlobal.CrmModulyKalendar = True
            lGlobal.CrmModulyPrevadzky = True
            lGlobal.CrmModulyOsoby = True
            lGlobal.CrmModulyKontaktneCisla = True

            ' As in CRM, Nove24 alone opens each VTZ module. Otherwise its own ModVtz flag
            ' decides, paired with AppVtz.
            zmenVypinac(Licencie.Nove24 OrElse lLicencie.ModVtzPrehliadky, lGlobal.VtzModulyPrehliadky, lLicencie.AppVtz)
            zmenVypinac(Licencie.Nove24 OrElse lLicencie.ModVtzPoruchy, lGlobal.VtzModulyPoruchy, lLicencie.AppVtz)
            zmenVypinac(Licencie.Nove24 OrElse lLicencie.ModVtzMerania, lGlobal.VtzModulyMerania, lLicencie.AppVtz)
            zmenVypinac(Licencie.Nove24 OrElse lLicencie.ModVtzNedostatky, lGlobal.VtzModulyNedostatky, lLicencie.AppVtz)
            zmenVypinac(Licencie.Nove24 OrElse lLicencie.ModVtzRevizneSpravy, lGlobal.VtzModulyRevizneSpravy, lLicencie.AppVtz)
            zmenVypinac(Licencie.Nove24 OrElse lLicencie.ModVtzSkolenia, lGlobal.VtzModulySkolenia, lLicencie.AppVtz)

        ElseIf apl = eAplikaciaTyp.aplUTZ Or apl = Nothing Then
            ' The UTZ block sets the same five CRM switches directly as the VTZ block.
            lGlobal.CrmModulyUlohy = True
            lGlobal.CrmModulyKalendar = True
            lGlobal.CrmModulyPrevadzky = True
            lGlobal.CrmModulyOsoby = True
            lGlobal.CrmModulyKontaktneCisla = True

            ' Unlike VTZ, UTZ has no Nove24 override: inspections and faults each follow only
            ' their own ModUtz flag.
            zmenVypinac(lLicencie.ModUtzPrehliadky, lGlobal.UtzModulyPrehliadky, lLicencie.AppUtz)
            zmenVypinac(lLicencie.ModUtzPoruchy, lGlobal.UtzModulyPoruchy, lLicencie.AppUtz)
        End If

        If Not lLicencie.AppVtz And Not lLicencie.AppUtz And Not lLicencie.AppEsc And Not lLicencie.AppCrm And Not lLicencie.AppPam And Not lLicencie.AppBI Then
            If Not bezhlasky Then
            End If
        End If

        ' True is returned on every path, so a caller cannot tell from the result which
        ' applications are licensed.
        Return True

    End Function

    ''' <summary>
    ''' Turns a changed SMS gateway draft into values for Global. On True with pHodnoty set, OK
    ''' applies and saves them. On True with pHodnoty Nothing, there is nothing to save. On False,
    ''' OK stops.
    ''' </summary>
    Private Function PripravSmsBranu(pNavrh As SmsBulkGateNavrh, ByRef pHodnoty As SmsBulkGateNastavenia) As Boolean
        ' A missing draft, or one the user did not change, is no error: True is returned and
        ' pHodnoty is left as passed, which is Nothing from OK.
        If pNavrh Is Nothing OrElse Not pNavrh.Zmeneny Then Return True

        ' A draft save is refused in read-only mode, when ZUzivatelov or Prezerac is set, and when
        ' JePre reports that the draft does not belong to this application data. The user sees a
        ' prohibition message, and OK stops before saving.
        If ReadOnlyMod OrElse ZUzivatelov OrElse Prezerac OrElse Not pNavrh.JePre(AplikaciaDataEcoSun) Then
            Info.Zakaz("Nastavenie SMS brány sa v aktuálnom režime nedá uložiť.")
            Return False
        End If

        Try
            ' VytvorNastavenie builds the values from the draft. An ArgumentException is shown as
            ' a warning with its own message and leads to False. Other exception types are not
            ' caught here.
            pHodnoty = pNavrh.VytvorNastavenie()
            Return True
        Catch ex As ArgumentException
            Info.Vystraha(ex.Message)
        End Try

        ' Reached only after an ArgumentException, so an invalid draft keeps the window open for
        ' correction.
        Return False
    End Function

    ''' <summary>
    ''' Checks three groups of Microsoft 365 fields: global web mail, the user's own mail and the
    ''' user's system mail. A group is checked only when its mode value is 5, and then it needs all
    ''' four fields. The first incomplete group makes the result False.
    ''' </summary>
    Private Function ParametreMicrosoft365SuValidne() As Boolean
        ' Any global WebMailySposob other than 5 skips this group entirely.
        If AplikaciaDataEcoSun.Nastavenia.Global.WebMailySposob = 5 Then
            ' IsNullOrEmpty treats Nothing and an empty string alike, while a value of spaces
            ' passes. Example: mode 5 with an empty tenant ID returns False, and OK shows the
            ' fill-in warning.
            If String.IsNullOrEmpty(AplikaciaDataEcoSun.Nastavenia.Global.Microsoft365ClientId) _
                   OrElse String.IsNullOrEmpty(AplikaciaDataEcoSun.Nastavenia.Global.Microsoft365ClientSecret) _
                   OrElse String.IsNullOrEmpty(AplikaciaDataEcoSun.Nastavenia.Global.Microsoft365SenderEmail) _
                   OrElse String.IsNullOrEmpty(AplikaciaDataEcoSun.Nastavenia.Global.Microsoft365TenantId) Then

                Return False
            End If
        End If

        ' The user's own fields are checked only when a current parameter set with user settings
        ' exists, SpolocneMailNastavenie is False and the user's own mode is 5. With the shared
        ' mail setting, these fields are not required.
        If AktualneParametre IsNot Nothing AndAlso
           AktualneParametre.NastaveniaUzivatel IsNot Nothing AndAlso
           Not AktualneParametre.NastaveniaUzivatel.SpolocneMailNastavenie AndAlso
           AktualneParametre.NastaveniaUzivatel.MailySposob = 5 Then

            If String.IsNullOrEmpty(AktualneParametre.NastaveniaUzivatel.Microsoft365ClientId) _
               OrElse String.IsNullOrEmpty(AktualneParametre.NastaveniaUzivatel.Microsoft365ClientSecret) _
               OrElse String.IsNullOrEmpty(AktualneParametre.NastaveniaUzivatel.Microsoft365SenderEmail) _
               OrElse String.IsNullOrEmpty(AktualneParametre.NastaveniaUzivatel.Microsoft365TenantId) Then

                Return False
            End If
        End If

        ' The system fields, the ones with the Sys suffix, are checked whether or not
        ' SpolocneMailNastavenie is set, whenever MailySposobSys is 5.
        If AktualneParametre.NastaveniaUzivatel IsNot Nothing AndAlso
           AktualneParametre.NastaveniaUzivatel.MailySposobSys = 5 Then

            If String.IsNullOrEmpty(AktualneParametre.NastaveniaUzivatel.Microsoft365ClientIdSys) _
               OrElse String.IsNullOrEmpty(AktualneParametre.NastaveniaUzivatel.Microsoft365ClientSecretSys) _
               OrElse String.IsNullOrEmpty(AktualneParametre.NastaveniaUzivatel.Microsoft365SenderEmailSys) _
               OrElse String.IsNullOrEmpty(AktualneParametre.NastaveniaUzivatel.Microsoft365TenantIdSys) Then

                Return False
            End If
        End If

        ' All groups are either complete or not in mode 5.
        Return True
    End Function


    ''' <summary>
    ''' Renames the M002 and M005 salary item definitions valid in the working period. in_DruhZmeny
    ''' picks the naming pair. All work happens in one UnitOfWorkEcoSun, and nothing reaches the
    ''' database before CommitChanges at the end.
    ''' </summary>
    Private Sub ZmenMzdovePolozky(in_DruhZmeny As Integer)
        Using lUnikpoadce = New UnitOfWorkEcoSun(AplikaciaData)
            ' dtl is the first day of the working period. With AppRok.Rok R and Obdobie 3, it is 1
            ' March of year R. An Obdobie outside 1 to 12 makes the Date constructor throw.
            Dim dtl As New Date(AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie, 1)

            Dim lZoznam As New List(Of Object)

            Dim Q1 As New XPQuery(Of tDefiniciaMzdovaPolozka)(lUnikpoadce)
            ' Only definitions already in force by dtl qualify. A version starting after the
            ' period's first day is ignored.
            Dim Q1a = From a In Q1 Where a.Kod = "M002" _
                And a.PlatnostOd <= dtl

            ' Projecting to Kod and PlatnostOd, sorting newest first and taking one gives the
            ' version in force at dtl. Example: versions from January and February of R, with dtl
            ' in March, give the February one.
            Dim Q1b = From a In Q1a.Select(Function(a) New With {.Kod = a.Kod, .PlatnostOd = a.PlatnostOd}).OrderByDescending(Function(b) b.PlatnostOd) Take 1

            ' A code with no definition on or before dtl is left out of lZoznam and so is not
            ' renamed.
            If Q1b.Count > 0 Then
                lZoznam.Add(Q1b(0))
            End If

            Dim Q2 As New XPQuery(Of tDefiniciaMzdovaPolozka)(lUnikpoadce)
            ' M005 is resolved exactly like M002, with its own query and the same Take 1 rule.
            Dim Q2a = From a In Q2 Where a.Kod = "M005" _
                    And a.PlatnostOd <= dtl

            Dim Q2b = From a In Q2a.Select(Function(a) New With {.Kod = a.Kod, .PlatnostOd = a.PlatnostOd}).OrderByDescending(Function(b) b.PlatnostOd) Take 1

            If Q2b.Count > 0 Then
                lZoznam.Add(Q2b(0))
            End If


            ' lZoznam holds anonymous objects typed as Object, so a.Kod and a.PlatnostOd are
            ' resolved late, at run time.
            For Each a In lZoznam
                ' The projection carries no persistent object, so the full definition is looked up
                ' again by its Kod and PlatnostOd within the same unit of work.
                Dim lMzdovaPolozka = lUnikpoadce.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse("Kod=? And PlatnostOd=? ", a.Kod, a.PlatnostOd))

                ' in_DruhZmeny 1 gives the Základná mzda and Osobné ohodnotenie names. Any other
                ' value, not only 2, gives Tarifný plat and Osobný príplatok. Name and description
                ' always get the same text.
                If in_DruhZmeny = 1 Then
                    Select Case a.Kod
                        Case "M002"
                            lMzdovaPolozka.Nazov = "Základná mzda"
                            lMzdovaPolozka.Popis = "Základná mzda"
                        Case "M005"
                            lMzdovaPolozka.Nazov = "Osobné ohodnotenie"
                            lMzdovaPolozka.Popis = "Osobné ohodnotenie"
                    End Select
                Else
                    Select Case a.Kod
                        Case "M002"
                            lMzdovaPolozka.Nazov = "Tarifný plat"
                            lMzdovaPolozka.Popis = "Tarifný plat"
                        Case "M005"
                            lMzdovaPolozka.Nazov = "Osobný príplatok"
                            lMzdovaPolozka.Popis = "Osobný príplatok"
                    End Select
                End If

                ' A version already starting on the period's first day is saved in place. An older
                ' one is copied with Kopia, and the copy, dated the period's first day, is saved,
                ' so the renamed version starts exactly at the working period.
                If lMzdovaPolozka.PlatnostOd = New Date(AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie, 1) Then
                    lMzdovaPolozka.Save()
                Else
                    Dim lMzdovaPolozkaNew = CType(lMzdovaPolozka.Kopia, tDefiniciaMzdovaPolozka)

                    lMzdovaPolozkaNew.PlatnostOd = New Date(AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie, 1)
                    lMzdovaPolozkaNew.Save()
                End If

            Next

            ' One commit covers both codes, so either both renamed definitions are written in this
            ' call or neither is.
            lUnikpoadce.CommitChanges()

        End Using


    End Sub


    ''' <summary>
    ''' Runs the data conversion a licence change requires, then warns when the PAM data version is
    ''' below 3865. lenRocne is passed straight to the conversion.
    ''' </summary>
    Private Sub prevrCiTrebaKonverziu(lenRocne As eRocneKonverzie)
        With AplikaciaDataEcoSun
            ' Does nothing unless a licence change has been flagged, so OK without a licence
            ' change costs no conversion.
            If .Licencie.ZmenaLicencie Then
                ' In developer mode the user may decline. Declining exits before the flag is
                ' cleared, so the next OK asks again.
                If Systemove.VyvojarskyMod AndAlso Not Info.Yn(My.Resources.NastaveniaParametreSpustitTerazNaplnenieCiselnikov) Then Exit Sub

                ' The flag is reset before the run, so one licence change leads to one automatic
                ' conversion.
                .Licencie.ZmenaLicencie = False
                Dim lSprava As Boolean = False
                Dim lSpravaTxt As String = ""
                Dim lr As New KonverzieEcosun(AplikaciaData, EcoSpustit.AutomatickaPoZmene)
                ' Conversion progress events are routed to the application's progress handlers for
                ' the length of the run. They are detached again before Dispose.
                AddHandler lr.AktualizujProgress, AddressOf AplikaciaWin.AktualizujProgress          'delegat, nastav_progres
                AddHandler lr.AktualizujProgressSQL, AddressOf AplikaciaWin.AktualizujProgressSQL 'delegat

                ' OK passes AjRocneAjNadrocne here, so both yearly and multi-year conversions are
                ' requested.
                lr.NaplnenieDatPoPoradi(lenRocne, Nothing)
                RemoveHandler lr.AktualizujProgress, AddressOf AplikaciaWin.AktualizujProgress          'delegat, nastav_progres
                RemoveHandler lr.AktualizujProgressSQL, AddressOf AplikaciaWin.AktualizujProgressSQL
                lr.Dispose()

                ' A PAM licence with a data version below 3865 adds a line with that version to
                ' the warning details. Example: AppPamVerDat 3800 sets lSprava and appends 3800
                ' followed by a line break.
                If .Licencie.AppPam Then
                    If .Licencie.AppPamVerDat < 3865 Then
                        lSprava = True
                        lSpravaTxt &= My.Resources.NastaveniaParametreAplikaciaPAMVerziaDat & .Licencie.AppPamVerDat.ToString & vbCrLf
                    End If
                End If

                ' The warning appears once, after the conversion, names 3865 as the required data
                ' version, and carries the collected lines as detail text.
                If lSprava Then Info.Vystraha(My.Resources.NastaveniaParametreAplikaciaVyzadujeSpustenieKonverzieDatOdVerzie & 3865.ToString & " !", My.Resources.NastaveniaParametreUdajeVAplikaciiNieSuAktualne, String.Empty, lSpravaTxt)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Builds pParamParEcoSun before MyBase.StartParam, so the base and the pages find the
    ''' licences, own organisation and read-only flag already in place. PreverLicencie also reads
    ''' its licence object from here. Each call replaces the previous object.
    ''' </summary>
    Public Overrides Sub StartParam()
        pParamParEcoSun = New ParamParEcoSun()
        pParamParEcoSun.lNastaveniaLicencie = AplikaciaDataEcoSun.Licencie
        pParamParEcoSun.lOrganizacia = AplikaciaDataEcoSun.Nastavenia.Global.VlastnaOrganizacia
        pParamParEcoSun.ReadOnlyMod = ReadOnlyMod
        MyBase.StartParam()
    End Sub

    ''' <summary>
    ''' Runs after both OK and Cancel. Platnost is reached through the type tNastaveniaEcoSunGlobal,
    ''' so it is shared state reset for the whole application, not only for this window. The SMS
    ''' draft is dropped so no changed draft outlives the window.
    ''' </summary>
    Private Sub frmParametre_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        tNastaveniaEcoSunGlobal.Platnost = Nothing
        If pParamParEcoSun IsNot Nothing Then pParamParEcoSun.NavrhSmsBrany = Nothing
    End Sub

    Private Sub frmParametre_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not Systemove.IsDesignMode Then
            ' The title is formatted from a resource with the current title, the login name and
            ' the computer ID. A group login uses a different resource than a single user.
            If TypeOf AktualneParametre?.NastaveniaUzivatel.Uzivatel Is tUzivatelSkupina Then
                Text = String.Format(My.Resources.NastaveniaParametre0ZelenePismoSkupina1HnedePismoPocitac2, Text, CType(AktualneParametre?.NastaveniaUzivatel.Uzivatel, tUzivatelSkupina).LoginMeno, Systemove.VratPocitacID)
            Else
                Text = String.Format(My.Resources.NastaveniaParametre0ModrePismoPouzivatel1HnedePismoPocitac2, Text, AktualneParametre?.NastaveniaUzivatel.Uzivatel.LoginMeno, Systemove.VratPocitacID)
            End If
            ' The window takes the main form's icon, which is set only outside design mode, like
            ' the title.
            Icon = AplikaciaWin.MainForm.Icon
        End If

        ' Disabling OK matches the early return in cmdOK_Click. Cancel stays active, so a
        ' read-only window can still be closed.
        If ReadOnlyMod Then
            cmdOK.Enabled = False
        End If

    End Sub

    Private Sub frmParametre_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    ''' <summary>
    ''' Registers the settings tree. Each struTree node has a unique Index, a RodicIndex naming its
    ''' parent's Index (-1 for a root), a tree label, a page title and the editor type opened for
    ''' it. The base list is built first. Within this method, every child is added after its parent.
    ''' </summary>
    Public Overrides Sub VytvorZoznamNastaveni()
        MyBase.VytvorZoznamNastaveni()

        Dim lTreeArray As New struTree

        'Aplikacne nastavenia

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreVseobecneAplikacneParametreSystemu
            .TreeNazov = My.Resources.NastaveniaParametreAplikacia
            ' Index 1 is also the start page fallback in SetNastaveniePoStarte. The user-level
            ' pages 126, 128, 127, 1127, 129, 137, 1371, 139, 160 and 18 hang under it.
            .Index = 1
            .RodicIndex = -1
            .Editor = GetType(parGlobalne)
        End With
        addDoZoznam(lTreeArray)

        'Ecosun

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreParametreSystemuEcoSun
            .TreeNazov = "EcoSun"
            ' EcoSun root 16. The own organisation (125), EcoSun VFP (130), Online (1800), Web
            ' (1801) and special (1402) pages point to it.
            .Index = 16
            .RodicIndex = -1
            .Editor = GetType(parEcoSun)

        End With
        addDoZoznam(lTreeArray)

        'Oasis

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreOASISZakladneNastavenia
            .TreeNazov = "OASIS"
            ' OASIS root 2 carries the largest group of children, from modules 147 through
            ' carriers, web shops, production and customer changes 400.
            .Index = 2
            .RodicIndex = -1
            .Editor = GetType(parOasis)
        End With
        addDoZoznam(lTreeArray)

        'SHOP

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametrePokladnicnySystem
            .TreeNazov = "SHOP"
            ' SHOP root 13. Its children use 1302 to 1314 for sale, cash systems and search, and
            ' 1320 to 1321 for the payment terminals.
            .Index = 13
            .RodicIndex = -1
            .Editor = GetType(parShop)
        End With
        addDoZoznam(lTreeArray)

        'MELVAVEL

        If AplikaciaWin.AplikaciaData.SpolocneAppData.Melvavel Then
            ' Added only when SpolocneAppData.Melvavel is set. Otherwise Index 14 is absent from
            ' the tree and no page can open it.
            lTreeArray = New struTree()
            With lTreeArray
                .OknoNadpis = My.Resources.NastaveniaParametreEvidenciaCirkevnychMatrik
                .TreeNazov = "MELVAVEL"
                .Index = 14
                .RodicIndex = -1
                .Editor = GetType(parMELVAVEL)
            End With
            addDoZoznam(lTreeArray)
        End If

        'PU 3
        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = ml_string(2382, "Podvojné účtovníctvo")
            .TreeNazov = "PU"
            ' PU root 3. Its DPH (1406), assets (1403), bank API (1404) and special (1401) pages
            ' are added further down.
            .Index = 3
            .Editor = GetType(parPU)
            .RodicIndex = -1
        End With
        addDoZoznam(lTreeArray)


        'PAM 5
        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = ml_string(2383, "Personalistika a mzdy")
            .TreeNazov = "PAM"
            .Index = 5
            .RodicIndex = -1
        End With
        addDoZoznam(lTreeArray)

        '6 ESC
        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = ml_string(1568, "Evidencia služobných ciest")
            .Editor = GetType(parEsc)
            .TreeNazov = "ESC"
            ' ESC root 6 has no children in this method.
            .Index = 6
            .RodicIndex = -1
        End With
        addDoZoznam(lTreeArray)

        '7 JU
        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = ml_string(2384, "Jednoduché účtovníctvo")
            .TreeNazov = "JU"
            ' JU root 7. Its three children follow at once, each with RodicIndex 7.
            .Index = 7
            .Editor = GetType(parJU)
            .RodicIndex = -1
        End With
        addDoZoznam(lTreeArray)



        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreParametreDPH
            .TreeNazov = My.Resources.NastaveniaParametreDPH
            ' JU DPH uses 1407, next to PU DPH at 1406. The two share title resources but differ
            ' in editor and parent.
            .Index = 1407
            .RodicIndex = 7
            .Editor = GetType(parJuDPH)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreAPIPristupKBankovymUctom
            .TreeNazov = My.Resources.NastaveniaParametreAPIPristupKBanke
            ' 14077 keeps the JU bank API node distinct from the PU one at 1404, which uses the
            ' same parPuApiTatrabanka editor under parent 3.
            .Index = 14077
            .RodicIndex = 7
            .Editor = GetType(parPuApiTatrabanka)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreJUSpecialneParametre
            .TreeNazov = My.Resources.CrmSpecialne
            .Index = 1405
            .RodicIndex = 7
            .Editor = Nothing ' parJuSpecialne is in no part of the first commit; a node without an editor opens no page
        End With
        addDoZoznam(lTreeArray)


        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.CrmProNastavenia
            .TreeNazov = My.Resources.CrmProNastavenia
            ' Root 4 groups the CRM and PRO pages: PRO modules 180, CRM modules 133, cases 1301
            ' and the task, calendar, training and special pages below.
            .Index = 4
            .RodicIndex = -1
            .Editor = GetType(parCrm)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = ml_string(2385, "Vyhradené technické zariadenia")
            .TreeNazov = "VTZ"
            .Editor = GetType(parVtz)
            ' VTZ root 8. Its modules, inspections, measurements, training, certificates and
            ' report templates use 141 to 146 and 158.
            .Index = 8
            .RodicIndex = -1
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = "Určené technické zariadenia"
            .TreeNazov = "UTZ"
            .Editor = GetType(parUtz)
            ' UTZ root 19 has modules 149 and inspections 148.
            .Index = 19
            .RodicIndex = -1
        End With
        addDoZoznam(lTreeArray)


        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreRiadenieUdrzbyStrojovAZariadeni
            .TreeNazov = "CMMS"
            .Editor = GetType(parCmms)
            ' CMMS root 17 has a single child, maintenance at 176.
            .Index = 17
            .RodicIndex = -1
        End With
        addDoZoznam(lTreeArray)


        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreUdrzba
            .TreeNazov = My.Resources.NastaveniaParametreUdrzba
            .Index = 176
            .RodicIndex = 17
            .Editor = GetType(parCmmsUdrzba)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = "Business Intelligence"
            .TreeNazov = "BI"
            .Editor = GetType(parBI)
            ' BI root 20 has no children in this method.
            .Index = 20
            .RodicIndex = -1
        End With
        addDoZoznam(lTreeArray)

        ZoznamPreLicencie()

        ' The activation key page, Index 11, is added only when neither Nove24 nor Mini holds. Or
        ' evaluates both flags.
        If Not (Licencie.Nove24 Or Licencie.Mini) Then
            lTreeArray = New struTree()
            With lTreeArray
                .OknoNadpis = My.Resources.ParametreAktivaciaProduktu
                .TreeNazov = lLicencieAktKey
                .Editor = GetType(parLicKey)

                .Index = 11
                .RodicIndex = -1
            End With
            addDoZoznam(lTreeArray)

        End If

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreMobilneAplikacie
            .TreeNazov = My.Resources.NastaveniaParametreMobilneAplikacie2
            .Editor = GetType(parMobilneAplikacie)
            .Index = 15
            .RodicIndex = -1
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametrePeriferiePripojeneKPocitacu
            .TreeNazov = My.Resources.NastaveniaParametrePeriferie
            ' Peripherals root 21. Its device pages 9001 to 9010 are added at the end of the
            ' method, in an order that differs from their numbers.
            .Index = 21
            .RodicIndex = -1
            .Editor = GetType(parPeriferia)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = ml_string(2386, "Rôzne - špeciálne parametre")
            .TreeNazov = ml_string(2387, "Špeciálne")
            .Editor = GetType(parIne)
            ' Special root 9 opens parIne and has no children here.
            .Index = 9
            .RodicIndex = -1
        End With
        addDoZoznam(lTreeArray)

        'Uzivatelske nastavenia
        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreNavigaciaAVzhlad
            .TreeNazov = My.Resources.NastaveniaParametreNavigaciaAVzhlad
            .Index = 126
            .RodicIndex = 1
            .Editor = GetType(parNavigEcoSun)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreGlobalneNastavenieOdosielaniaEMailov
            ' Mini installations show a plain e-mail label. Otherwise the label marks the page as
            ' global, to set it apart from the user's own e-mail pages 127 and 1127.
            If Licencie.Mini Then
                .TreeNazov = My.Resources.NastaveniaParametreEMaily
            Else
                .TreeNazov = My.Resources.NastaveniaParametreEMailyGlobalne
            End If
            .Index = 128
            .RodicIndex = 1
            .Editor = GetType(parGlobalneMailyWeb)

        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreVlastneNastavenieOdosielaniaEMailov
            .TreeNazov = My.Resources.NastaveniaParametreEMailyVlastne
            .Index = 127
            .RodicIndex = 1
            .Editor = GetType(parMailyUzivatel)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreVlastneSystemoveOdosielaniaEMailov
            .TreeNazov = My.Resources.NastaveniaParametreEMailyVlastneSystemove
            ' 1127 sits beside 127 under root 1. Both are user-level mail pages with different
            ' editors.
            .Index = 1127
            .RodicIndex = 1
            .Editor = GetType(parMailyUzivatelSystem)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreNastaveniePriloh
            .TreeNazov = My.Resources.NastaveniaParametrePrilohy
            .Index = 129
            .RodicIndex = 1
            .Editor = GetType(parGlobalnePrilohy)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreUstredna
            .TreeNazov = My.Resources.NastaveniaParametreUstredna
            .Index = 137
            .RodicIndex = 1
            .Editor = GetType(parCrmXapi)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = "Nastavenie SMS brány"
            .TreeNazov = "SMS brána"
            ' The SMS gateway page uses Index 1371 under root 1. The constructor taking an Index
            ' can open it directly.
            .Index = 1371
            .RodicIndex = 1
            .Editor = GetType(parSmsBrana)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametrePristupovePrava
            .TreeNazov = My.Resources.NastaveniaParametrePristupovePrava
            .Index = 139
            .RodicIndex = 1
            .Editor = GetType(parPrava)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreRozlozeniePoliAInychPrvkovVPohladochAVoFormularoch
            .TreeNazov = My.Resources.NastaveniaParametreRozlozeniePrvkov
            .Index = 160
            .RodicIndex = 1
            .Editor = GetType(parRozlozeniePrvkov)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreParametreTlace
            .TreeNazov = My.Resources.NastaveniaParametreParametreTlace
            .Index = 18
            .RodicIndex = 1
            .Editor = GetType(parTlace)
        End With
        addDoZoznam(lTreeArray)

        'Organizacia - aby vyssie v zozname

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = lLicencieVlasOrg    '   TO zadaj vzdy rucne !!!!
            .TreeNazov = My.Resources.MdiNavVlastnaOrganizacia
            ' Own organisation, Index 125, is placed under the EcoSun root 16, not under the
            ' application root 1.
            .Index = 125
            .RodicIndex = 16
            .Editor = GetType(parGlobalneVlastnaOrg)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreNapojenieNaEcoSunVFP
            .TreeNazov = "EcoSun VFP"
            .Index = 130
            .RodicIndex = 16
            .Editor = GetType(parVfpEcoSun)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreOasisNapojenieNaEcoSunOnline
            .TreeNazov = "EcoSun Online"
            .Index = 1800
            .RodicIndex = 16
            .Editor = GetType(parOasisEcoSunOnline)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreOasisNapojenieNaEcoSunFE
            .TreeNazov = "EcoSun Web"
            .Index = 1801
            .RodicIndex = 16
            .Editor = GetType(parOasisEcoSunWeb)
        End With
        addDoZoznam(lTreeArray)


        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreSpecialneParametre
            .TreeNazov = My.Resources.CrmSpecialne
            .Index = 1402
            .RodicIndex = 16
            .Editor = GetType(parEcosunSpecialne)
        End With
        addDoZoznam(lTreeArray)


        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = lVidModulFENREVEL '   TO zadaj vzdy rucne !!!!
            .TreeNazov = My.Resources.NastaveniaParametreModulyOASIS
            ' OASIS modules, Index 147. Its title comes from lVidModulFENREVEL, not from a
            ' resource.
            .Index = 147
            .RodicIndex = 2
            .Editor = GetType(parFENREVELModuly)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreOasisParametreOdbytu    '   TO zadaj vzdy rucne !!!!
            .TreeNazov = My.Resources.NastaveniaParametreOdbyt
            .Index = 131
            .RodicIndex = 2
            .Editor = GetType(parOasisOdbyt)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreOasisParametreNakupu    '   TO zadaj vzdy rucne !!!!
            .TreeNazov = My.Resources.NastaveniaParametreNakup
            .Index = 132
            .RodicIndex = 2
            .Editor = GetType(parOasisNakup)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreOasisUctovanie    '   TO zadaj vzdy rucne !!!!
            .TreeNazov = My.Resources.NastaveniaParametreUctovanie
            .Index = 193
            .RodicIndex = 2
            .Editor = GetType(parOasisUctovanie)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreOasisEFaktura
            .TreeNazov = My.Resources.NastaveniaParametreEFaktura
            .Index = 1802
            .RodicIndex = 2
            .Editor = GetType(parEFaktura)
        End With
        addDoZoznam(lTreeArray)


        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreOasisIntrastat
            .TreeNazov = "Intrastat"
            .Index = 178
            .RodicIndex = 2
            .Editor = GetType(parOasisIntrastat)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreOasisGLS
            .TreeNazov = "GLS"
            ' GLS uses 179, while the other carriers use 1791 to 1797. All of them point to parent
            ' 2.
            .Index = 179
            .RodicIndex = 2
            .Editor = GetType(parOasisGLS)
        End With
        addDoZoznam(lTreeArray)


        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreOasisUPS
            .TreeNazov = "UPS"
            .Index = 1791
            .RodicIndex = 2
            .Editor = GetType(parOasisUPS)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreOasisSPS
            .TreeNazov = "SPS"
            .Index = 1792
            .RodicIndex = 2
            .Editor = GetType(parOasisSPS)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreOasisDPD
            .TreeNazov = "DPD"
            .Index = 1793
            .RodicIndex = 2
            .Editor = GetType(parOasisDPD)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreOasisSDS
            .TreeNazov = "SDS"
            .Index = 1794
            .RodicIndex = 2
            .Editor = GetType(parOasisSDS)
        End With
        addDoZoznam(lTreeArray)

        ' Same node fields as the other blocks, written as an object initializer. The new struTree
        ' again resets every field not listed.
        lTreeArray = New struTree() With {
            .OknoNadpis = My.Resources.NastaveniaParametreOasisPacketa,
            .TreeNazov = "Packeta",
            .Index = 1796,
            .RodicIndex = 2,
            .Editor = GetType(parOasisPacketa)
        }
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree() With {
            .OknoNadpis = My.Resources.NastaveniaParametreOasisCalririo,
            .TreeNazov = "Calririo",
            .Index = 1797,
            .RodicIndex = 2,
            .Editor = GetType(parOasisCalririo)
        }
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreOasisNapojenieNaWeboveObchody
            .TreeNazov = My.Resources.NastaveniaParametreWebObchody
            .Index = 1798
            .RodicIndex = 2
            .Editor = GetType(parOasisWebObchody)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreOasisNapojenieNaBaseLinker
            .TreeNazov = "Base Linker"
            .Index = 1799
            .RodicIndex = 2
            .Editor = GetType(parOasisBaseLinker)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreOasisZapozicky
            .TreeNazov = My.Resources.NastaveniaParametreZapozicky
            .Index = 181
            .RodicIndex = 2
            .Editor = GetType(parOasisZapozicky)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreOasisKomodity
            .TreeNazov = My.Resources.Komodity
            .Index = 182
            .RodicIndex = 2
            .Editor = GetType(parOasisKomodity)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreOasisVarianty
            .TreeNazov = My.Resources.NastaveniaParametreVarianty
            .Index = 184
            .RodicIndex = 2
            .Editor = GetType(parOasisVarianty)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreOasisVyroba
            .TreeNazov = My.Resources.NastaveniaParametreVyroba
            .Index = 185
            .RodicIndex = 2
            .Editor = GetType(parOasisVyroba)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.CrmImportDocuX
            .TreeNazov = My.Resources.CrmImportDocuX
            ' parProImportDocuX appears twice, as 406 under OASIS and 405 under root 4. The
            ' distinct indices keep both nodes in the tree.
            .Index = 406
            .RodicIndex = 2
            .Editor = GetType(parProImportDocuX)
        End With
        addDoZoznam(lTreeArray)


        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreOasisSpecialneParametre
            .TreeNazov = My.Resources.CrmSpecialne
            .Index = 140
            .RodicIndex = 2
            .Editor = GetType(parOasisSpecialne)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreOasisZakaznickeUpravy
            .TreeNazov = My.Resources.NastaveniaParametreZakaznickeUpravy
            .Index = 400
            .RodicIndex = 2
            .Editor = GetType(parOasisZakaznickaUprava)
        End With
        addDoZoznam(lTreeArray)

        'PU

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreParametreDPH
            .TreeNazov = My.Resources.NastaveniaParametreDPH
            ' PU DPH at 1406 pairs with JU DPH at 1407. Both use the same title and label
            ' resources.
            .Index = 1406
            .RodicIndex = 3
            .Editor = GetType(parPuDPH)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreEvidenciaMajetku
            .TreeNazov = My.Resources.NastaveniaParametreEvidenciaMajetku
            .Index = 1403
            .RodicIndex = 3
            .Editor = GetType(parPuMajetok)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreAPIPristupKBankovymUctom
            .TreeNazov = My.Resources.NastaveniaParametreAPIPristupKBanke
            .Index = 1404
            .RodicIndex = 3
            .Editor = GetType(parPuApiTatrabanka)
        End With
        ' The PU bank API node at 1404 shares its editor with JU node 14077.
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametrePUSpecialneParametre
            .TreeNazov = My.Resources.CrmSpecialne
            .Index = 1401
            .RodicIndex = 3
            .Editor = GetType(parPuSpecialne)
        End With
        addDoZoznam(lTreeArray)

        'SHOP
        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreParametrePredaja    '   TO zadaj vzdy rucne !!!!
            .TreeNazov = My.Resources.NastaveniaParametrePredaj
            ' SHOP children start at 1302. Cases use 1301 under root 4, so the 13xx range is not
            ' reserved for SHOP.
            .Index = 1302
            .RodicIndex = 13
            .Editor = GetType(parShopPredaj)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreParametreEFox
            .TreeNazov = "EFox"
            .Index = 1303
            .RodicIndex = 13
            .Editor = GetType(parShopEfox)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreParametrePegasFM
            .TreeNazov = "Pegas FM"
            .Index = 1304
            .RodicIndex = 13
            .Editor = GetType(parShopPegas)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreParametreTaxIS
            .TreeNazov = "TaxIS"
            .Index = 1310
            .RodicIndex = 13
            .Editor = GetType(parShopTaxIS)
        End With
        addDoZoznam(lTreeArray)


        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreParametreEFoxEKasa
            .TreeNazov = "EFox eKasa"
            .Index = 1311
            .RodicIndex = 13
            .Editor = GetType(parShopEfoxEKasa)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreParametreFiskalPro
            .TreeNazov = "FiskalPro"
            .Index = 1312
            .RodicIndex = 13
            .Editor = GetType(parShopFiskalPro)
        End With
        addDoZoznam(lTreeArray)


        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreParametreEmulator
            .TreeNazov = My.Resources.NastaveniaParametreEmulator
            .Index = 1313
            .RodicIndex = 13
            .Editor = GetType(parShopEmulator)
        End With
        addDoZoznam(lTreeArray)


        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreParametrePlatobnehoTerminaluAXASOFT
            .TreeNazov = "AXASOFT"
            .Index = 1320
            .RodicIndex = 13
            .Editor = GetType(parShopTerminalAXA)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreParametrePlatobnehoTerminaluSonetECR2
            .TreeNazov = "Sonet ECR2"
            .Index = 1321
            .RodicIndex = 13
            .Editor = GetType(parShopTerminalSonet)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreParametreVyhladavania    '   TO zadaj vzdy rucne !!!!
            .TreeNazov = My.Resources.NastaveniaParametreVyhladavanie
            .Index = 1305
            .RodicIndex = 13
            .Editor = GetType(parShopHladanie)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreParametreZakaznickychZliav    '   TO zadaj vzdy rucne !!!!
            .TreeNazov = My.Resources.NastaveniaParametreZakaznickeZlavy
            .Index = 1306
            .RodicIndex = 13
            .Editor = GetType(parShopZlavy)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreParametreDennejUzavierky
            .TreeNazov = My.Resources.NastaveniaParametreDennaUzavierka
            .Index = 1307
            .RodicIndex = 13
            .Editor = GetType(parShopUzavierkaDenna)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            ' The group node's title and label include the current user's group login name,
            ' trimmed. The text is fixed once, when the tree is built.
            .OknoNadpis = String.Format(My.Resources.NastaveniaParametreParametrePreSkupinu0, AplikaciaDataEcoSun.AktualnyUzivatel.Skupina.LoginMeno.Trim)
            .TreeNazov = String.Format(My.Resources.NastaveniaParametreSkupina0, AplikaciaDataEcoSun.AktualnyUzivatel.Skupina.LoginMeno.Trim)
            .Index = 1308
            .RodicIndex = 13
            .Editor = GetType(parShopSkupina)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreSHOPSpecialneParametre
            .TreeNazov = My.Resources.CrmSpecialne
            .Index = 1309
            .RodicIndex = 13
            .Editor = GetType(parShopSpecialne)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreSHOPZakaznickeUpravy
            .TreeNazov = My.Resources.NastaveniaParametreZakaznickeUpravy
            .Index = 1314
            .RodicIndex = 13
            .Editor = GetType(parShopZakaznickaUprava)
        End With
        addDoZoznam(lTreeArray)

        'PRO
        lTreeArray = New struTree()
        With lTreeArray
            ' PRO modules, Index 180, under root 4. Its title comes from lVidModulPRO.
            .OknoNadpis = lVidModulPRO
            .TreeNazov = My.Resources.CrmProModuly
            .Index = 180
            .RodicIndex = 4
            .Editor = GetType(parProModuly)
        End With
        addDoZoznam(lTreeArray)


        'CRM
        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = lVidModulCRM         '   TO zadaj vzdy rucne !!!!
            .TreeNazov = My.Resources.CrmModuly
            ' CRM modules, Index 133, under root 4. Its title comes from lVidModulCRM.
            .Index = 133
            .RodicIndex = 4
            .Editor = GetType(parCrmModuly)
        End With
        addDoZoznam(lTreeArray)

        'CRM
        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.CrmNastaveniePripadov         '   TO zadaj vzdy rucne !!!!
            .TreeNazov = My.Resources.CrmPripady
            ' Cases at 1301 share root 4 with the CRM module pages.
            .Index = 1301
            .RodicIndex = 4
            .Editor = GetType(parCrmPripad)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = ml_string(436, "Úlohy")         '   TO zadaj vzdy rucne !!!!
            .TreeNazov = ml_string(436, "Úlohy")
            ' Title and label come from the same ml_string call, so they always show the same
            ' text.
            .Index = 134
            .RodicIndex = 4
            .Editor = GetType(parCrmUlohy)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = ml_string(1023, "Kalendár")         '   TO zadaj vzdy rucne !!!!
            .TreeNazov = ml_string(1023, "Kalendár")
            .Index = 135
            .RodicIndex = 4
            .Editor = GetType(parCrmKalendar)
        End With
        addDoZoznam(lTreeArray)


        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = ml_string(2392, "Spôsob odosielania mailingov")         '   TO zadaj vzdy rucne !!!!
            .TreeNazov = ml_string(1849, "Mailingy")
            .Index = 136
            .RodicIndex = 4
            .Editor = GetType(parGlobalneMailing)
        End With
        addDoZoznam(lTreeArray)


        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.Listová_pošta         '   TO zadaj vzdy rucne !!!!
            .TreeNazov = My.Resources.Listová_pošta
            .Index = 177
            .RodicIndex = 4
            .Editor = GetType(parCrmListovaPosta)
        End With
        addDoZoznam(lTreeArray)


        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.Schvaľovanie         '   TO zadaj vzdy rucne !!!!
            .TreeNazov = My.Resources.Schvaľovanie
            .Index = 138
            .RodicIndex = 4
            .Editor = Nothing ' parCrmSchvalovanie is in no part of the first commit; a node without an editor opens no page
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.CrmImportDocuX
            .TreeNazov = My.Resources.CrmImportDocuX
            ' The second DocuX import node, 405, under root 4.
            .Index = 405
            .RodicIndex = 4
            .Editor = GetType(parProImportDocuX)
        End With
        addDoZoznam(lTreeArray)

        ' The trips page exists only when RALRAREX is set in the shared application data.
        If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.RALRAREX Then
            lTreeArray = New struTree()
            With lTreeArray
                .OknoNadpis = My.Resources.Výjazdy
                .TreeNazov = My.Resources.Výjazdy
                .Index = 175
                .RodicIndex = 4
                .Editor = GetType(parProVyjazdy)
            End With
            addDoZoznam(lTreeArray)
        End If

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.CrmOchrannaVybava
            .TreeNazov = My.Resources.CrmOopp
            ' Protective equipment 403, training 407 and certificates 404 all hang under root 4.
            .Index = 403
            .RodicIndex = 4

            .Editor = GetType(parProOOPP)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.MdiNavSkolenia
            .TreeNazov = My.Resources.MdiNavSkolenia
            .Index = 407
            .RodicIndex = 4

            .Editor = GetType(parProSkolenia)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.CrmOsvedcenia
            .TreeNazov = My.Resources.CrmOsvedcenia
            .Index = 404
            .RodicIndex = 4
            .Editor = GetType(parProOsvedcenia)
        End With
        addDoZoznam(lTreeArray)


        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.CrmProSpecialneParametre    '   TO zadaj vzdy rucne !!!!
            .TreeNazov = My.Resources.CrmSpecialne
            ' CRM/PRO special parameters at 173 close the root 4 group.
            .Index = 173
            .RodicIndex = 4
            .Editor = GetType(parCrmSpecialne)
        End With
        addDoZoznam(lTreeArray)

        'PAM 5
        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametrePlanovacieKalendare
            .TreeNazov = My.Resources.NastaveniaParametrePlanovacieKalendare
            ' PAM pages use 150 to 157 and all point to the editor-less root 5.
            .Index = 150
            .RodicIndex = 5
            .Editor = GetType(parPamPlanKal)
        End With
        addDoZoznam(lTreeArray)


        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreMzdoveRezimyAStupneNarocnosti
            .TreeNazov = My.Resources.NastaveniaParametreMzdoveRezimyAStupneNarocnosti
            .Index = 151
            .RodicIndex = 5
            .Editor = GetType(parPamMzdoveRezimy)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreNastaveniaPAM
            .TreeNazov = My.Resources.NastaveniaParametreNastaveniaPAM
            .Index = 152
            .RodicIndex = 5
            .Editor = GetType(parPamNastavenia)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreRozsireneNastaveniePAM
            .TreeNazov = My.Resources.NastaveniaParametreRozsireneNastaveniePAM
            .Index = 153
            .RodicIndex = 5
            .Editor = GetType(parPamRozsirene)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreNastaveniaDVZ
            .TreeNazov = My.Resources.NastaveniaParametreNastaveniaDVZ
            .Index = 154
            .RodicIndex = 5
            .Editor = GetType(parPamNastaveniaDVZ)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreSocialnyFond
            .TreeNazov = My.Resources.NastaveniaParametreSocialnyFondAStravovanie
            .Index = 155
            .RodicIndex = 5
            .Editor = GetType(parPamSocialnyFond)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreStatistikyPAM
            .TreeNazov = My.Resources.NastaveniaParametreStatistikyPAM
            .Index = 156
            .RodicIndex = 5
            .Editor = GetType(parPamStatistiky)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreUzivatelskeNastaveniePAM
            .TreeNazov = My.Resources.NastaveniaParametreUzivatelskeNastaveniePAM
            .Index = 157
            .RodicIndex = 5
            .Editor = GetType(parPamNastavenieUzivatel)
        End With
        addDoZoznam(lTreeArray)

        'VTZ
        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = lVidModulVTZ   '   TO zadaj vzdy rucne !!!!
            .TreeNazov = My.Resources.NastaveniaParametreModulyVTZ
            ' VTZ modules, Index 141. Its title comes from lVidModulVTZ.
            .Index = 141
            .RodicIndex = 8
            .Editor = GetType(parVtzModuly)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametrePrehliadky
            .TreeNazov = My.Resources.NastaveniaParametrePrehliadky
            .Index = 142
            .RodicIndex = 8
            ' The editor depends on the stored VTZ look. verzia3 opens parVtzPrehliadkyV3, and any
            ' other value opens parVtzPrehliadky. The choice is made once, when the tree is built.
            If CType(AplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.TypVzhladuVTZ = enumTypVzhladuVTZ.verzia3 Then
                .Editor = GetType(parVtzPrehliadkyV3)
            Else
                .Editor = GetType(parVtzPrehliadky)
            End If
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreMerania
            .TreeNazov = My.Resources.NastaveniaParametreMerania
            .Index = 158
            .RodicIndex = 8
            .Editor = GetType(parVtzMerania)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreSkolenia
            .TreeNazov = My.Resources.NastaveniaParametreSkolenia
            .Index = 143
            .RodicIndex = 8
            .Editor = GetType(parVtzSkolenia)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.CrmOsvedcenia
            .TreeNazov = My.Resources.CrmOsvedcenia
            .Index = 144
            .RodicIndex = 8
            .Editor = GetType(parVtzOsvedcenia)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreSablonyNaTvorbuVychodiskovychReviznychSprav
            .TreeNazov = My.Resources.NastaveniaParametreSablonyVychodiskoveRS
            .Index = 145
            .RodicIndex = 8
            .Editor = GetType(parVtzSablonyVychodiskovaRS)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreSablonyNaTvorbuPrevadzkovychReviznychSprav
            .TreeNazov = My.Resources.NastaveniaParametreSablonyPrevadzkoveRS
            .Index = 146
            .RodicIndex = 8
            .Editor = GetType(parVtzSablonyPrevadzkovaRS)
        End With
        addDoZoznam(lTreeArray)

        'UTZ
        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = lVidModulUTZ   '   TO zadaj vzdy rucne !!!!
            .TreeNazov = My.Resources.NastaveniaParametreModulyUTZ
            ' UTZ modules, Index 149, under root 19. Its title comes from lVidModulUTZ.
            .Index = 149
            .RodicIndex = 19
            .Editor = GetType(parUtzModuly)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametrePrehliadkyUTZ
            .TreeNazov = My.Resources.NastaveniaParametrePrehliadkyUTZ
            .Index = 148
            .RodicIndex = 19
            .Editor = GetType(parUtzPrehliadky)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreParametreZariadeniaBrinotiaHT682
            .TreeNazov = "Brinotia HT682"
            ' Device pages under peripherals root 21 use the 9000 range. Each device has its own
            ' editor type.
            .Index = 9001
            .RodicIndex = 21
            .Editor = GetType(parPeriferiaBrinotiaHT682)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreParametreZariadeniaBrinotiaHT630
            .TreeNazov = "Brinotia HT630"
            .Index = 9003
            .RodicIndex = 21
            .Editor = GetType(parPeriferiaBrinotiaHT630)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreParametreZariadeniaAndroidDORRATIX
            .TreeNazov = "Android DORRATIX"
            .Index = 9004
            .RodicIndex = 21
            .Editor = GetType(parPeriferiaDorraTix)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreParametreZariadeniaMettlerToledoFreshWay
            .TreeNazov = "Mettler Toledo FreshWay"
            .Index = 9002
            .RodicIndex = 21
            .Editor = GetType(parPeriferiaMettlerToledoFreshWay)
        End With
        addDoZoznam(lTreeArray)


        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreParametreZariadeniaMettlerToledoBPlus
            .TreeNazov = "Mettler Toledo bPlus"
            .Index = 9006
            .RodicIndex = 21
            .Editor = GetType(parPeriferiaMettlerToledobPlus)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreParametreZariadeniaTScaleZTP15MR
            .TreeNazov = "T-Scale"
            .Index = 9005
            .RodicIndex = 21
            .Editor = GetType(parPeriferiaTScale)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreParametreZariadeniaZebraMP7001
            .TreeNazov = "Zebra MP7001"
            .Index = 9007
            .RodicIndex = 21
            .Editor = GetType(parPeriferiaZebraMP7001)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreParametreZariadeniaDigiDSP800
            .TreeNazov = "Digi DSP-800"
            .Index = 9008
            .RodicIndex = 21
            .Editor = GetType(parPeriferiaDigiDSP800)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree()
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreParametreZariadeniaMartesNT
            .TreeNazov = "Martes NT"
            .Index = 9009
            .RodicIndex = 21
            .Editor = GetType(parPeriferiaMartesNT)
        End With
        addDoZoznam(lTreeArray)

        lTreeArray = New struTree
        With lTreeArray
            .OknoNadpis = My.Resources.NastaveniaParametreParametreZariadeniaDataLogicMagellan
            .TreeNazov = "DataLogic Magellan"
            ' 9010 is the last node added. Every peripheral device page depends on root 21, which
            ' was registered earlier in the method.
            .Index = 9010
            .RodicIndex = 21
            .Editor = GetType(parPeriferiaDataLogic)
        End With
        addDoZoznam(lTreeArray)

    End Sub

End Class
