' Runs a year transition (initialise, update or plain switch) from a source year RokZ to a target
' year RokDo, and also the reverse variant that copies into the year before. Inicializacia picks
' the two years from the active year and RocnaSposob, resolves them to AppRok objects, and sets
' the label and buttons to match. The OK button calls SpustiRocny, which makes sure both years
' exist and builds data contexts for them. Unless Inicializovat is Nic, it then runs the worker
' from CreateRocnaObjekt through the overridable insert, update, SQL and recalculation steps. When
' the form closes with OK set, VykonajPoUzavierke marks the target year and refreshes the main
' form. With Option Compare Text, string equality such as RokZ = RokDo ignores case.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Extensions
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class FormRocna
    Inherits bXtraFormParam
    Private loadovane As Boolean = False
    ''' <summary>
    ''' Only the third constructor sets this. It chooses the year pair in Inicializacia, whether
    ''' PreverExistenciuRoku may create a missing non-calendar year, and whether VykonajPoUzavierke
    ''' switches to the target year.
    ''' </summary>
    Dim RocnaSposob As eRocnaSposob
    ''' <summary>
    ''' These hold year names, and Inicializacia replaces the "0" defaults. For calendar years they
    ''' are numeric strings that SpustiRocny converts with CInt. For non-calendar years they are
    ''' AppRok.Rok names, and RokZ becomes Nothing when there is no previous year.
    ''' </summary>
    Protected RokZ As String = "0"
    Protected RokDo As String = "0"
    ''' <summary>
    ''' These are resolved from HlavneRoky by name and stay Nothing when the name is missing.
    ''' AppRokDo is filled in later once PreverExistenciuRoku creates a shifted target year.
    ''' </summary>
    Protected AppRokZ As AppRok
    Protected AppRokDo As AppRok
    Public oRocna As RocnaUzavierkaBase
    ''' <summary>
    ''' Inicializovat decides the wording in Inicializacia, and whether SpustiRocny does anything
    ''' beyond the year existence checks.
    ''' </summary>
    Protected Overridable ReadOnly Property Inicializovat As eInicializaciaRoka
    Protected Overridable ReadOnly Property UzavretyRokDo As Boolean
    Protected Overridable ReadOnly Property UzavretyRokZ As Boolean
    Protected Overridable ReadOnly Property OpravenieAktualizaciaRoka As ePristup
    ''' <summary>
    ''' Set after a run finishes. FormClosing reads it to decide whether VykonajPoUzavierke runs.
    ''' </summary>
    Private OK As Boolean = False

    Private AplikaciaDataDo As AplikaciaDataEcosun
    Private AplikaciaDataZ As AplikaciaDataEcosun
    ''' <summary>
    ''' Only the non-calendar branches set this to True. Only the OK click handler reads it, to keep
    ''' the form open and OK unset.
    ''' </summary>
    Private SpustenieRocnejZrusene As Boolean

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lRocnaSposob As eRocnaSposob)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        RocnaSposob = lRocnaSposob
    End Sub

    Private _uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' Creates one unit of work on first use and reuses it. Year lookups, created tUctovnyRok
    ''' records and NaplnZoznamRokov then all share the same session.
    ''' </summary>
    Private ReadOnly Property uow As UnitOfWorkEcoSun
        Get
            If _uow Is Nothing Then _uow = New UnitOfWorkEcoSun(AplikaciaData)
            Return _uow
        End Get
    End Property

    ''' <summary>
    ''' This is shared by all instances and is the log target of the shared ImportLogIbaTxt.
    ''' </summary>
    Protected Shared sRocna As RocnaUzavierkaBase

    ''' <summary>
    ''' HTML strings must be enabled before Inicializacia writes the bold-tagged texts into the
    ''' label.
    ''' </summary>
    Public Overridable Sub InitProperties()
        pBLabelControl1.AllowHtmlString = True


        Inicializacia()

    End Sub

    ''' <summary>
    ''' Computes RokZ and RokDo and validates them. On failure it shows a message and disables OK,
    ''' returning before the button texts are set.
    ''' </summary>
    Private Sub Inicializacia()
        If DesignMode Then
            Exit Sub
        End If
        ' Both years default to the active year, e.g. a calendar year starting in 2024 gives
        ' "2024" and "2024". Only Nic, the simple transition and Reverzna change this, and equal
        ' years are later rejected by SpustiRocny.
        Dim vAppRok As AppRok = AplikaciaData.ROT.AppRok


        If vAppRok.JeKalendarny Then
            RokZ = AplikaciaData.ROT.AppRok.RokuZaciatok.Year.ToString
            RokDo = AplikaciaData.ROT.AppRok.RokuZaciatok.Year.ToString
        Else
            RokZ = vAppRok.Rok
            RokDo = vAppRok.Rok
        End If
        ' For Nic and the simple transition the pair is previous to current, e.g. 2023 to 2024.
        ' For non-calendar years PredoslyRok may return Nothing, so ?. leaves RokZ empty and the
        ' check below catches it.
        If RocnaSposob = eRocnaSposob.Nic Or RocnaSposob = eRocnaSposob.Jednoduchy_prechod_do_noveho_roka Then
            If vAppRok.JeKalendarny Then
                RokZ = AplikaciaData.ROT.AppRok.RokuZaciatok.AddYears(-1).Year.ToString
                RokDo = AplikaciaData.ROT.AppRok.RokuZaciatok.Year.ToString
            Else
                RokZ = AplikaciaData.ROTDict.PredoslyRok(vAppRok)?.Rok
                RokDo = vAppRok.Rok
            End If
        ElseIf RocnaSposob = eRocnaSposob.Reverzna Then
            If vAppRok.JeKalendarny Then
                RokZ = AplikaciaData.ROT.AppRok.RokuZaciatok.Year.ToString
                RokDo = AplikaciaData.ROT.AppRok.RokuZaciatok.AddYears(1).Year.ToString
            Else
                RokZ = vAppRok.Rok
                RokDo = UctovnyRokNavigacia.DajNazovNasledujucehoRoka(AplikaciaData.ROTDict, vAppRok)
            End If
        End If

        ' The year list is reloaded before the HlavneRoky lookups so that recently created years
        ' are found.
        ObneDor.EcoSun.Data.SpolocneAppDataEcoSun.NaplnZoznamRokov(uow, AplikaciaData)

        If Not String.IsNullOrEmpty(RokZ) AndAlso AplikaciaData.ROTDict.HlavneRoky.ContainsKey(RokZ) Then
            AppRokZ = AplikaciaData.ROTDict.HlavneRoky(RokZ)
        End If
        If Not String.IsNullOrEmpty(RokDo) AndAlso AplikaciaData.ROTDict.HlavneRoky.ContainsKey(RokDo) Then
            AppRokDo = AplikaciaData.ROTDict.HlavneRoky(RokDo)
        End If
        ' Only non-calendar years are validated here, because PreverExistenciuRoku creates missing
        ' calendar years on demand.
        If Not vAppRok.JeKalendarny Then
            If String.IsNullOrEmpty(RokZ) OrElse String.IsNullOrEmpty(RokDo) OrElse AppRokZ Is Nothing Then
                Me.pBLabelControl1.Text = "<b>Chýba nadväzujúci účtovný rok.</b> Skontrolujte názov a dátumový rozsah účtovných rokov."
                Me.pBSimpleButtonOK.Enabled = False
                Exit Sub
            End If
            ' A missing reverse target is acceptable only with PosunutyRok on, since
            ' PreverExistenciuRoku then creates it.
            If RocnaSposob = eRocnaSposob.Reverzna AndAlso AppRokDo Is Nothing AndAlso Not AplikaciaData.SpolocneAppData.PosunutyRok Then
                Me.pBLabelControl1.Text = "<b>Vytvorenie posunutého účtovného roka nie je povolené.</b> Zapnite podporu posunutého roka v parametroch."
                Me.pBSimpleButtonOK.Enabled = False
                Exit Sub
            End If
        End If

        ' Initialise and update disable OK when OpravenieAktualizaciaRoka is Nepovoleny. A plain
        ' transition leaves OK enabled.
        If Inicializovat = eInicializaciaRoka.Inicializovat Then
            Me.pBLabelControl1.Text = $"<b>Inicializácia roku {RokDo}</b> (z roku {RokZ})"
            Me.pBSimpleButtonOK.Text = $"Spustiť inicializáciu roku {RokDo}"
            If OpravenieAktualizaciaRoka = ePristup.Nepovoleny Then
                Me.pBSimpleButtonOK.Enabled = False
            End If
        ElseIf Inicializovat = eInicializaciaRoka.Aktualizovat Then
            Me.pBLabelControl1.Text = $"<b>Aktualizácia roku {RokDo}</b> (z roku {RokZ})"
            Me.pBSimpleButtonOK.Text = $"Spustiť aktualizáciu roku {RokDo}"
            If RocnaSposob = eRocnaSposob.Jednoduchy_prechod_do_noveho_roka Then
                Me.pBSimpleButtonOK.Text = $"Prejsť do roku {RokDo} s aktualizáciou"
                ' Only the text of this button changes. Its click handler still only calls Close.
                Me.pBSimpleButtonZrus.Text = $"Prejsť do roku {RokDo} bez aktualizácie"
            End If
            If OpravenieAktualizaciaRoka = ePristup.Nepovoleny Then
                Me.pBSimpleButtonOK.Enabled = False
            End If
        Else
            Me.pBLabelControl1.Text = $"<b>Prechod do roku {RokDo}</b> (z roku {RokZ})"
            Me.pBSimpleButtonOK.Text = $"Prejsť do roku {RokDo} bez aktualizácie"
        End If

    End Sub

    ''' <summary>
    ''' When the target year is closed, Close is queued with BeginInvoke so it runs after Load
    ''' completes, and the buttons are disabled in the meantime.
    ''' </summary>
    Private Sub GenerAutoPredkontacii_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If DesignMode Then Exit Sub
        If UzavretyRokDo Then
            Info.Vystraha($"Nie je možné preniesť údaje do roku {AppRokDo.Rok}, lebo je uzavretý.")
            BeginInvoke(New MethodInvoker(AddressOf Close))
        End If

        loadovane = True

        Me.pBSimpleButtonOK.Select()

        If UzavretyRokDo Then
            Me.pBSimpleButtonOK.Enabled = False
            Me.pBSimpleButton4.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' A non-calendar run that was refused leaves OK False and the form open. Otherwise OK is set,
    ''' and the form closes only when the checkbox is ticked.
    ''' </summary>
    Private Sub BSimpleButtonOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pBSimpleButtonOK.Click
        SpustiRocny(False)
        If AplikaciaData.ROT.AppRok.JeKalendarny = False Then
            If SpustenieRocnejZrusene Then Exit Sub
        End If
        OK = True
        If pBCheckEditClose.Checked Then Me.Close()
    End Sub

    Private Sub BSimpleButtonZrus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pBSimpleButtonZrus.Click
        Close()
    End Sub

    ''' <summary>
    ''' lenLog is passed down to SpustiSql and the recalculation hooks. When True, SpustiSql writes
    ''' the statements to text instead of executing them.
    ''' </summary>
    Public Sub SpustiRocny(ByVal lenLog As Boolean)
        pBMemoEditImport.EditValue = String.Empty
        SpustenieRocnejZrusene = False
        ' The comparison ignores case because of Option Compare Text.
        If RokZ = RokDo Then
            Info.Vystraha("Rok Z a rok DO musia byť rozdielne")
            If Not AplikaciaData.ROT.AppRok.JeKalendarny Then SpustenieRocnejZrusene = True
            Exit Sub
        End If
        ' For calendar years the result of PreverExistenciuRoku is ignored, because missing years
        ' are created. The year names must then be numeric for CInt.
        If AplikaciaData.ROT.AppRok.JeKalendarny Then
            PreverExistenciuRoku(RokZ)
            AplikaciaDataZ = DatoveFunkcieEcosun.VytvorAppDataPodlaRoka(Me.AplikaciaData, CInt(RokZ), AplikaciaData.ROT.Aplikacia)
            PreverExistenciuRoku(RokDo)
            AplikaciaDataDo = DatoveFunkcieEcosun.VytvorAppDataPodlaRoka(Me.AplikaciaData, CInt(RokDo), AplikaciaData.ROT.Aplikacia)
        Else
            If PreverExistenciuRoku(RokZ) = False Then SpustenieRocnejZrusene = True : Exit Sub
            If PreverExistenciuRoku(RokDo) = False Then SpustenieRocnejZrusene = True : Exit Sub

            AplikaciaDataZ = DatoveFunkcieEcosun.VytvorAppDataPodlaRoka(Me.AplikaciaData, RokZ, AplikaciaData.ROT.Aplikacia)
            AplikaciaDataDo = DatoveFunkcieEcosun.VytvorAppDataPodlaRoka(Me.AplikaciaData, RokDo, AplikaciaData.ROT.Aplikacia)
        End If

        ' With Nic only the existence checks and year creation happen. Otherwise the steps run in
        ' a fixed order: prepare inserts, prepare updates, execute or log, extra recalculations.
        If Inicializovat <> eInicializaciaRoka.Nic Then
            RocnaUzavierkaBase.prebiehaUzavierka = True
            oRocna = CreateRocnaObjekt(AplikaciaDataDo, AplikaciaDataZ)
            AddHandler oRocna.ImportPriebehEvent, AddressOf InformujPriImporte
            AddHandler oRocna.ImportLog, AddressOf ImportLog

            PripravSqlInsert()
            PripravSqlUpdate()
            SpustiSql(lenLog)
            SpustiDalsiePrepocty(lenLog)

            ' The handlers are detached before Dispose so the disposed worker no longer references
            ' this form.
            RemoveHandler oRocna.ImportPriebehEvent, AddressOf InformujPriImporte
            RemoveHandler oRocna.ImportLog, AddressOf ImportLog
            oRocna.Dispose()

            ' Finally clears the shared prebiehaUzavierka flag even when PrepoctyPo throws.
            ' PrepoctyPo receives the target data after the worker is gone.
            Try
                PrepoctyPo(lenLog, AplikaciaDataDo)
            Finally
                RocnaUzavierkaBase.prebiehaUzavierka = False
            End Try
        End If
    End Sub

    ''' <summary>
    ''' RokDo is treated as the target and the year after it as the source. RokZ is overwritten,
    ''' e.g. RokDo "2024" sets RokZ to "2025" for calendar years.
    ''' </summary>
    Public Sub SpustiReverznuRocnu()
        Dim lenLog As Boolean = False
        Dim RokDoNazov As String
        If AplikaciaData.ROT.AppRok.JeKalendarny Then
            Dim vRokDO As Integer = CInt(RokDo)
            Dim vRokZ As Integer = vRokDO + 1
            RokDoNazov = vRokDO.ToString
            RokZ = vRokZ.ToString
            AplikaciaDataZ = DatoveFunkcieEcosun.VytvorAppDataPodlaRoka(AplikaciaData, vRokZ, AplikaciaData.ROT.Aplikacia)
            AplikaciaDataDo = DatoveFunkcieEcosun.VytvorAppDataPodlaRoka(AplikaciaData, vRokDO, AplikaciaData.ROT.Aplikacia)
        Else
            RokDoNazov = RokDo
            Dim cieloviApp As AppRok = Nothing
            ' A missing or unknown target name stops before any data context is built.
            If String.IsNullOrEmpty(RokDoNazov) OrElse Not AplikaciaData.ROTDict.HlavneRoky.TryGetValue(RokDoNazov, cieloviApp) Then
                Info.Zakaz($"Účtovný rok {RokDoNazov} neexistuje.")
                Exit Sub
            End If

            Dim vychodziApp = AplikaciaData.ROTDict.NasledujuciRok(cieloviApp)
            If vychodziApp Is Nothing Then
                Info.Zakaz($"K roku {RokDoNazov} neexistuje nasledujúci účtovný rok pre reverznú uzávierku.")
                Exit Sub
            End If

            RokZ = vychodziApp.Rok
            AplikaciaDataZ = DatoveFunkcieEcosun.VytvorAppDataPodlaRoka(AplikaciaData, vychodziApp.Rok, AplikaciaData.ROT.Aplikacia)
            AplikaciaDataDo = DatoveFunkcieEcosun.VytvorAppDataPodlaRoka(AplikaciaData, RokDoNazov, AplikaciaData.ROT.Aplikacia)
        End If

        ' Item1 True means the target year fails the check, and Item2 holds the explanation.
        Dim kontrola = VyhovujeAppDataCielovehoRokuReverznejUzavierke(AplikaciaDataDo)
        If kontrola.Item1 Then
            Info.Zakaz($"Rok {RokDoNazov} nevyhovuje požiadavkám na reverznú uzávierku: {vbCrLf}{kontrola.Item2}")
            Exit Sub
        End If

        ' Only Povoleny is accepted here, which is stricter than the Nepovoleny test in
        ' Inicializacia.
        If OpravenieAktualizaciaRoka <> ePristup.Povoleny Then Info.Zakaz("Vyžaduje sa oprávnenie na aktuálizáciu roka.") : Exit Sub

        Dim params As New FormReverznaRocna(AplikaciaWin)
        ' The parameters are read before the dialog is disposed. This path skips
        ' SpustiDalsiePrepocty, PrepoctyPo and prebiehaUzavierka, and does not set OK.
        If params.ShowDialog() = DialogResult.OK Then
            Dim pars = params.DajZvoleneParametre()
            params.Dispose()
            oRocna = CreateRocnaObjekt(AplikaciaDataDo, AplikaciaDataZ)
            oRocna.JeReverznaUzavierka = True
            oRocna.ReverznaUzavierkaParams = pars
            AddHandler oRocna.ImportPriebehEvent, AddressOf InformujPriImporte
            AddHandler oRocna.ImportLog, AddressOf ImportLog

            PripravSqlInsert()
            PripravSqlUpdate()
            SpustiSql(lenLog)

            RemoveHandler oRocna.ImportPriebehEvent, AddressOf InformujPriImporte
            RemoveHandler oRocna.ImportLog, AddressOf ImportLog
            oRocna.Dispose()
            Info.Oznam("Reverzná uzávierka dokončená")
        End If

    End Sub

    ''' <summary>
    ''' Returns Nothing here, and an override supplies the worker. Both run paths use the result
    ''' immediately.
    ''' </summary>
    Protected Overridable Function CreateRocnaObjekt(lAplikaciaDataDo As AplikaciaData, lAplikaciaDataZ As AplikaciaData) As RocnaUzavierkaBase
        Return Nothing
    End Function

    Public Overridable Sub PripravSqlInsert()
        oRocna.SpracujRocne(RocnaUzavierkaBase.eRocnaRezim.Insert)

    End Sub
    Public Overridable Sub PripravSqlUpdate()
        oRocna.SpracujRocne(RocnaUzavierkaBase.eRocnaRezim.Update)
    End Sub
    ''' <summary>
    ''' When lenLog is True, DajDoTxt replaces execution, so nothing is written to the target year
    ''' by this step.
    ''' </summary>
    Public Overridable Sub SpustiSql(ByVal lenLog As Boolean)
        If lenLog Then
            oRocna.DajDoTxt()
        Else
            oRocna.SpustiSqlRocne()
        End If
    End Sub
    ''' <summary>
    ''' Appends one line per enabled checkbox, e.g. a checked box "X" adds "X: Áno []" and a line
    ''' break. Disabled boxes add nothing, and ByRef lets callers build up the list.
    ''' </summary>
    Protected Sub DoplnZoznamZmien(ByRef ZoznamZmien As String, CheckEdit As bCheckEdit)
        If CheckEdit.Enabled = False Then Exit Sub
        ZoznamZmien = $"{ZoznamZmien}{CheckEdit.Text}: {If(CheckEdit.Checked, "Áno", "Nie")} [{""}]{vbCrLf}"

    End Sub

    ''' <summary>
    ''' These hooks are empty in this class. PrepoctyPo runs after the worker has been disposed.
    ''' </summary>
    Public Overridable Sub SpustiDalsiePrepocty(ByVal lenLog As Boolean)
    End Sub
    Public Overridable Sub PrepoctyPo(ByVal lenLog As Boolean, ByVal lAplikaciaDataDo As AplikaciaDataEcosun)
    End Sub

    ''' <summary>
    ''' Looks the year up by Nazov in the shared unit of work and returns False only when the year
    ''' is missing and may not be created.
    ''' </summary>
    Private Function PreverExistenciuRoku(ByVal lrokDo As String) As Boolean
        Dim UctRokHladaj = uow.FindObject(Of tUctovnyRok)(CriteriaOperator.Parse("Nazov = ?", lrokDo))
        Dim dateFrom, dateTo As Date
        If UctRokHladaj Is Nothing Then
            ' A calendar year is created with the active year's start and end shifted by one year,
            ' whatever name is requested. For example, with an active 2024 running 1.1 to 31.12,
            ' creating "2025" gives the 2025 dates.
            If AplikaciaData.ROT.AppRok.JeKalendarny Then
                Dim UctRokVytvor = New tUctovnyRok(uow)
                UctRokVytvor.Nazov = lrokDo
                UctRokVytvor.Zaciatok = AplikaciaData.ROT.AppRok.RokuZaciatok.AddYears(1)
                UctRokVytvor.Koniec = AplikaciaData.ROT.AppRok.RokuKoniec.AddYears(1)
                uow.CommitChanges()
                ObneDor.EcoSun.Data.SpolocneAppDataEcoSun.NaplnZoznamRokov(uow, AplikaciaData)
                uow.CommitChanges()
            ElseIf RocnaSposob = eRocnaSposob.Reverzna AndAlso lrokDo = RokDo Then
                If Not AplikaciaData.SpolocneAppData.PosunutyRok Then
                    Info.Zakaz("Vytvorenie posunutého účtovného roka nie je povolené. Zapnite podporu posunutého roka v parametroch.")
                    Return False
                End If
                If Not UctovnyRokNavigacia.TryDajRozsahNasledujucehoRoka(AppRokZ, dateFrom, dateTo) Then
                    Info.Zakaz($"Pre účtovný rok {RokZ} nie je možné určiť rozsah nasledujúceho roka.")
                    Return False
                End If
                UctRokHladaj = New tUctovnyRok(uow) With {.Nazov = lrokDo, .Popis = $"{dateFrom:d} - {dateTo:d}", .Zaciatok = dateFrom, .Koniec = dateTo}
                uow.CommitChanges()
                ObneDor.EcoSun.Data.SpolocneAppDataEcoSun.NaplnZoznamRokov(uow, AplikaciaData)
                ' After the list reloads, AppRokDo points at the newly created year, which
                ' OznacUzavierkuAkoHotovu later uses.
                AppRokDo = AplikaciaData.ROTDict.HlavneRoky(lrokDo)

            Else
                Info.Zakaz($"Účtovný rok {lrokDo} neexistuje.")
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' The worker reuses this callback both for queries and for log lines. When prerusit arrives
    ''' True, the user's yes or no answer is written back through ByRef with the splash hidden.
    ''' Otherwise non-empty lines go to the memo, scroll into view, and are also written to the
    ''' worker's log.
    ''' </summary>
    Private Sub ImportLog(info1 As String, ByRef prerusit As Boolean)
        If prerusit Then
            AplikaciaWin.SplashShownHiden(True)
            If Info.Yn("Prerušiť ročnú uzávierku?") Then
                prerusit = True
            Else
                prerusit = False
            End If
            AplikaciaWin.SplashShownHiden(False)
        Else
            If Not String.IsNullOrEmpty(info1) Then
                Me.pBMemoEditImport.Text = pBMemoEditImport.Text & info1 & vbCrLf
                pBMemoEditImport.SelectionStart = pBMemoEditImport.Text.Length
                pBMemoEditImport.ScrollToCaret()
                oRocna.ZapisLog(info1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' This shared variant writes only to the log of sRocna and leaves the memo untouched.
    ''' </summary>
    Protected Shared Sub ImportLogIbaTxt(ByVal info1$, ByRef prerusit As Boolean)
        sRocna.ZapisLog(info1)
    End Sub
    ''' <summary>
    ''' Zobrazí správu o priebehu importu.
    ''' </summary>
    Public Shared Sub InformujPriImporte(ByVal info1 As String, ByVal info2 As String, ByVal info3 As String, ByVal infoValue As Integer, ByVal Cancel As Boolean, ByVal Progress2 As Boolean)
        ' infoValue is either a message kind or a progress value. Warning and notice kinds show a
        ' dialog with the splash hidden, and every other value is forwarded as progress.
        Select Case infoValue
            Case eInfo.Vystraha
                AplikaciaWin.SplashShownHiden(True)
                Info.Vystraha(info1, info2, info3)
                AplikaciaWin.SplashShownHiden(False)
            Case eInfo.OznamBezOddelovacov
                AplikaciaWin.SplashShownHiden(True)
                Info.Oznam(info1, info2, info3)
                AplikaciaWin.SplashShownHiden(False)
            Case Else
                AplikaciaWin.AktualizujProgress(info1, info2, info3, infoValue, Cancel, Progress2)
        End Select
    End Sub

    ''' <summary>
    ''' Uses its own short-lived unit of work. The target name comes from AppRokDo, or from the
    ''' target data's year when AppRokDo is Nothing. OK is set even when no matching year is found.
    ''' </summary>
    Protected Sub OznacUzavierkuAkoHotovu()
        Using uow = New UnitOfWorkEcoSun(AplikaciaWin.AplikaciaData)
            Dim noviRokNazov As String = If(Me.AppRokDo Is Nothing, Me.AplikaciaDataDo.ROT.AppRok.Rok, Me.AppRokDo.Rok)
            Dim UctRokVytvor = uow.FindObject(Of tUctovnyRok)(CriteriaOperator.Parse("Nazov = ?", noviRokNazov))
            If UctRokVytvor IsNot Nothing Then
                AktualizujUctRok(UctRokVytvor)
                uow.CommitChanges()
                ObneDor.EcoSun.Data.SpolocneAppDataEcoSun.NaplnZoznamRokov(uow, AplikaciaWin.AplikaciaData)
            End If
        End Using
        Me.OK = True
    End Sub

    ''' <summary>
    ''' Marks the year and reloads the years before the menu reset and the calls on the main form,
    ''' so those calls see the updated list.
    ''' </summary>
    Protected Sub VykonajPoUzavierke()
        Dim vMainForm = CType(AplikaciaWin.MainForm, frmMDIEcoSunMain)
        OznacUzavierkuAkoHotovu()
        AplikaciaWin.MainForm.ReloadRoky()

        vMainForm.HlavneMenuReset()
        vMainForm.VyvolajRocnu(eRocnaSposob.Nic)
        ' Only the simple transition switches the active period to the target year. It passes the
        ' year, the period and the application as an integer, joined with semicolons.
        If RocnaSposob = eRocnaSposob.Jednoduchy_prechod_do_noveho_roka Then
            Dim vRok = Me.AplikaciaDataDo.ROT.AppRok.Rok
            Dim vObd = Me.AplikaciaDataDo.ROT.Obdobie.ToString
            Dim vApli = AplikaciaWin.ROT.Aplikacia
            vMainForm.NacZapAktUzROT(False, vRok, vObd, vApli, Me.AplikaciaDataDo)
            vMainForm.ZmenaObdobia($"{vRok};{vObd};{CInt(vApli).ToString}")
        End If
        If vMainForm.MenuMain IsNot Nothing Then vMainForm.MenuMain.ZmenaObdobia()
        ' The ?. chain covers a worker that was never created, and the report is shown only when
        ' it is non-empty.
        If oRocna?.SpravaPoUzavierke?.IsNotEmpty = True Then
            Info.ZobrazitText("Správa", oRocna.SpravaPoUzavierke, True, True)
        End If
    End Sub

    Protected Overridable Sub AktualizujUctRok(UctRokHladaj As tUctovnyRok)
    End Sub

    ''' <summary>
    ''' Any close with OK set, including the close triggered from the OK click, runs the
    ''' post-closure steps.
    ''' </summary>
    Private Sub FormRocna_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If OK Then VykonajPoUzavierke()
    End Sub


    ''' <summary>
    ''' The base returns an error with an empty description, so a reverse closure is refused unless
    ''' an override allows it.
    ''' </summary>
    Protected Overridable Function VyhovujeAppDataCielovehoRokuReverznejUzavierke(ADE As AplikaciaDataEcosun) As (chyba As Boolean, popis As String)
        Return (chyba:=True, popis:=String.Empty)
    End Function


End Class
