' Runs a wizard that checks whether payroll data from the older desktop payroll program can be
' brought into this application and imports it when the new database lacks it. Opening the first
' page reads a period file that the older program exports, then runs Kontrola1 to Kontrola5 in
' order. Each check writes OK or Chyba, plus a message, into its own labels, and the sequence
' stops at the first failure. The imp* fields filled by InicialzaciaKontrol are shared state that
' every later check reads, so it must run first. Kontrola4 and Kontrola5 also import the current
' and previous year through ImportMzdovychUdajov, and only when all five pass is WizardPAM set to
' True.
Option Compare Text
Imports System.Xml
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class PAMWizardForm2017
    Dim lAplikaciaData As AplikaciaData
    Dim uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' Root folder of the older program's data. The export file is looked up under its
    ''' PAMW\ExportEcosunNet subfolder. It stays Nothing when neither source in the constructor
    ''' supplies a path.
    ''' </summary>
    Public lCestaWinPam As String
    ''' <summary>
    ''' The imp* fields hold what InicialzaciaKontrol read from the export file. Their defaults (0
    ''' and empty) remain when the file is missing or incomplete.
    ''' </summary>
    Dim impAktualnyMesiac As Integer = 0
    Dim impAktualnyRok As Integer = 0
    Dim impICO As String = String.Empty
    Dim impVerzia As String = String.Empty
    Dim impFirma As String = String.Empty
    ''' <summary>
    ''' Empty means initialization succeeded. Otherwise it holds the message shown on the first
    ''' page, and every Kontrola function starts from this value as its default result.
    ''' </summary>
    Dim vysledokInicializacie As String = String.Empty
    ''' <summary>
    ''' The period and year the application is currently working in. Kontrola4 and Kontrola5 compare
    ''' them with the imported period to decide whether a separate AplikaciaData must be built for
    ''' the import.
    ''' </summary>
    Dim lAktualnyMesiac As Integer
    Dim lAktualnyRok As Integer

    Public Sub New(in_AplikaciaData As AplikaciaData)
        ' This call is required by the designer.
        InitializeComponent()
        lAplikaciaData = in_AplikaciaData
        uow = New UnitOfWorkEcoSun(lAplikaciaData)
        With CType(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global
            ' Precedence: the data environment's own path wins. The global setting is used only
            ' when that path is null or empty.
            If Not String.IsNullOrEmpty(lAplikaciaData.AktualneDatoveProstredie.VFPPath) Then
                lCestaWinPam = lAplikaciaData.AktualneDatoveProstredie.VFPPath
            Else
                If Not String.IsNullOrEmpty(.VfpEcoSunAdresar) Then
                    lCestaWinPam = .VfpEcoSunAdresar
                End If
            End If
        End With
        lAktualnyMesiac = lAplikaciaData.ROT.Obdobie
        lAktualnyRok = lAplikaciaData.ROT.AppRok.Rok

    End Sub
    ''' <summary>
    ''' Fills the imp* fields from the export file, or sets vysledokInicializacie and returns early
    ''' with the fields left at their previous values.
    ''' </summary>
    Public Sub InicialzaciaKontrol()
        If Not My.Computer.FileSystem.FileExists(lCestaWinPam & "\PAMW\ExportEcosunNet\NetObdobie.xml") Then
            vysledokInicializacie = "Starý program WinPAM nemá správnu verziu 4.48.825 alebo nemá spustenú prípravu na import údajov!" & ControlChars.NewLine &
                "Spustite vo WinPAM cez položky v hlavnom menu'Systém', 'Servisné funkcie' voľbu 'H.Príprava na import .NET'"
            Exit Sub
        End If
        Dim Doc As New XmlDocument()
        Doc.Load(lCestaWinPam & "\PAMW\ExportEcosunNet\NetObdobie.xml")
        ' Each child of the root is a record and its values overwrite the fields, so when several
        ' records exist the last one wins.
        For Each xnode As XmlNode In Doc.DocumentElement.ChildNodes
            ' Values are read by position (0 month, 1 year, 2 ICO, 3 company, 4 version), not by
            ' element name. The text is converted to Integer implicitly, so non-numeric text
            ' throws.
            impAktualnyMesiac = xnode.ChildNodes(0).InnerXml
            impAktualnyRok = xnode.ChildNodes(1).InnerXml
            impICO = xnode.ChildNodes(2).InnerXml.Trim
            impFirma = xnode.ChildNodes(3).InnerXml.Trim
            ' A record with only four children has no version node, so ChildNodes(4) returns
            ' Nothing. That case is reported as a too-old export instead of leaving impVerzia
            ' empty.
            If xnode.ChildNodes(4) Is Nothing Then
                vysledokInicializacie = "Nainštalujte najnovšiu verziu strarej PAM a spustite prípravu na import údajov" & ControlChars.NewLine &
                    "cez položky v hlavnom menu 'Systém', 'Servisné funkcie', 'H.Príprava na import .NET' !"
                Exit Sub
            Else
                impVerzia = xnode.ChildNodes(4).InnerXml.Trim
            End If
        Next
    End Sub
    ''' <summary>
    ''' Runs on page initialization despite the Click name. Each check is only reached when all
    ''' earlier ones returned an empty string.
    ''' </summary>
    Private Sub WizardPage1_Click(sender As Object, e As EventArgs) Handles WizardPage1.PageInit
        InicialzaciaKontrol()
        If Not String.IsNullOrEmpty(vysledokInicializacie) Then
            BLabelVysledokKontroly1.Text = "Chyba"
            BLabelVysledokOznam1.Text = vysledokInicializacie
            Return
        End If
        Dim vysledokKontroly As String = Kontrola1()
        If String.IsNullOrEmpty(vysledokKontroly) Then
            BLabelVysledokKontroly1.Text = "OK"
        Else
            BLabelVysledokKontroly1.Text = "Chyba"
            BLabelVysledokOznam1.Text = vysledokKontroly
            Exit Sub
        End If
        vysledokKontroly = Kontrola2()
        If String.IsNullOrEmpty(vysledokKontroly) Then
            BLabelVysledokKontroly2.Text = "OK"
        Else
            BLabelVysledokKontroly2.Text = "Chyba"
            BLabelVysledokOznam2.Text = vysledokKontroly
            Exit Sub
        End If
        vysledokKontroly = Kontrola3()
        If String.IsNullOrEmpty(vysledokKontroly) Then
            BLabelVysledokKontroly3.Text = "OK"
        Else
            BLabelVysledokKontroly3.Text = "Chyba"
            BLabelVysledokOznam3.Text = vysledokKontroly
            Exit Sub
        End If
        vysledokKontroly = Kontrola4()
        If String.IsNullOrEmpty(vysledokKontroly) Then
            BLabelVysledokKontroly4.Text = "OK"
        Else
            BLabelVysledokKontroly4.Text = "Chyba"
            BLabelVysledokOznam4.Text = vysledokKontroly
            Exit Sub
        End If
        vysledokKontroly = Kontrola5()
        If String.IsNullOrEmpty(vysledokKontroly) Then
            BLabelVysledokKontroly5.Text = "OK"
        Else
            BLabelVysledokKontroly5.Text = "Chyba"
            BLabelVysledokOznam5.Text = vysledokKontroly
            Exit Sub
        End If
        ' Reached only when all five checks returned empty, so the flag records a fully passed
        ' run.
        CType(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.WizardPAM = True
    End Sub

    ''' <summary>
    ''' Returns empty when the export's version build number is at least 825.
    ''' </summary>
    Private Function Kontrola1() As String
        Kontrola1 = vysledokInicializacie
        If String.IsNullOrEmpty(impVerzia) Then
            Kontrola1 = ("WinPAM nemá spustenú prípravu na import údajov! Spustite v starom systéme WinPAM cez položky v hlavnom menu" & ControlChars.NewLine &
                         "'Systém', 'Servisné funkcie' voľbu 'H.Príprava na import .NET'")
            Exit Function
        Else
            ' Strips the text up to and including the first dot, twice. For example "4.48.825"
            ' becomes "48.825" and then "825", which is not below 825, so the check passes.
            If impVerzia.Contains(".") Then
                impVerzia = impVerzia.Substring(impVerzia.IndexOf("."c) + 1)
                impVerzia = impVerzia.Substring(impVerzia.IndexOf("."c) + 1)
                If Not String.IsNullOrEmpty(impVerzia) Then
                    Dim verzia As Integer = CType(impVerzia, Integer)
                    If verzia < 825 Then
                        Kontrola1 = "Verzia WinPAM je zastaralá. Nainštalujte najnovšiu verziu strarej PAM" & ControlChars.NewLine &
                            "z web stránky : http://www.vendor.example/software/down.aspx?ref=pam_upg.xml"
                    End If
                End If
            End If
        End If

    End Function
    Private Function Kontrola2() As String
        Kontrola2 = vysledokInicializacie
        Dim lVlastnaOrganizacia = CType(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
        ' Because of Option Compare Text, this = comparison ignores letter case. Both branches
        ' leave the function, returning either the mismatch message or the default.
        If Not lVlastnaOrganizacia.ICO = impICO Then
            Kontrola2 = ("IČO organizácie v starej PAM sa nezhoduje s IČO vlastnej organizácie v novej PAM !")
            Exit Function
        Else
            Exit Function
        End If
    End Function
    Private Function Kontrola3() As String
        Kontrola3 = vysledokInicializacie
        Dim lOldFox As Boolean = False
        lOldFox = SpolFun.DetectVFPOLEDB(False)

        ' When the detection returns False, the message depends only on whether the driver DLL
        ' exists in the Windows system folder. When it returns True, the default result is kept.
        If Not lOldFox Then
            Dim sys As String
            Dim url As String
            sys = System.Environment.GetFolderPath(Environment.SpecialFolder.System)
            url = sys & "\vfpoledb.dll"
            If Not My.Computer.FileSystem.FileExists(url) Then
                Kontrola3 = "Súbor VFPOLEDB.DLL nebol nájdený. Nainštalujte RUNTIME VFP9 SP2" & ControlChars.NewLine &
                    "z web stránky : http://www.vendor.example/software/down.aspx?ref=vfp9sp2.xml"
            Else

                Kontrola3 = "Nesprávna verzia ovládača. Nainštalujte najnovšiu verziu RUNTIME VFP9 SP2" & ControlChars.NewLine &
                    "z web stránky : http://www.vendor.example/software/down.aspx?ref=vfp9sp2.xml"
            End If

        End If

    End Function
    ''' <summary>
    ''' Handler for ImportMzdovychUdajov.Informuj, attached only while an import runs. infoValue
    ''' selects the action; values not listed below are ignored.
    ''' </summary>
    Public Sub InformujPriImporteZWinPAM(info1 As String, info2 As String, info3 As String, infoValue As Integer, infopocet As Integer)
        Select Case infoValue
            Case 0
                ' 0 shows the three texts as a warning dialog.
                Info.Vystraha({info1, info2, info3})
            Case 1
            ' 1 matches explicitly so that it falls into no other branch, and it does nothing.
            Case -1
                ' -1 opens the splash screen with infopocet as the total step count. -2 to -4 then
                ' update it with the current step.
                AplikaciaWin.SplashInit(infopocet, info1, String.Empty, String.Empty, True, False)
            Case -4, -3, -2
                AplikaciaWin.SplashUpdate(info1, String.Empty, infopocet, False)
        End Select
    End Sub
    Private Function Kontrola4() As String
        Dim lDataImportu As AplikaciaData = lAplikaciaData
        Kontrola4 = vysledokInicializacie
        Dim pocetZaznamovDoklady As Integer = 0
        Dim pocetZaznamovAdresare As Integer = 0
        Dim obdobieWinPAM As Boolean = False
        Dim lHlavnyFormular As frmMDIEcoSunMain = CType(AplikaciaWin.MainForm, frmMDIEcoSunMain)
        ' Counts wage calculation rows for each month from 1 up to the imported month. If any
        ' month has zero rows, an import is needed. With impAktualnyMesiac = 3 and no rows for
        ' month 3, obdobieWinPAM becomes True. With impAktualnyMesiac = 0 the loop never runs and
        ' nothing is imported.
        For obdobie As Integer = 1 To impAktualnyMesiac
            If impAktualnyRok = 2016 Then
                pocetZaznamovDoklady = uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse("Mesiac = ? And Rok = 2016", obdobie))
            Else
                pocetZaznamovDoklady = uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse("Mesiac = ? And Rok = 2017", obdobie))
            End If
            If pocetZaznamovDoklady = 0 Then
                obdobieWinPAM = True
            End If
        Next

        ' Kontrola či sa už v novej PAM importoval aktuálny rok
        ' ================================================
        If obdobieWinPAM Then
            ' Only the two fixed years in this method are handled. For any other imported year the
            ' flag can be set but neither branch runs, and the result stays the default.
            If impAktualnyRok = 2016 Then
                Kontrola4 = "Chýba výpočet miezd za rok 2016. Je potrebné vykonať import aktuálneho roku 2016 !"
                ' Ensures an accounting year named after the imported year exists before
                ' importing, creating and committing one spanning the whole year if absent. Only
                ' this branch does so.
                Dim Urok As tUctovnyRok = uow.FindObject(Of tUctovnyRok)(CriteriaOperator.Parse("Nazov=?", impAktualnyRok.ToString))
                If Urok Is Nothing Then
                    Urok = New tUctovnyRok(uow)
                    Urok.Nazov = impAktualnyRok.ToString
                    Urok.Zaciatok = New Date(impAktualnyRok, 1, 1)
                    Urok.Koniec = New Date(impAktualnyRok, 12, 31)
                    Urok.SaveAndCommit()
                End If
                ' The import needs a data context for the imported year and month. It reuses the
                ' form's data when the application already points at that period and otherwise
                ' builds a new one.
                If lAktualnyRok <> 2016 Or lAktualnyMesiac <> impAktualnyMesiac Then
                    lDataImportu = DatoveFunkcieEcosun.VytvorAppDataPodlaRokuAObdobia(lAplikaciaData,
                                impAktualnyRok, impAktualnyMesiac, ObneDor.Fw.Base.eAplikaciaTyp.Win)
                End If
                'import aktualneho roka z VFP
                Dim importPam2016 As New ImportMzdovychUdajov(lDataImportu)
                importPam2016.neimportovatZrazky = False
                ' The handler is attached just for the call and removed afterwards so the form
                ' receives only this import's progress. The splash it opened is closed right
                ' after.
                AddHandler importPam2016.Informuj, AddressOf Me.InformujPriImporteZWinPAM
                importPam2016.import(lCestaWinPam)
                RemoveHandler importPam2016.Informuj, AddressOf Me.InformujPriImporteZWinPAM
                AplikaciaWin.SplashClose(False)
                Info.Oznam({"Import roku 2016 ukončený."})
                lAplikaciaData.NastaveniaFw.Global.ImportWinPAMAktualnyRok = "rok 2016 (spustené : " + Today.ToString("dd.MM.yyyy") + ")"
                ' Clears the default failure message set at the start of the branch, so the page
                ' can continue to Kontrola5.
                Kontrola4 = String.Empty
            Else
                If impAktualnyRok = 2017 Then
                    Kontrola4 = "Chýba výpočet miezd za rok 2017. Je potrebné vykonať import aktuálneho roku 2017 !"
                    If lAktualnyRok <> 2017 Or lAktualnyMesiac <> impAktualnyMesiac Then
                        lDataImportu = DatoveFunkcieEcosun.VytvorAppDataPodlaRokuAObdobia(lAplikaciaData,
                                impAktualnyRok, impAktualnyMesiac, ObneDor.Fw.Base.eAplikaciaTyp.Win)
                    End If
                    'import aktualneho roka z VFP
                    Dim importPam2017 As New ImportMzdovychUdajov(lDataImportu)
                    importPam2017.neimportovatZrazky = False
                    AddHandler importPam2017.Informuj, AddressOf Me.InformujPriImporteZWinPAM
                    importPam2017.import(lCestaWinPam)
                    RemoveHandler importPam2017.Informuj, AddressOf Me.InformujPriImporteZWinPAM
                    AplikaciaWin.SplashClose(False)
                    Info.Oznam({"Import roku 2017 ukončený."})
                    lAplikaciaData.NastaveniaFw.Global.ImportWinPAMAktualnyRok = "rok 2017 (spustené : " + Today.ToString("dd.MM.yyyy") + ")"
                    Kontrola4 = String.Empty
                End If
            End If
        Else
            ' import aktualneho roka je hotovy
        End If
    End Function
    ''' <summary>
    ''' Mirrors Kontrola4 for the year before the imported one. All twelve months are checked, and a
    ''' missing month triggers the previous-year import.
    ''' </summary>
    Private Function Kontrola5() As String
        Dim lDataImportu As AplikaciaData = lAplikaciaData
        Kontrola5 = vysledokInicializacie
        Dim pocetZaznamovDoklady As Integer = 0
        Dim obdobieWinPAM As Boolean = False
        For obdobie As Integer = 1 To 12
            If impAktualnyRok = 2016 Then
                pocetZaznamovDoklady = uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse("Mesiac = ? And Rok = 2015", obdobie))
            Else
                pocetZaznamovDoklady = uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse("Mesiac = ? And Rok = 2016", obdobie))
            End If
            If pocetZaznamovDoklady = 0 Then
                obdobieWinPAM = True
            End If
        Next

        ' Kontrola či sa už v novej PAM importoval minulý rok
        ' ================================================
        If obdobieWinPAM Then
            If impAktualnyRok = 2016 Then
                Kontrola5 = "Chýba výpočet miezd za rok 2015. Je potrebné vykonať import minulého roku 2015 !"
                ' The previous-year import uses month 12 of that year as its context. A new
                ' context is built only when the application is in another year.
                If lAktualnyRok <> 2015 Then
                    lDataImportu = DatoveFunkcieEcosun.VytvorAppDataPodlaRokuAObdobia(lAplikaciaData, 2015, 12, ObneDor.Fw.Base.eAplikaciaTyp.Win)
                End If
                'import minuleho roka z VFP
                Dim importPam2015 As New ImportMzdovychUdajov(lDataImportu)
                AddHandler importPam2015.Informuj, AddressOf Me.InformujPriImporteZWinPAM
                ' Unlike the current-year import, this path runs VykonajImportMinulychObdobi for a
                ' whole past year and does not set neimportovatZrazky.
                importPam2015.VykonajImportMinulychObdobi(lCestaWinPam, 2015, False, 0, 0)
                RemoveHandler importPam2015.Informuj, AddressOf Me.InformujPriImporteZWinPAM
                AplikaciaWin.SplashClose(False)
                Info.Oznam({"Import minulého roku 2015 ukončený."})
                lAplikaciaData.NastaveniaFw.Global.ImportWinPAMMinulyRok = "rok 2015 (spustené : " + Today.ToString("dd.MM.yyyy") + ")"
                Kontrola5 = String.Empty
            Else
                ' Every imported year other than the first fixed one lands here and imports the
                ' other fixed year, not the year before the imported one.
                Kontrola5 = "Chýba výpočet miezd za rok 2016. Je potrebné vykonať import minulého roku 2016 !"
                If lAktualnyRok <> 2016 Then
                    lDataImportu = DatoveFunkcieEcosun.VytvorAppDataPodlaRokuAObdobia(lAplikaciaData, 2016, 12, ObneDor.Fw.Base.eAplikaciaTyp.Win)
                End If
                'import minuleho roka z VFP
                Dim importPam2016 As New ImportMzdovychUdajov(lDataImportu)
                AddHandler importPam2016.Informuj, AddressOf Me.InformujPriImporteZWinPAM
                importPam2016.VykonajImportMinulychObdobi(lCestaWinPam, 2016, False, 0, 0)
                RemoveHandler importPam2016.Informuj, AddressOf Me.InformujPriImporteZWinPAM
                AplikaciaWin.SplashClose(False)
                Info.Oznam({"Import minulého roku 2016 ukončený."})
                lAplikaciaData.NastaveniaFw.Global.ImportWinPAMMinulyRok = "rok 2016 (spustené : " + Today.ToString("dd.MM.yyyy") + ")"
                Kontrola5 = String.Empty
            End If
        End If
    End Function


    Private Sub WelcomeWizardPage1_PageInit(sender As Object, e As EventArgs) Handles WelcomeWizardPage1.PageInit
        ' Two-way binding with formatting enabled, so the check box shows the stored WizardPAM
        ' value and writes changes back to it.
        BCheckEditNezobrazovat.DataBindings.Add(New Binding("EditValue", CType(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global, "WizardPAM", True))

    End Sub

    Private Sub WelcomeWizardPage1_Leave(sender As Object, e As EventArgs) Handles WelcomeWizardPage1.Leave
        ' EditValue is an Object converted to Boolean implicitly. A checked box forces WizardPAM
        ' to True when the page is left, and an unchecked box leaves it unchanged.
        If BCheckEditNezobrazovat.EditValue Then
            CType(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.WizardPAM = True
        End If
    End Sub
End Class
