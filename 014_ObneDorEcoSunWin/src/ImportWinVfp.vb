' Runs the import of data from a prepared VFP module directory into the EcoSun data of a chosen
' year, through a form whose subclasses supply the module strings, the import buttons and the
' concrete import object. ZistiAktualneImpData reads the preparation DBF into oImpPar and fills
' the year lookup. Each change of year goes through PripravAppData, which builds
' VybraneAplikaciaData, Uow and the button states for that year. Each button handler calls
' CreateImportVfpEcosun to create and hook vfp, runs one import step and then calls
' DisposeImportVfpEcosun, which unhooks vfp and sets the button status from its flags. Timers on
' the main form are suspended from construction until the form closes, and the shared
' VycistiAgendy deletes agenda tables year by year.
Option Compare Text

Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.ImportVfp
Imports System.Windows.Forms
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraLayout
Imports Drawing = System.Drawing
Imports SysCon = System.ComponentModel
Imports XmlSer = System.Xml.Serialization
Imports XmlSch = System.Xml.Schema
Imports XmlPrim = System.Xml
Imports System.Security
Imports DevExpress.XtraBars
''' <summary>
''' Base form for the VFP imports. Subclasses fill ButtonsBase in InitButtons, assign vfp in
''' InitImportClass and return a reader from GetImportVfp; the versions here do nothing or return
''' Nothing.
''' </summary>
Public Class ImportWinVfp
    Inherits bXtraFormParam

    ''' <summary>
    ''' Module name that is interpolated into every warning, so each subclass names its own module.
    ''' </summary>
    Protected Overridable Property strVfpModul As String = "Modul"
    ''' <summary>
    ''' Second line of the warning shown when the preparation DBF is missing.
    ''' </summary>
    Protected Overridable Property strVfpPripravaText As String = ""
    ''' <summary>
    ''' File name of the preparation DBF, appended to the chosen directory after a trailing
    ''' backslash is added.
    ''' </summary>
    Protected Overridable Property strVfpPripravaDbf As String = ""
    ''' <summary>
    ''' Subdirectory under the module directory that is passed to DajZoznamRokov to list the
    ''' available years.
    ''' </summary>
    Protected Overridable Property strVfpModulAdresar As String = ""

    ''' <summary>
    ''' The constructor creates this for the main AplikaciaData. PripravAppData replaces it with a
    ''' unit of work for the selected year.
    ''' </summary>
    Protected Uow As UnitOfWorkEcoSun
    Private lValidationRuleAdresar As ValidationRuleAdresar
    ''' <summary>
    ''' Data of the year selected in pbLookUpEditRok. CreateImportVfpEcosun continues only when its
    ''' ROT year equals the lookup value.
    ''' </summary>
    Protected VybraneAplikaciaData As AplikaciaDataEcosun
    Private VybranyAkyRok As String
    ''' <summary>
    ''' Becomes True once PripravRok reports a newly prepared year. Nothing in this class sets it
    ''' back, so every later VolajObnovuRokov reloads the year list.
    ''' </summary>
    Private MamNoveRokyVyrobene As Boolean = False

    ''' <summary>
    ''' Collects the lines passed to ImportLog. CreateImportVfpEcosun clears it, and KoniecImp
    ''' copies it into the memo.
    ''' </summary>
    Protected LogText As String
    ''' <summary>
    ''' Full log path taken from vfp on disposal. It is cleared when a new import starts and opened
    ''' by the log button.
    ''' </summary>
    Protected LogovySubor As String = ""

    ''' <summary>
    ''' Created anew by InitImportClass for each run and released by DisposeImportVfpEcosun.
    ''' CreateImportVfpEcosun uses it right after InitImportClass, so an override has to assign it.
    ''' </summary>
    Public WithEvents vfp As ImportVfpEcosun
    ''' <summary>
    ''' Parameters read from the preparation DBF. Nothing means no usable directory was read, and
    ''' CreateImportVfpEcosun then returns False.
    ''' </summary>
    Protected oImpPar As ImpNetPar

    ''' <summary>
    ''' Cursor captured when the form is created. DisposeImportVfpEcosun restores it after each
    ''' import.
    ''' </summary>
    Private saveCursor As Cursor = Cursor.Current
    ''' <summary>
    ''' Years available in the module, bound as the lookup data source. It is disposed before each
    ''' reload.
    ''' </summary>
    Private ListRokov As DataTable
    ''' <summary>
    ''' Passed to PripravRok only when PripravAppData is called for a running import. Otherwise -1
    ''' is passed.
    ''' </summary>
    Protected Overridable Property AplikaciaTyp As eAplikaciaTyp

#Region "Controls"

    Protected WithEvents pbLookUpEditRok As bLookUpEdit
    Protected WithEvents pbMemoEditImport As bMemoEdit
    Protected WithEvents pbSimpleButtonLogSubor As bSimpleButton
    Protected WithEvents pbTabbedControlGroup1 As TabbedControlGroup
    Protected WithEvents pbLayoutControlGroupPriebeh As bLayoutControlGroup
    Protected WithEvents pbTextEdit2 As bTextEdit
    Protected WithEvents pbTextEdit1 As bTextEdit
    Protected WithEvents btnImport As bButtonImport
    Protected WithEvents pbtnPripravRok As bSimpleButton
    Protected WithEvents pbtnNacitajVFP As bSimpleButton
    Protected WithEvents pbtnImportAll As bSimpleButton
    Protected WithEvents pbtnImportRest As bSimpleButton
#End Region

    ''' <summary>
    ''' Parameter object bound to the editors. It supplies the path, the continue-on-error switch
    ''' and the year fields used throughout.
    ''' </summary>
    Protected EditObjectBase As ImportVfp.ImportVfpEcosunParametre

    ''' <summary>
    ''' DirectCast throws if AplikaciaData is not an AplikaciaDataEcosun.
    ''' </summary>
    Protected ReadOnly Property oAplikaciaData As AplikaciaDataEcosun
        Get
            Return DirectCast(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    ''' <summary>
    ''' Skips the unit of work in the designer. The main form must be a frmMDIEcoSunMain, because
    ''' its timers are suspended here and resumed only in the Closed handler.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        If Not DesignMode Then
            Uow = New UnitOfWorkEcoSun(AplikaciaData)
        End If
        DirectCast(AplikaciaWin.MainForm, frmMDIEcoSunMain).oManageTimersEcoSun.SuspendAll()
    End Sub

    ''' <summary>
    ''' Does no setup: no unit of work is created and no timers are suspended.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Hook where subclasses add their buttons to ButtonsBase. SetButtonsInit clears the list
    ''' before calling it, so buttons are not duplicated.
    ''' </summary>
    Protected Overridable Sub InitButtons()

    End Sub

    ''' <summary>
    ''' Starts from the main form's data and current year before any year is picked. It resets the
    ''' settings and then builds the button order.
    ''' </summary>
    Protected Overridable Sub PoInite()
        SpolFun.DetectVFPOLEDB(True)
        VybraneAplikaciaData = AplikaciaWin.MainForm.AplikaciaData
        VybranyAkyRok = AplikaciaData.ROT.AppRok.Rok
        VybraneAplikaciaData.Nastavenia.ResetNastaveni()
        SetButtonsInit()
    End Sub
    ''' <summary>
    ''' Buttons in the order they were added. EnableAllButtons walks this list, while Buttons holds
    ''' the same buttons sorted by Poradie for running.
    ''' </summary>
    Public ButtonsBase As New List(Of bButtonImport)
    Public Buttons As List(Of bButtonImport)

    ''' <summary>
    ''' With Poradie 3, 1, 2 and every status 0, the order becomes 1, 2, 3 and all are disabled
    ''' outside developer mode; then the button with Poradie 1 is re-enabled. If StavImport is
    ''' Nothing, the ?. comparison gives Nothing and the button keeps its state.
    ''' </summary>
    Private Sub SetButtonsInit()
        ButtonsBase.Clear()
        InitButtons()
        Buttons = (From b As bButtonImport In ButtonsBase Order By b.Poradie).ToList()
        For Each btn As bButtonImport In Buttons
            If btn.StavImport?.Stav = 0 Then
                If Not Systemove.VyvojarskyMod Then
                    btn.Enabled = False
                End If
            End If
        Next
        If Buttons.Count > 0 Then Buttons(0).Enabled = True
    End Sub

    ''' <summary>
    ''' Set by ImportLog when the user confirms cancelling. DisposeImportVfpEcosun checks it before
    ''' the error flags.
    ''' </summary>
    Public Prerusene As Boolean = False

    ''' <summary>
    ''' Runs the buttons in Poradie order and enables each one after its run. Example: if the
    ''' statuses after running are 1, 4, 3, the loop stops after the third unless
    ''' PokracovatNapriekChybe is set, and later buttons stay unrun.
    ''' </summary>
    Protected Sub RunAllImports()
        For Each btn As bButtonImport In Buttons
            btn.Run()
            btn.Enabled = True
            If EditObjectBase.PokracovatNapriekChybe = False And Not (btn.StavImport.Stav = 4 Or btn.StavImport.Stav = 1) Then Exit For
        Next

    End Sub

    ''' <summary>
    ''' Skips buttons already at status 4 or 1, so a rerun after a stop starts at the first
    ''' unfinished step and stops under the same rule as RunAllImports.
    ''' </summary>
    Protected Sub RunRestImports()
        For Each btn As bButtonImport In Buttons
            If btn.StavImport.Stav = 4 Or btn.StavImport.Stav = 1 Then
                Continue For
            End If
            btn.Run()
            btn.Enabled = True
            If EditObjectBase.PokracovatNapriekChybe = False And Not (btn.StavImport.Stav = 4 Or btn.StavImport.Stav = 1) Then Exit For
        Next

    End Sub

    ''' <summary>
    ''' EndCurrentEdit pushes pending editor values into EditObjectBase before the validation rules
    ''' read them.
    ''' </summary>
    Protected Function MozemPokracovat() As Boolean
        Me.BindingContext(EditObjectBase).EndCurrentEdit()
        Return dxValidationProvider1.ValidateEx
    End Function

    ''' <summary>
    ''' Hidden controls are not validated, so a path rule on a tab that is not shown does not block
    ''' the import. Only the last rule created is kept in the field.
    ''' </summary>
    Protected Sub InitValidationRules(ByVal popis As String, ByVal bButton As bButtonEdit, ByVal cesta As String, ByVal subor As String)
        dxValidationProvider1.ValidateHiddenControls = False
        lValidationRuleAdresar = New ValidationRuleAdresar(popis, bButton, cesta, subor, ErrorType.Warning)
        dxValidationProvider1.SetValidationRule(bButton, lValidationRuleAdresar)
    End Sub

    ''' <summary>
    ''' Stores the button for the status calls, validates, creates vfp and runs step lcoimp. When
    ''' NerobTryCatchPriImporte is set, exceptions reach the caller and the disposal below is not
    ''' reached.
    ''' </summary>
    Protected Sub BImportuj(ByVal lbtnImport As bButtonImport, ByVal lcoimp As Integer, ByVal hlpr As ImportVfp.DbfImportHelper)
        Me.btnImport = lbtnImport
        If MozemPokracovat() Then
            'niekedy je potrebné aby sa frmImport zatvoril pre uvolnenie súborov vfp
            'nateraz sa toto rieši tým, že sa vytvorí nová inštancia ImportVfp
            Dim ImportPovolilVFP As Boolean = CreateImportVfpEcosun("")
            If ImportPovolilVFP Then
                If AplikaciaData.SpolocneAppData.NerobTryCatchPriImporte Then
                    vfp.Import(lcoimp, hlpr)
                Else
                    Try
                        vfp.Import(lcoimp, hlpr)
                    Catch ex As Exception
                        ' Hides the splash so the user can see what follows.
                        AplikaciaWin.SplashShownHiden(True)
                        ' Prefers the inner exception's text, which usually carries the database
                        ' message.
                        Dim ist = If(ex.InnerException IsNot Nothing, ex.InnerException.Message, ex.Message)
                        ' uniquecislofa is tested before uniquecislo because any message
                        ' containing the first also contains the second.
                        If ex.Message.ToLower.Contains("uniquecislofa") Then
                            vfp.zapisLogovyRiadok("&CDuplicitné číslo FA:" & vbNewLine & ist)
                        ElseIf ex.Message.ToLower.Contains("uniquecislo") Then
                            vfp.zapisLogovyRiadok("&CDuplicitné číslo DL:" & vbNewLine & ist)
                        ElseIf ex.Message.ToLower.Contains("uniquecislovariantkod") Then
                            vfp.zapisLogovyRiadok("&CDuplicitné číslo katalógovej karty:" & vbNewLine & ist)
                        ElseIf ex.Message.ToLower.Contains("uniqueskladkatalog") Then
                            vfp.zapisLogovyRiadok("&CDuplicitné číslo karty na sklade:" & vbNewLine & ist)
                        Else
                            vfp.zapisLogovyRiadok("&C" & ex.Message & vbNewLine & ex.StackTrace)
                        End If
                    End Try
                End If

                ' Unhooks and releases vfp and sets the button status from the interrupt and error
                ' flags.
                DisposeImportVfpEcosun(ImportPovolilVFP)
            Else
                ' Reached when CreateImportVfpEcosun refused, for example because no preparation
                ' data was read.
                btnImport.SetStatus(eImportVfpStav.Chyba, LogovySubor)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as BImportuj but runs ImportObneDor. Exceptions are always caught and written to
    ''' the log.
    ''' </summary>
    Protected Sub BImportujSun(ByVal lbtnImport As bButtonImport, ByVal lcoimp As Integer, ByVal hlpr As ImportVfp.DbfImportHelper)
        Me.btnImport = lbtnImport
        If MozemPokracovat() Then
            'niekedy je potrebné aby sa frmImport zatvoril pre uvolnenie súborov vfp
            'nateraz sa toto rieši tým, že sa vytvorí nová inštancia ImportVfp
            Dim ImportPovolilVFP As Boolean = CreateImportVfpEcosun("")
            If ImportPovolilVFP Then
                Try
                    vfp.ImportObneDor(lcoimp)
                Catch ex As Exception
                    AplikaciaWin.SplashShownHiden(True)
                    vfp.zapisLogovyRiadok("&C" & ex.Message & vbNewLine & ex.StackTrace)
                End Try

                DisposeImportVfpEcosun(ImportPovolilVFP)
            Else
                btnImport.SetStatus(eImportVfpStav.Chyba, LogovySubor)
            End If
        End If
    End Sub

    ''' <summary>
    ''' If the own organization already exists and the user declines the update, the button is
    ''' marked OK without importing anything.
    ''' </summary>
    Protected Sub ImportujVlastnuOrganizaciu(ByVal btnVlastnaFirma As bButtonImport, ByVal lcoimp As Integer, ByVal hlpr As ImportVfp.DbfImportHelper)
        Me.btnImport = btnVlastnaFirma
        If MozemPokracovat() Then
            Dim lNastaveniaEcosunGlobal = DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global
            If lNastaveniaEcosunGlobal.VlastnaOrganizacia IsNot Nothing Then
                If Not Info.Yn("Vlastná firma už existuje, chcete ju aktualizovať z VFP (Instal.dbf)?") Then
                    SetButtonStatus(eImportVfpStav.OK, LogovySubor)
                    Return
                End If
            End If
            Dim ImportPovolilVFP As Boolean = CreateImportVfpEcosun("")
            If ImportPovolilVFP Then
                Dim ImpNetRozne = New ImportVfp.ImpNetRozne
                If lNastaveniaEcosunGlobal.VlastnaOrganizacia IsNot Nothing Then
                    ' The existing Oid is passed so ImportInstal can update that record.
                    ' Guid.Empty is passed when there is none.
                    ImpNetRozne.NavratOid = lNastaveniaEcosunGlobal.VlastnaOrganizacia.Oid
                Else
                    ImpNetRozne.NavratOid = Guid.Empty
                End If

                vfp.ImportInstal(ImpNetRozne)

                ' Disposal sets the button status and the log path from vfp's flags before the two
                ' summary lines below are added to LogText.
                DisposeImportVfpEcosun(False)
                ImportLog("Načítanie vlastnej organizácie prebehlo v poriadku", False)
                ImportLog(ImpNetRozne.NavratText, False)
                DisposeImportVfpEcosun(ImportPovolilVFP)
            Else
                SetButtonStatus(eImportVfpStav.Chyba, LogovySubor)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Does nothing when no button is current, for example when an import is started without a
    ''' button.
    ''' </summary>
    Private Sub SetButtonStatus(ByVal Stav As eImportVfpStav, ByVal logovySubor As String)
        If btnImport Is Nothing Then Exit Sub
        btnImport.SetStatus(Stav, logovySubor)
    End Sub

    ''' <summary>
    ''' Messages are shown by default when there is no current button.
    ''' </summary>
    Private Function ZobrazovatHlasky() As Boolean
        If btnImport Is Nothing Then Return True Else Return btnImport.ZobrazovatHlasky
    End Function

#Region "Import"

    ''' <summary>
    ''' Progress handler raised by vfp. Value -6 goes to Info.Vystraha and -5 to Info.Oznam, with
    ''' the splash hidden during the dialog. Any other value is forwarded as progress.
    ''' </summary>
    Protected Sub InformujPriImporte(ByVal info1 As String, ByVal info2 As String, ByVal info3 As String,
                                     ByVal infoValue As Integer, ByVal Cancel As Boolean, ByVal Progress2 As Boolean)
        Select Case infoValue
            Case -6
                AplikaciaWin.SplashShownHiden(True)
                If ZobrazovatHlasky() Then Info.Vystraha(info1, info2, info3)
                AplikaciaWin.SplashShownHiden(False)
            Case -5
                AplikaciaWin.SplashShownHiden(True)
                If ZobrazovatHlasky() Then Info.Oznam(info1, info2, info3)
                AplikaciaWin.SplashShownHiden(False)
            Case Else
                AplikaciaWin.AktualizujProgress(info1, info2, info3, infoValue, Cancel, Progress2)
        End Select
    End Sub

    ''' <summary>
    ''' Uses a temporary unit of work to refill the year list and disposes it after the main form
    ''' reloads its years.
    ''' </summary>
    Private Sub VolajObnovuRokov()
        If MamNoveRokyVyrobene Then
            Dim un1 As New UnitOfWorkEcoSun(AplikaciaData)
            SpolocneAppDataEcoSun.NaplnZoznamRokov(un1, AplikaciaData)
            AplikaciaWin.MainForm.ReloadRoky()
            un1.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Reads the year from the lookup, so callers must make sure it has a value. SpustenyImport
    ''' decides whether the import type reaches PripravRok.
    ''' </summary>
    Protected Sub PripravAppData(ByVal SpustenyImport As Boolean)
        Dim akyRok As String = pbLookUpEditRok.EditValue.ToString
        Dim pTyp As eAplikaciaTyp = -1
        If SpustenyImport Then
            pTyp = AplikaciaTyp
        End If
        If ImportVfpEcosun.PripravRok(akyRok, String.Empty, AplikaciaData, pTyp) Then
            MamNoveRokyVyrobene = True
            VolajObnovuRokov()
        End If

        VybranyAkyRok = akyRok
        ' A non-calendar year in HlavneRoky uses the string overload. Every other case goes
        ' through CInt, so, for example, "2024" becomes 2024 and the year text must be numeric.
        If AplikaciaWin.ROTDict.HlavneRoky.ContainsKey(akyRok) AndAlso _
                Not AplikaciaWin.ROTDict.HlavneRoky(akyRok).JeKalendarny Then
            VybraneAplikaciaData = DatoveFunkcieEcosun.VytvorAppDataPodlaRoka(AplikaciaData, akyRok,
                                                                              eAplikaciaTyp.EcoSun)
        Else
            VybraneAplikaciaData = DatoveFunkcieEcosun.VytvorAppDataPodlaRoka(AplikaciaData, CInt(akyRok), eAplikaciaTyp.EcoSun)
        End If


        ' Prepares the yearly import tables, then switches Uow to the selected year's data.
        DatoveFunkcieEcosun.VytvorImportVfpRocna(VybraneAplikaciaData)
        Uow = New UnitOfWorkEcoSun(VybraneAplikaciaData)

        ' Recomputes the button order and enabled states for the newly selected year.
        SetButtonsInit()

        ' Counts tDokladTyp records in the selected year. A count of zero starts the conversion
        ' for that year's data.
        Dim DokladyCount As Integer = CType(Uow.Evaluate(Of tDokladTyp)(CriteriaOperator.Parse("Count()"), Nothing), Integer)

        If DokladyCount = 0 Then
            AplikaciaWin.MainForm.SpustiKonverziuNejako(EcoSpustit.Zaznamenat, False, VybraneAplikaciaData, True)
        End If

    End Sub

    Protected Sub CheckVfpOledb()
        SpolFun.DetectVFPOLEDB(False)
    End Sub

    ''' <summary>
    ''' Raised by vfp. When prerusit comes in True, the user is asked, and the ByRef answer goes
    ''' back to vfp: True with Prerusene set, or False so the import continues. Otherwise non-empty
    ''' text is appended to LogText.
    ''' </summary>
    Protected Sub ImportLog(ByVal info1 As String, ByRef prerusit As Boolean)

        If prerusit Then
            AplikaciaWin.SplashShownHiden(True)
            If Info.Yn("Naozaj prerušiť?") Then
                prerusit = True
                LogText = LogText & "Prerušené používateľom..." & vbNewLine
                Prerusene = True
            Else
                prerusit = False
            End If
            AplikaciaWin.SplashShownHiden(False)
        Else
            If Not String.IsNullOrEmpty(info1) Then LogText = LogText & info1 & vbNewLine
        End If

    End Sub

    ''' <summary>
    ''' Moving the caret to the end and scrolling shows the last log line.
    ''' </summary>
    Protected Sub KoniecImp()
        pbMemoEditImport.Text = LogText
        pbMemoEditImport.SelectionStart = pbMemoEditImport.Text.Length
        pbMemoEditImport.ScrollToCaret()
    End Sub

    ''' <summary>
    ''' Removes the handlers first so the released instance no longer calls into the form.
    ''' LogSuborKomplet is read before Dispose. Status precedence is interrupt, then error count,
    ''' then OK, so an interrupted run that also had errors ends as Prerusene.
    ''' </summary>
    Protected Sub DisposeImportVfpEcosun(ByVal ZrusenyImport As Boolean)
        If vfp IsNot Nothing Then
            RemoveHandler vfp.ImportPriebehEvent, AddressOf InformujPriImporte
            RemoveHandler vfp.ImportLog, AddressOf ImportLog
            RemoveHandler vfp.KoniecImport, AddressOf KoniecImp
            vfp.KoniecImportu()
            SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Drawing.Point.Empty, False)
            Windows.Forms.Cursor.Current = saveCursor
            LogovySubor = vfp.LogSuborKomplet
            If Prerusene Then
                SetButtonStatus(eImportVfpStav.Prerusene, LogovySubor)
            ElseIf vfp.BolaChybaNejaka > 0 Then
                SetButtonStatus(eImportVfpStav.Chyba, LogovySubor)
            ElseIf vfp.BoloVarovanie > 0 Then
                SetButtonStatus(eImportVfpStav.OK, LogovySubor)
            Else
                SetButtonStatus(eImportVfpStav.OK, LogovySubor)
            End If
            ' Re-enables the log button that CreateImportVfpEcosun disabled at the start.
            pbSimpleButtonLogSubor.Enabled = True
            vfp.Dispose()
            vfp = Nothing
            AplikaciaWin.SplashClose(False)
        End If
    End Sub

