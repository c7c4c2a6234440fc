' Runs a startup wizard that checks whether payroll data from an older program can be carried over
' into this application, and imports it when data is missing. The constructor fixes the folder of
' the older program's export. When the check page opens, InicialzaciaKontrol reads the export's
' period, company ID, company name and version into the imp* fields. The Kontrola1–Kontrola5
' checks then run in a fixed order and stop at the first error. Kontrola4 and Kontrola5 can start
' long imports, and InformujPriImporteZWinPAM receives their progress events. The WizardPAM global
' setting is set to True only when every check passes, or when the user ticks the checkbox on the
' welcome page.
Option Compare Text
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw
Imports System.Xml
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering

Public Class PAMWizardForm
    Private lAplikaciaData As AplikaciaData
    ''' <summary>
    ''' One unit of work is kept for the form's lifetime and is used to count stored wage
    ''' calculations in Kontrola4 and Kontrola5.
    ''' </summary>
    Private uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' Root folder of the older program; every export file path and each import call is built from
    ''' it.
    ''' </summary>
    Public lCestaWinPam As String
    ''' <summary>
    ''' The imp* fields hold the values read from the export file, and they stay at their defaults
    ''' until InicialzaciaKontrol succeeds.
    ''' </summary>
    Private impAktualnyMesiac As Integer = 0
    Private impAktualnyRok As Integer = 0
    Private impICO As String = String.Empty
    Private impVerzia As String = String.Empty
    Private impFirma As String = String.Empty
    ''' <summary>
    ''' Empty means initialization succeeded. Each Kontrola function starts from this value, so an
    ''' initialization error carries into its result.
    ''' </summary>
    Private vysledokInicializacie As String = String.Empty
    Private lAktualnyMesiac As Integer
    Private lAktualnyRok As Integer
    Public Sub New(ByVal in_AplikaciaData As AplikaciaData)
        MyBase.New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        lAplikaciaData = in_AplikaciaData
        uow = New UnitOfWorkEcoSun(lAplikaciaData)
        Dim lGlobalSettings As tNastaveniaEcoSunGlobal = DirectCast(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global
        ' The data environment's VFP path takes priority, and the global VFP folder setting is
        ' used only when that path is empty. If both are empty, the field is left unset.
        If Not String.IsNullOrEmpty(lAplikaciaData.AktualneDatoveProstredie.VFPPath) Then
            lCestaWinPam = lAplikaciaData.AktualneDatoveProstredie.VFPPath
        Else
            If Not String.IsNullOrEmpty(lGlobalSettings.VfpEcoSunAdresar) Then lCestaWinPam = lGlobalSettings.VfpEcoSunAdresar
        End If
        ' Period and year currently open in the application; Kontrola4 and Kontrola5 compare them
        ' with the imported period to decide whether a separate data context is needed.
        lAktualnyMesiac = lAplikaciaData.ROT.Obdobie
        lAktualnyRok = CInt(lAplikaciaData.ROT.AppRok.Rok)
    End Sub
    ''' <summary>
    '''  Vykoná inicializácie programu podľa definovaných parametrov
    ''' </summary>
    Public Sub InicialzaciaKontrol()
        ' Inicializácie a kontroly zadaných nastavení
        If Not My.Computer.FileSystem.FileExists(lCestaWinPam & "\PAMW\ExportEcosunNet\NetObdobie.xml") Then
            vysledokInicializacie = "Starý program WinPAM nemá správnu verziu 4.48.822 alebo nemá spustenú prípravu na import údajov!" & vbCrLf &
            "Spustite vo WinPAM cez položky v hlavnom menu 'Systém', 'Servisné funkcie' voľbu 'H.Príprava na import .NET'"
            Exit Sub
            ' Nastavenia nie sú platné
        Else
            Dim lXmlDocument As XmlDocument = New XmlDocument()
            lXmlDocument.Load(lCestaWinPam & "\PAMW\ExportEcosunNet\NetObdobie.xml")
            ' Each child of the root element overwrites the same fields, so the values from the
            ' last record are the ones kept.
            For Each lNode As XmlNode In lXmlDocument.DocumentElement.ChildNodes
                ' Values are read by position: month, year, company ID, company name and version
                ' at indexes 0 to 4. A non-numeric month or year makes CInt throw.
                impAktualnyMesiac = CInt(lNode.ChildNodes.Item(0).InnerXml)
                impAktualnyRok = CInt(lNode.ChildNodes.Item(1).InnerXml)
                impICO = lNode.ChildNodes.Item(2).InnerXml.Trim()
                impFirma = lNode.ChildNodes.Item(3).InnerXml.Trim()
                ' XmlNodeList.Item returns Nothing for an index out of range, so a record with
                ' only four children counts as an export from an older tool.
                If lNode.ChildNodes.Item(4) Is Nothing Then
                    vysledokInicializacie = "Nainštalujte najnovšiu verziu strarej PAM a spustite prípravu na import údajov" & vbCrLf &
                    "cez položky v hlavnom menu 'Systém', 'Servisné funkcie', 'H.Príprava na import .NET' !"
                    Exit Sub
                Else
                    impVerzia = lNode.ChildNodes.Item(4).InnerXml.Trim()
                End If
            Next
        End If
    End Sub
    Private Sub WizardPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WizardPage1.PageInit
        InicialzaciaKontrol()
        ' Initialization errors are shown in the first check's labels, and no other check runs.
        If Not String.IsNullOrEmpty(vysledokInicializacie) Then
            BLabelVysledokKontroly1.Text = "Chyba"
            BLabelVysledokOznam1.Text = vysledokInicializacie
            Exit Sub
        End If
        ' kontrola verzie starého programu
        Dim vysledokKontroly As String = Kontrola1()
        If Not String.IsNullOrEmpty(vysledokKontroly) Then
            BLabelVysledokKontroly1.Text = "Chyba"
            BLabelVysledokOznam1.Text = vysledokKontroly
            Exit Sub
        Else
            BLabelVysledokKontroly1.Text = "OK"
        End If
        ' kontrola zhodnosti IČO
        vysledokKontroly = Kontrola2()
        If Not String.IsNullOrEmpty(vysledokKontroly) Then
            BLabelVysledokKontroly2.Text = "Chyba"
            BLabelVysledokOznam2.Text = vysledokKontroly
            Exit Sub
        Else
            BLabelVysledokKontroly2.Text = "OK"
        End If
        ' kontrola ovládača VFP
        vysledokKontroly = Kontrola3()
        If Not String.IsNullOrEmpty(vysledokKontroly) Then
            BLabelVysledokKontroly3.Text = "Chyba"
            BLabelVysledokOznam3.Text = vysledokKontroly
            Exit Sub
        Else
            BLabelVysledokKontroly3.Text = "OK"
        End If
        'kontrola importu roka 2016
        vysledokKontroly = Kontrola4()
        If Not String.IsNullOrEmpty(vysledokKontroly) Then
            BLabelVysledokKontroly4.Text = "Chyba"
            BLabelVysledokOznam4.Text = vysledokKontroly
            Exit Sub
        Else
            BLabelVysledokKontroly4.Text = "OK"
        End If
        'kontrola importu roka 2015
        vysledokKontroly = Kontrola5()
        If Not String.IsNullOrEmpty(vysledokKontroly) Then
            BLabelVysledokKontroly5.Text = "Chyba"
            BLabelVysledokOznam5.Text = vysledokKontroly
            Exit Sub
        Else
            BLabelVysledokKontroly5.Text = "OK"
        End If

        ' Reached only when all five checks return empty strings.
        DirectCast(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.WizardPAM = True
    End Sub
    Private Function Kontrola1() As String
        Dim ret As String = vysledokInicializacie
        ' kontrola verzie starého programu
        If String.IsNullOrEmpty(impVerzia) Then
            ret = "WinPAM nemá spustenú prípravu na import údajov! Spustite v starom systéme WinPAM cez položky v hlavnom menu" & vbCrLf _
            & "'Systém', 'Servisné funkcie' voľbu 'H.Príprava na import .NET'"
            Return ret
        End If
        ' Keeps the part after the second dot as the revision. For example, "1.2.900" becomes
        ' "2.900" and then "900", which passes because it is at least 822. With a single dot,
        ' "4.822" becomes "822", and the second IndexOf returns -1, so Substring(0) leaves it
        ' unchanged. A non-numeric remainder makes CInt throw.
        If impVerzia.Contains(".") Then
            'a extrahuj číslo revízie.dni
            impVerzia = impVerzia.Substring(impVerzia.IndexOf("."c) + 1)
            ' rozparsuj revíziu.dni
            impVerzia = impVerzia.Substring(impVerzia.IndexOf("."c) + 1)
            ' keď máme revíziu,dni
            If Not String.IsNullOrEmpty(impVerzia) Then
                Dim lCRevize As Integer = CInt(impVerzia)
                If lCRevize < 822 Then
                    ret = "Verzia WinPAM je zastaralá. Nainštalujte najnovšiu verziu strarej PAM" & vbCrLf & "z web stránky : http://www.software-vendor.example/software/down.aspx?ref=pam_upg.xml"
                End If
            End If
        End If
        Return ret
    End Function
    Private Function Kontrola2() As String
        Dim ret As String = vysledokInicializacie
        ' kontrola zhodnosti IČO
        Dim lOrganizaciaIco As tOrganizacia = DirectCast(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
        ' Because of Option Compare Text, this comparison ignores letter case. Surrounding spaces
        ' in the imported ID were already trimmed.
        If lOrganizaciaIco.ICO <> impICO Then
            ret = "IČO organizácie v starej PAM sa nezhoduje s IČO vlastnej organizácie v novej PAM !"
            Return ret
        End If
        Return ret
    End Function
    Private Function Kontrola3() As String
        Dim ret As String = vysledokInicializacie
        ' kontrola ovládača VFP
        Dim lObnovilSa As Boolean = False
        ' Kontrola3 fails only when detection fails. The check for the DLL in the system folder
        ' then chooses between a "missing driver" message and a "wrong version" message.
        lObnovilSa = SpolFun.DetectVFPOLEDB(False)
        If Not lObnovilSa Then
            Dim systemDirectory As String = Environment.GetFolderPath(Environment.SpecialFolder.System)
            Dim lCelaCestaVFPOLEDB As String = systemDirectory & "\" & "vfpoledb.dll"
            If Not My.Computer.FileSystem.FileExists(lCelaCestaVFPOLEDB) Then
                ret = "Súbor VFPOLEDB.DLL nebol nájdený. Nainštalujte RUNTIME VFP9 SP2" & vbCrLf &
                "z web stránky : http://www.software-vendor.example/software/down.aspx?ref=vfp9sp2.xml"
            Else
                ret = "Nesprávna verzia ovládača. Nainštalujte najnovšiu verziu RUNTIME VFP9 SP2" & vbCrLf _
                & "z web stránky : http://www.software-vendor.example/software/down.aspx?ref=vfp9sp2.xml"
            End If
        End If
        Return ret
    End Function
    Public Sub InformujPriImporteZWinPAM(ByVal info1 As String, ByVal info2 As String, ByVal info3 As String, ByVal infoValue As Integer, ByVal infopocet As Integer)
        ' Progress protocol from the importer: 0 shows a warning, 1 is ignored, -1 opens the
        ' splash screen with infopocet as the total, and -2 to -4 update it. Other values do
        ' nothing.
        Select Case infoValue
            Case 0
                Info.Vystraha(info1, info2, info3)
            Case 1
            Case -1
                AplikaciaWin.SplashInit(infopocet, info1, String.Empty, String.Empty, True, False)
            Case -2, -3, -4
                AplikaciaWin.SplashUpdate(info1, String.Empty, infopocet, False)
        End Select
    End Sub
    Private Function Kontrola4() As String
        Dim lAppData As AplikaciaData = lAplikaciaData
        Dim ret As String = vysledokInicializacie
        Dim importData As ImportMzdovychUdajov
        Dim testExist As Integer = 0
        Dim testExist2 As Integer = 0
        Dim lMainForm As frmMDIEcoSunMain

        lMainForm = DirectCast(AplikaciaWin.MainForm, frmMDIEcoSunMain)
        ' Kontrola vypolnenie importu v plnom rozsahu
        For lMEx As Integer = 1 To impAktualnyMesiac
            testExist = testExist + CInt(uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse("Count()"),
            CriteriaOperator.Parse("Mesiac = ? And Rok = 2016", lMEx)))
        Next
        If testExist < impAktualnyMesiac Then
            ret = "Chýba výpočet miezd za rok 2016. Je potrebné vykonať import aktuálneho roku 2016 !"
            ' If the open year or period differs from the exported one, the import runs in a
            ' separate data context built for the exported year and month, and the open context is
            ' left as it is.
            If (lAktualnyRok <> 2016) Or (lAktualnyMesiac <> impAktualnyMesiac) Then
                lAppData = DatoveFunkcieEcosun.VytvorAppDataPodlaRokuAObdobia(lAplikaciaData, impAktualnyRok, impAktualnyMesiac, CType(15, ObneDor.Fw.Base.eAplikaciaTyp))
            End If
            importData = New ImportMzdovychUdajov(lAppData)
            ' The full import includes deductions, but the repair import of the last months in the
            ' other branch sets this flag to skip them.
            importData.neimportovatZrazky = False
            ' The handler is attached only for the duration of the import call so that progress
            ' events update the splash screen, which is closed afterwards.
            AddHandler importData.Informuj, AddressOf InformujPriImporteZWinPAM
            importData.import(lCestaWinPam)
            RemoveHandler importData.Informuj, AddressOf InformujPriImporteZWinPAM
            AplikaciaWin.SplashClose(False)
            Info.Oznam("Import roku 2016 ukončený.")
            ' Records the import run with today's date in the framework's global settings, and the
            ' check then counts as passed.
            lAplikaciaData.NastaveniaFw.Global.ImportWinPAMAktualnyRok = "rok 2016 (spustené : " & Today.ToString("dd.MM.yyyy") & ")"
            ret = String.Empty
        Else
            'len kontrola ci vypocet je ok pre poslednych 2 mesiace
            For lMEx As Integer = 9 To 10
                testExist2 = testExist2 + CInt(uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse("Count()"),
                CriteriaOperator.Parse("Mesiac = ? And Rok = 2016", lMEx)))
            Next
            If testExist2 < 2 Then
                ret = "Chýba výpočet miezd za posledné mesiace roku 2016. Je potrebné vykonať import aktuálneho roku 2016 !"
                If (lAktualnyRok <> 2016) Or (lAktualnyMesiac <> impAktualnyMesiac) Then
                    lAppData = DatoveFunkcieEcosun.VytvorAppDataPodlaRokuAObdobia(lAplikaciaData, impAktualnyRok, impAktualnyMesiac, CType(15, ObneDor.Fw.Base.eAplikaciaTyp))
                End If
                importData = New ImportMzdovychUdajov(lAppData)
                importData.neimportovatZrazky = True
                AddHandler importData.Informuj, AddressOf InformujPriImporteZWinPAM
                importData.import(lCestaWinPam)
                RemoveHandler importData.Informuj, AddressOf InformujPriImporteZWinPAM
                AplikaciaWin.SplashClose(False)
                Info.Oznam("Import mesiacov 1 až " & impAktualnyMesiac & "/2016 ukončený.")
                lAplikaciaData.NastaveniaFw.Global.ImportWinPAMAktualnyRok = "rok 2016 (spustené : " & Today.ToString("dd.MM.yyyy") & ")"
                ret = String.Empty
            End If
        End If
        Return ret
    End Function
    Private Function Kontrola5() As String
        Dim lAppData As AplikaciaData = lAplikaciaData
        Dim ret As String = vysledokInicializacie
        Dim importData As ImportMzdovychUdajov
        Dim testExist As Integer = 0
        Dim testExist2 As Boolean = False
        ' Unlike Kontrola4, each month is tested on its own, and a single month of 2015 with zero
        ' calculations is enough to start the import.
        For lMEx As Integer = 1 To 12
            testExist = CInt(uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse("Count()"),
                CriteriaOperator.Parse("Mesiac = ? And Rok = 2015", lMEx)))
            If testExist = 0 Then
                testExist2 = True
            End If
        Next
        If testExist2 Then
            ret = "Chýba výpočet miezd za rok 2015. Je potrebné vykonať import minulého roku 2015 !"
            ' The separate context is always built for 12/2015, and only when the open year is not
            ' 2015.
            If (lAktualnyRok <> 2015) Then
                lAppData = DatoveFunkcieEcosun.VytvorAppDataPodlaRokuAObdobia(lAplikaciaData, 2015, 12, CType(15, ObneDor.Fw.Base.eAplikaciaTyp))
            End If
            importData = New ImportMzdovychUdajov(lAppData)
            AddHandler importData.Informuj, AddressOf InformujPriImporteZWinPAM
            ' The past-period import is given the source folder and the year 2015. The importer's
            ' other arguments are fixed at False, 0 and 0.
            importData.VykonajImportMinulychObdobi(lCestaWinPam, 2015, False, 0, 0)
            RemoveHandler importData.Informuj, AddressOf InformujPriImporteZWinPAM
            AplikaciaWin.SplashClose(False)
            Info.Oznam("Import minulého roku 2015 ukončený.")
            lAplikaciaData.NastaveniaFw.Global.ImportWinPAMMinulyRok = "rok 2015 (spustené : " & Today.ToString("dd.MM.yyyy") & ")"
            ret = String.Empty
        End If
        Return ret
    End Function
    Private Sub WelcomeWizardPage1_PageInit(ByVal sender As Object, ByVal e As System.EventArgs) Handles WelcomeWizardPage1.PageInit
        ' The checkbox is bound two-way to the WizardPAM setting, so its initial state reflects
        ' that setting and edits are written back to it.
        BCheckEditNezobrazovat.DataBindings.Add(New Binding("EditValue", DirectCast(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global, "WizardPAM", True))
    End Sub
    Private Sub WelcomeWizardPage1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles WelcomeWizardPage1.Leave
        ' The Leave handler can only turn the setting on. Clearing the checkbox here never sets it
        ' to False, although the binding itself may still write the value.
        If CBool(BCheckEditNezobrazovat.EditValue) Then
            DirectCast(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.WizardPAM = True
        End If
    End Sub
End Class