#End Region

#Region "Button"

    ''' <summary>
    ''' Opens the log file with its associated program. Failures are ignored.
    ''' </summary>
    Private Sub BSimpleButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbSimpleButtonLogSubor.Click
        If Not String.IsNullOrEmpty(LogovySubor) Then
            If My.Computer.FileSystem.FileExists(LogovySubor) Then
                Try
                    System.Diagnostics.Process.Start(LogovySubor)
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Reads the preparation parameters on first use and prepares the selected year with the import
    ''' type. It continues only when the prepared data belongs to the lookup year, and it returns
    ''' vfp's Inicializuj result, or False otherwise.
    ''' </summary>
    Protected Function CreateImportVfpEcosun(ByVal lrok As String) As Boolean
        If oImpPar Is Nothing Then
            ZistiAktualneImpData(EditObjectBase.Cesta)
        End If
        If oImpPar Is Nothing Then
            Return False
        End If

        LogText = ""
        PripravAppData(True)
        Dim AkyRok As String = pbLookUpEditRok.EditValue.ToString
        Dim ImportPovolilVFP As Boolean = False
        If VybraneAplikaciaData IsNot Nothing _
             AndAlso Not String.IsNullOrEmpty(AkyRok) _
             AndAlso AkyRok.Equals(VybraneAplikaciaData.ROT.AppRok.Rok) Then
            EditObjectBase.RokAppData = VybraneAplikaciaData.ROT.AppRok.Rok
            InitImportClass()
            ' Example: with prepared year "2024" and lookup "2024", Rok is empty and RokImp is
            ' "2024". With lookup "2023", both become "2023".
            If oImpPar.Rok = AkyRok Then
                vfp.Rok = ""
                vfp.RokImp = oImpPar.Rok
            Else
                vfp.Rok = AkyRok
                vfp.RokImp = AkyRok
            End If

            Windows.Forms.Cursor.Current = Cursors.WaitCursor
            pbMemoEditImport.Text = ""
            If Not EditObjectBase.LogujLenChyby Then
            End If
            ' These three handlers are removed again in DisposeImportVfpEcosun.
            AddHandler vfp.ImportPriebehEvent, AddressOf InformujPriImporte
            AddHandler vfp.ImportLog, AddressOf ImportLog
            AddHandler vfp.KoniecImport, AddressOf KoniecImp

            ' These values are passed in and read back after Inicializuj, so what vfp sets there
            ' carries over to the next run through the private fields.
            vfp.FenrevelObneDorCesta = FenrevelObneDorCesta
            vfp.PocetZnakovPodsklad = PocetZnakovPodsklad

            ImportPovolilVFP = vfp.Inicializuj()

            ' The licence question is asked until LicencieImportovane is saved. Key value 0 or -1
            ' triggers the count import. Both happen whatever Inicializuj returned.
            If Not oAplikaciaData.Licencie.LicencieImportovane _
              AndAlso Info.Yn("Importovať licencie a nastavenie modulov?") Then
                vfp.ImportLicencii()
            End If
            If oAplikaciaData.Licencie.AkyJekluc = 0 _
                Or oAplikaciaData.Licencie.AkyJekluc = -1 Then
                vfp.ImportLicenciiPocet()
            End If
            oAplikaciaData.Licencie.LicencieImportovane = True
            oAplikaciaData.Licencie.SaveAndCommit()

            FenrevelObneDorCesta = vfp.FenrevelObneDorCesta
            PocetZnakovPodsklad = vfp.PocetZnakovPodsklad

            LogovySubor = ""
            pbSimpleButtonLogSubor.Enabled = False
        Else
            Info.Vystraha("Nebol vytvorený objekt AplikaciaData pre rok " & AkyRok)
        End If

        Return ImportPovolilVFP
    End Function

    Protected Overridable Sub InitImportClass()

    End Sub


    ''' <summary>
    ''' On the VFP engine it returns False without touching the controls. Otherwise it clears
    ''' oImpPar, the info texts and the lookup before reading again, so a failed read leaves the
    ''' lookup empty.
    ''' </summary>
    Protected Overridable Function ZistiAktualneImpData(ByVal lAdresa As String) As Boolean
        If oAplikaciaData.SQLEngine = eSQLEngineType.VFP Then Return False

        Dim cestaNastavena As Boolean = False
        oImpPar = Nothing

        pbTextEdit1.EditValue = ""
        pbTextEdit2.EditValue = ""

        lAdresa = Retazce.AddBs(lAdresa)
        If ListRokov IsNot Nothing Then ListRokov.Dispose()
        pbLookUpEditRok.Properties.DataSource = Nothing

        If Not DataSpolFun.MaHodnotu(lAdresa) Then
            ' An empty directory gives a warning and False.
            Info.Vystraha("Nie je vybratý adresár!", $"Nastavte cestu k modulu {strVfpModul}")
            Return cestaNastavena
        End If

        Dim lFi As New IO.FileInfo($"{lAdresa}{strVfpPripravaDbf}")
        If lFi.Exists Then
            oImpPar = New ImpNetPar
            ' Needs VybraneAplikaciaData to be set, as PoInite or PripravAppData do.
            EditObjectBase.RokAppData = VybraneAplikaciaData.ROT.AppRok.Rok
            ' Temporary reader from the subclass, used only for the parameters and the year list
            ' and disposed below.
            Dim svfp As ImportVfpEcosun = GetImportVfp(lFi)

            svfp.ImportDotNetParam(lFi.DirectoryName, lFi.Name, oImpPar)
            ListRokov = svfp.DajZoznamRokov($"{lAdresa}{strVfpModulAdresar}", oImpPar.Rok)

            ' A prepared year that is unknown in EcoSun gives a blocking message, but the function
            ' still returns True and fills the lookup.
            If oImpPar.Rok.IsNotEmpty Then
                If Not AplikaciaWin.ROTDict.HlavneRoky.ContainsKey(oImpPar.Rok) Then
                    Info.Zakaz(
                        $"Import z {strVfpModul} nie je možný!",
                        $"Vo {strVfpModul} sú pripravené dáta pre import v roku {oImpPar.Rok}.",
                        "Tento rok neexistuje v zozname rokov v EcoSun.",
                        $"Spustite v {strVfpModul} prípravu údajov na prenos dát v roku {EditObjectBase.RokAppData}.")
                End If
            End If

            svfp.KoniecImportu()
            svfp.Dispose()
            ' Example: Rok 2024 and Mesiac 6 show as "[2024 / 6]  [DiskFirma]".
            pbTextEdit1.EditValue = $"[{oImpPar.Rok} / {oImpPar.Mesiac}]  [{oImpPar.DiskFirma}]"
            pbTextEdit2.EditValue = $"{oImpPar.Firma} ({oImpPar.Ico})"

            cestaNastavena = True
            pbLookUpEditRok.VypniTriBodkyTlacitka = True
            pbLookUpEditRok.Properties.DataSource = ListRokov
            pbLookUpEditRok.Properties.ValueMember = "Rok"
            pbLookUpEditRok.Properties.DisplayMember = "Rok"
        Else
            VystrahaPripravaVoVFP()
        End If

        Return cestaNastavena
    End Function

    ''' <summary>
    ''' Returns Nothing here. The result is used right away in ZistiAktualneImpData, so subclasses
    ''' must override it.
    ''' </summary>
    Protected Overridable Function GetImportVfp(ByVal fi As IO.FileInfo) As ImportVfpEcosun
        Return Nothing
    End Function
    Protected Sub VystrahaPripravaVoVFP()
        Info.Vystraha($"Modul {strVfpModul} nie je pripravený na import!", strVfpPripravaText)
    End Sub

    ''' <summary>
    ''' Values kept between runs through CreateImportVfpEcosun.
    ''' </summary>
    Private FenrevelObneDorCesta As String
    Private PocetZnakovPodsklad As Integer


    ''' <summary>
    ''' Lets the user pick a DBF and writes generated code for it into the project's
    ''' EcoSun.DBF.Import folder under CestaProj. lAdresare remembers the last directory per
    ''' CestaProj, but a dictionary created here for a Nothing argument is not seen by the caller.
    ''' </summary>
    Public Sub GenClassFromDBF(ByVal CestaProj As String, ByVal CestaKoho As String, ByVal lAdresare As Dictionary(Of String, String),
    ByVal editobject As ImportVfp.ImportVfpEcosunParametre, ByVal lAplikaciaData As AplikaciaDataEcosun)

        If lAdresare Is Nothing Then lAdresare = New Dictionary(Of String, String)
        If Not lAdresare.ContainsKey(CestaProj) Then lAdresare.Add(CestaProj, String.Empty)
        Dim nazovAdresa As String = lAdresare(CestaProj)
        Using ofd As New OpenFileDialog()

            ofd.InitialDirectory = Retazce.AddBs(editobject.Cesta) & $"{CestaKoho}\"
            If Not nazovAdresa.IsEmpty Then ofd.InitialDirectory = nazovAdresa
            ofd.Filter = "File(*.dbf)|*.dbf"
            ofd.FilterIndex = 2
            ofd.RestoreDirectory = True
            If ofd.ShowDialog() <> DialogResult.OK Then Exit Sub

            Dim svfp As ImportVfp = New ImportVfp(lAplikaciaData, editobject)
            Dim vyber As String = ofd.FileName
            Dim gen As String = svfp.GenerujObjektZDBF(vyber)
            Dim newsour As New IO.FileInfo(vyber)
            lAdresare(CestaProj) = newsour.DirectoryName
            Dim fs As IO.StreamWriter
            ' Example: SKLAD.DBF is lowered and title-cased to Sklad.Dbf, so the Replace below
            ' gives Sklad.vb.
            Dim nazov As String = Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(newsour.Name.ToLower)
            Dim cesta As String = Retazce.AddBs(lAplikaciaData.Cesty.DefaultDirProject)
            cesta = cesta & "EcoSun.DBF.Import\" & CestaProj & "\"
            Dim FajlVb As String = $"{cesta}{nazov.Replace(".Dbf", String.Empty) & ".vb"}"
            Dim flock As Boolean = False
            Dim robenie As Boolean = True
            Dim exi As Boolean = My.Computer.FileSystem.FileExists(FajlVb)
            If exi Then
                Dim o = IO.File.GetAttributes(FajlVb)
                ' A read-only target switches to a .vb.txt file next to it, which is written only
                ' if the user agrees.
                If (o And IO.FileAttributes.ReadOnly) = IO.FileAttributes.ReadOnly Then
                    flock = True
                    Info.OznamSourcesafe(1, FajlVb, "Skúste odstrániť tento zámok")
                End If
            End If
            If flock Then
                FajlVb = $"{cesta}{nazov.Replace(".Dbf", String.Empty) & ".vb.txt"}"
                If Not Info.Yn("Chcete vygenerovat pomocny txt súbor", FajlVb) Then robenie = False
            End If
            If robenie Then
                Try
                    ' Deletion errors are swallowed. The file is then written only if it no longer
                    ' exists, so a target that could not be deleted is left untouched.
                    If My.Computer.FileSystem.FileExists(FajlVb) Then My.Computer.FileSystem.DeleteFile(FajlVb)
                Catch ex As Exception

                End Try
                If Not My.Computer.FileSystem.FileExists(FajlVb) Then
                    fs = My.Computer.FileSystem.OpenTextFileWriter(FajlVb, True)
                    fs.Write(gen)
                    fs.Close()
                    Try
                        System.Diagnostics.Process.Start(FajlVb)
                    Catch ex As Exception
                    End Try
                End If
            End If
            svfp.Dispose()
        End Using
    End Sub


    ''' <summary>
    ''' Prepares the year without passing the import type.
    ''' </summary>
    Private Sub pbtnPripravRok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbtnPripravRok.Click
        PripravAppData(False)
    End Sub

    ''' <summary>
    ''' Enables the buttons only when preparation data was read successfully.
    ''' </summary>
    Private Sub pbtnNacitajVFP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbtnNacitajVFP.Click
        If ZistiAktualneImpData(EditObjectBase.Cesta) Then
            EnableAllButtons(True)
        Else
            EnableAllButtons(False)
        End If
    End Sub

    Private Sub btnImportAll_Click(sender As Object, e As EventArgs) Handles pbtnImportAll.Click
        RunAllImports()
    End Sub

    Private Sub btnImportRest_Click(sender As Object, e As EventArgs) Handles pbtnImportRest.Click
        RunRestImports()
    End Sub

    ''' <summary>
    ''' Exits on forms without the run-all buttons. It walks ButtonsBase, so the order does not
    ''' matter here.
    ''' </summary>
    Private Sub EnableAllButtons(enable As Boolean)
        If pbtnImportAll Is Nothing Then Exit Sub
        pbtnImportAll.Enabled = enable
        pbtnImportRest.Enabled = enable
        For Each btn As bButtonImport In ButtonsBase
            btn.Enabled = enable
        Next
    End Sub

    Private Sub pbLookUpEditRok_EditValueChanged(sender As Object, e As EventArgs) Handles pbLookUpEditRok.EditValueChanged
        NastavPrvkyPodlaRoku()
    End Sub

    ''' <summary>
    ''' With a year selected, it prepares that year and enables the buttons only if the module
    ''' offers it. An empty lookup disables them.
    ''' </summary>
    Protected Sub NastavPrvkyPodlaRoku()
        If DataSpolFun.MaHodnotu(pbLookUpEditRok.EditValue) Then
            PripravAppData(False)
            Dim exist As Boolean = ListObsahujeVybranyRok()
            EnableAllButtons(exist)

        Else
            EnableAllButtons(False)
        End If
    End Sub

    ''' <summary>
    ''' Example: for rows 2022, 2023, 2024 with 2024 selected, the year is found and it is the
    ''' highest, so NajvyssiRok becomes True. The first column must convert with CInt.
    ''' </summary>
    Private Function ListObsahujeVybranyRok() As Boolean
        Dim find As Boolean = False
        Dim maxRok As Integer = 0
        If ListRokov IsNot Nothing Then
            For Each dr As DataRow In ListRokov.Rows
                If CInt(dr(0)) > maxRok Then maxRok = CInt(dr(0))
                If dr(0).ToString = pbLookUpEditRok.EditValue.ToString Then find = True
            Next
        End If
        NastavNajvyssiRok(maxRok)
        Return find
    End Function

    Protected Overridable Sub NastavNajvyssiRok(ByVal maxRok As Integer)
        If pbLookUpEditRok.EditValue.ToString = maxRok.ToString Then
            EditObjectBase.NajvyssiRok = True
        Else
            EditObjectBase.NajvyssiRok = False
        End If

    End Sub

    ''' <summary>
    ''' On the VFP engine it shows a blocking message and closes the form. Otherwise it sets the
    ''' controls for the current lookup value.
    ''' </summary>
    Private Sub ImportWinVfp_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Systemove.IsDesignMode Then Exit Sub

        If oAplikaciaData.SQLEngine = eSQLEngineType.VFP Then
            Info.Zakaz("Import z VFP nie je možný pre Firebird databázu.")
            Close()
        Else
            NastavPrvkyPodlaRoku()
        End If
    End Sub

    ''' <summary>
    ''' Clears every year, starting from the selected year's unit of work and data.
    ''' </summary>
    Protected Sub VycistiAgendy(ByVal zachovat As eZachovat)
        VycistiAgendy(Uow, VybraneAplikaciaData, zachovat, "")
    End Sub

    ''' <summary>
    ''' Needs a yes/no confirmation and a control code. Years come from tUctovnyRok sorted
    ''' descending by name and are narrowed to rok when it is given. Afterwards the conversion runs
    ''' for ADE.
    ''' </summary>
    Public Shared Sub VycistiAgendy(ByVal Uow As UnitOfWorkEcoSun, ADE As AplikaciaDataEcosun,
                                    ByVal zachovat As eZachovat, Optional ByVal rok As String = "")
        Dim lrok As String = rok

        Dim sRok As String = If(lrok.IsEmpty, "vo všetkých rokoch", $"v roku {lrok}")
        If Not Info.Yn($"Naozaj chcete vyčistiť tabuľky OASIS, SHOP, PU a JU {sRok}?", "Všetky záznamy z tabuliek budú nenávratene vymazané!") Then
            Exit Sub
        End If

        If DialogZadajKontrolnyKod.GetInstance(eTypOperacie.Vymazavanie).ShowDialog <> DialogResult.OK Then
            Exit Sub
        End If

        Dim lCoQ As New XPQuery(Of tUctovnyRok)(Uow)

        Dim lRokyList As List(Of String) = (From Roky As tUctovnyRok In lCoQ
                                            Select Roky.Nazov
                                            Order By Nazov Descending).ToList()

        If lrok.IsNotEmpty Then
            lRokyList = lRokyList.Where(Function(r) r = lrok).ToList
        End If

        ' On SQL Server the constraints are switched once around the whole loop through the main
        ' unit of work. For other engines they are switched per year below.
        If SqlDataHelper.GetSQLEngineType(Uow.AplikaciaData) = eSQLEngineType.SQLServer Then
            SqlDataHelper.VypniConstraint(Uow)
        End If

        For Each sRokV In lRokyList
            Dim lRokUow As UnitOfWorkEcoSun = DatoveFunkcieEcosun.DajUowRoka(sRokV, Uow, False, "1")

            If SqlDataHelper.GetSQLEngineType(lRokUow.AplikaciaData) <> eSQLEngineType.SQLServer Then
                SqlDataHelper.VypniConstraint(lRokUow)
            End If

            VycistiAgendyJedenRok(lRokUow, zachovat)

            If SqlDataHelper.GetSQLEngineType(lRokUow.AplikaciaData) <> eSQLEngineType.SQLServer Then
                SqlDataHelper.ZapniConstraint(lRokUow)
            End If
        Next

        If SqlDataHelper.GetSQLEngineType(Uow.AplikaciaData) = eSQLEngineType.SQLServer Then
            SqlDataHelper.ZapniConstraint(Uow)
        End If

        Info.Oznam("V agendách OASIS a PU boli vyčistené tabuľky vo všetkých rokoch", "Teraz prebehne inicializácia číselníkov pre rok " & ADE.Rok)
        AplikaciaWin.MainForm.SpustiKonverziuNejako(EcoSpustit.Zaznamenat, False, ADE, True)

    End Sub

    ''' <summary>
    ''' Deletes every table listed for the Fenrevel, Pu, Shop or JU applications, except those whose
    ''' application contains Pam and those kept by the zachovat rule. Then it sets both reset flags
    ''' on the year and commits.
    ''' </summary>
    Protected Shared Sub VycistiAgendyJedenRok(ByVal RokUow As UnitOfWorkEcoSun, ByVal zachovat As eZachovat)

        Dim saveCursor As System.Windows.Forms.Cursor = System.Windows.Forms.Cursor.Current
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        Dim CoCollection As New XPCollectionSun(Of tZoznamTabuliek)(RokUow,
                                                    CriteriaOperator.Parse($"{NameOf(tZoznamTabuliek.Aplikacia)} like ? or {NameOf(tZoznamTabuliek.Aplikacia)} like ? or {NameOf(tZoznamTabuliek.Aplikacia)} like ? or {NameOf(tZoznamTabuliek.Aplikacia)} like ?", "%Fenrevel%", "%Pu%", "%Shop%", "%JU%"))

        Dim tabs2 As HashSet(Of Type) = DataSpolFun.DajZoznamSuvisiacichTypovObjektov(RokUow,
           DataSpolFun.eSposobHladaniaZoznamuSuvisiacichTypovObjektov.TypyNaMazanie, True, New Type() {GetType(tSklad), GetType(tKarta), GetType(tKatalog), GetType(tOrganizacia), GetType(tCennikPolozka), GetType(tCennikOrganizacia)},
           New Type() {GetType(tPol), GetType(tDokladFenrevelShop)}, New String() {NameOf(tPol), NameOf(tDokladFenrevelShop)})
        Dim tabs As List(Of String) = (From x As Type In tabs2 Select x.Name).ToList
        Dim lPoc As Integer = CoCollection.Count
        Dim ndx As Integer = 0
        AplikaciaWin.ProgressBarInit($"Vymazávanie databázy ({RokUow.AplikaciaDataEcoSun.Rok})", lPoc)
        For Each t As tZoznamTabuliek In CoCollection
            AplikaciaWin.ProgressBarUpdate($"{ndx + 1}/{lPoc} - tabuľka ""{t.Nazov}"" [{t.Tabulka}]", ndx + 1)
            If t.Aplikacia.Contains("Pam") Then Continue For
            ' Zachovat keeps tables marked Zachovat. ZachovatUloh keeps those marked ZachovatUloh
            ' or Zachovat. ZachovatNastavenia keeps the same tables plus any whose table name is
            ' in tabs. For example, a table marked ZachovatUloh survives the second and third
            ' modes but not the first.
            If zachovat = eZachovat.Zachovat AndAlso t.ZachovatPriCisteni = eZachovat.Zachovat Then
                Continue For
            ElseIf zachovat = eZachovat.ZachovatUloh AndAlso
                    (t.ZachovatPriCisteni = eZachovat.ZachovatUloh OrElse t.ZachovatPriCisteni = eZachovat.Zachovat) Then
                Continue For
            ElseIf zachovat = eZachovat.ZachovatNastavenia AndAlso
                    (Not (t.ZachovatPriCisteni <> eZachovat.ZachovatUloh _
                     AndAlso t.ZachovatPriCisteni <> eZachovat.Zachovat) _
                     OrElse tabs.Contains(t.Tabulka)) Then
                Continue For
            End If
            ' Deletes all rows of the table's type through the year's unit of work.
            SqlDataHelper.DeleteAll(t.DajTypTabulky, RokUow)
            ndx += 1
        Next
        AplikaciaWin.ProgressBarClose()
        RokUow.AplikaciaDataEcoSun.UctovnyRok(RokUow).ResetFENREVEL = True
        RokUow.AplikaciaDataEcoSun.UctovnyRok(RokUow).ResetPU = True

        RokUow.CommitChanges()
        Windows.Forms.Cursor.Current = saveCursor

    End Sub

    ''' <summary>
    ''' Resumes the timers suspended in the constructor.
    ''' </summary>
    Private Sub ImportWinVfp_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        DirectCast(AplikaciaWin.MainForm, frmMDIEcoSunMain).oManageTimersEcoSun.ResumeAll()
    End Sub
End Class
