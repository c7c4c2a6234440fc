' Imports semicolon-separated CSV files from a folder into stock documents. For each file, a first
' pass builds receipts (tDokladPI) from runs of consecutive lines that share a first field, and a
' second pass builds issue documents (tDokladVE) from lines whose first field starts with
' ZatazenkaPrefix. Header builders set the fields opakovane and ZatazenkyCisla, which the item
' builders then read, so each item builder must run after the header builder for the same
' document. Each document is committed once the next group begins. Catalogs and cards are
' committed through a second unit of work, and each processed file is then moved into a "Zaloha"
' subfolder. Option Compare Text makes = and Select Case comparisons ignore letter case.
Option Compare Text

Imports System.IO
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ILogger = ObneDor.EcoSun.Data.ILogger
Imports IFileLogger = ObneDor.EcoSun.Data.IFileLogger

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' The parameterless constructor only initializes the controls, so the folder field starts empty;
''' the AplikaciaWin overload prefills it from settings.
''' </summary>
Public Class ImportIneZatazenka
    Inherits bXtraForm

    ''' <summary>
    ''' Holds "novy" or "stary" after VytvorHlavicku or VytvorHlavickuVE runs. VytvorPolozku and
    ''' VytvorPolozkuVE read it to decide whether every line adds a new item or the item for the
    ''' same card is reused. It starts as the constructor's odkial argument, which the header
    ''' builders overwrite before any item is built.
    ''' </summary>
    Private opakovane As String
    Private lObjektImportu As XPObjectObneDor
    ''' <summary>
    ''' Holds the document type code read from settings while a new header is being built; it only
    ''' matters inside VytvorHlavicku and VytvorHlavickuVE.
    ''' </summary>
    Dim ParZatazenkaP As String
    ''' <summary>
    ''' Semicolon-terminated list of raw document numbers already handled, such as "P12;SVE7;". It
    ''' is cleared in the constructor and before each file's second pass. It is tested with
    ''' String.Contains, which stays case-sensitive despite Option Compare Text.
    ''' </summary>
    Dim ZatazenkyCisla As String
    Dim myLogger As ILogger

    Public Sub New()
        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' Prefills the folder with the ZatazenkaCesta setting plus "\out" and borrows the main form's
    ''' icon when a main form exists.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal odkial As String, Optional ByVal objektImportu As XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)
        Me.InitializeComponent()
        opakovane = odkial
        ZatazenkyCisla = ""

        Me.lObjektImportu = objektImportu

        If AplikaciaWin.MainForm IsNot Nothing Then Me.Icon = AplikaciaWin.MainForm.Icon

        Dim lUnitOfWorkEcoSun As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(Me.AplikaciaData)
        BButtonEditAdresar.Text = lUnitOfWorkEcoSun.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZatazenkaCesta & "\out"
    End Sub

    ''' <summary>
    ''' Returns False and focuses the folder box when the folder text is empty or the folder does
    ''' not exist, so the import button only starts ImportSpusti with a folder that existed at check
    ''' time.
    ''' </summary>
    Private Function Validator() As Boolean
        If BButtonEditAdresar.Text.IsEmpty Then
            Info.Zakaz("Nie je zadaný adresár pre import!")
            BButtonEditAdresar.Select()
            Return False
        End If

        If Not My.Computer.FileSystem.DirectoryExists(BButtonEditAdresar.Text) Then
            Info.Zakaz("Zadaný adresár neexistuje!")
            BButtonEditAdresar.Select()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Imports every *.csv file directly in pAdresar, without searching subfolders, in the order
    ''' GetFiles returns them. It returns False if the folder does not exist, the backup folder
    ''' cannot be created, there are no CSV files, or any file fails; a failing file does not stop
    ''' the others. Example: with two files of which one fails, pTextNavrat holds that file's error
    ''' line, an empty line, then "Počet naimportovaných súborov: 1.".
    ''' </summary>
    Public Function ImportSpusti(pAdresar As String, ByRef pTextNavrat As String) As Boolean
        Dim lChyba As String = String.Empty
        Dim lUspech As Boolean = True
        pTextNavrat = String.Empty
        Dim lAdresar As New DirectoryInfo(pAdresar)
        ' The backup folder sits inside the import folder, and because GetFiles uses
        ' TopDirectoryOnly, files already moved there are not picked up again.
        Dim lAdZaloha As New DirectoryInfo(Path.Combine(lAdresar.FullName, "Zaloha"))

        'Kontrola aktívneho adresára
        If Not Subory.AdresarKontrola(lAdresar.FullName) Then
            pTextNavrat = $"Adresár ""{lAdresar.FullName}"" neexistuje!"
            Return False
        End If

        Dim lPocetOK As Integer

        'Kontrola zálohovacieho adresára
        If Not Subory.AdresarKontrolaVytvor(lAdZaloha.FullName, True) Then
            pTextNavrat = $"Nie je možné vytvoriť adresár ""{lAdZaloha.FullName}""!"
            Return False
        End If

        Dim lPoleSuborov() As FileInfo = lAdresar.GetFiles("*.csv", SearchOption.TopDirectoryOnly)
        If lPoleSuborov.Count = 0 Then
            pTextNavrat = $"Adresár ""{lAdresar.FullName}"" neobsahuje žiadne CSV súbory!"
            Return False
        End If
        For Each lSubor As FileInfo In lPoleSuborov
            lChyba = String.Empty
            ' ImportCSV only catches read and move failures. An exception from parsing a line or
            ' saving a document leaves both ImportCSV and this loop, so later files stay in the
            ' folder while documents committed earlier stay saved.
            If Not ImportCSV(lSubor, lAdresar, lAdZaloha, lChyba) Then
                pTextNavrat = $"{pTextNavrat}{lChyba}{vbCrLf}"
                lUspech = False
            Else
                lPocetOK += 1
            End If
        Next

        pTextNavrat = $"{pTextNavrat}{vbCrLf}Počet naimportovaných súborov: {lPocetOK}."
        pTextNavrat = pTextNavrat.Trim(vbCrLf)
        Return lUspech
    End Function

    ''' <summary>
    ''' Processes one file in two passes over the same text, then moves the file into the backup
    ''' folder. It returns False without importing when the file is absent, unreadable or empty,
    ''' since the file is then left in place, and also when the move fails; otherwise it returns
    ''' True. Each document is committed separately, so a failure partway through leaves earlier
    ''' documents saved.
    ''' </summary>
    Private Function ImportCSV(pSubor As FileInfo, pAdresar As DirectoryInfo, pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        Dim lUspech As Boolean = True, lAdZaloha As FileInfo, lSuborStary As FileInfo
        Dim lSubor As String, lPocetRiadkov As Integer, lPocitadlo As Integer = 0
        pTextNavrat = String.Empty

        lAdZaloha = New FileInfo(Path.Combine(pZaloha.FullName, pSubor.Name))
        ' Builds the same path as pSubor; the Exists check catches a file removed between listing
        ' and import.
        lSuborStary = New FileInfo(Path.Combine(pAdresar.FullName, pSubor.Name))

        If Not lSuborStary.Exists Then
            pTextNavrat = $"Súbor ""{lSuborStary.FullName}"" neexistuje!"
            Return False
        End If

        Try
            ' A read exception is swallowed and treated as an empty file, so the caller gets the
            ' "cannot be read or is empty" message instead.
            lSubor = Subory.FileToStr(lSuborStary.FullName)
        Catch ex As Exception
            lSubor = String.Empty
        End Try

        If lSubor.IsEmpty Then
            pTextNavrat = $"Súbor ""{lSuborStary.FullName}"" nie je možné načítať, alebo má nulový obsah!"
            Return False
        End If

        ' The count from Retazce.PocetVyskytov is used only as the progress total for both passes.
        lPocetRiadkov = Retazce.PocetVyskytov(lSubor, vbCr)
        AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, lPocetRiadkov.ToString, -1, True, False)

        Dim lUnitOfWorkEcoSun As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim lOasisHlavickaPI As tDokladPI = Nothing
        Dim lOasisRiadokPI As tPolFS = Nothing
        Dim lCisloDLTyputrace As String = ""

        ' Splitting on CR and then trimming CR/LF handles CRLF line ends and skips blank lines; a
        ' file that uses only LF arrives here as a single line.
        For Each poloziek As String In lSubor.Split(ChrW(13))
            poloziek = poloziek.Trim(vbCrLf)

            If poloziek = "" Then Continue For

            lPocitadlo += 1
            ' Keeps the progress position inside the total. With a total of 2 and three non-empty
            ' lines, the third line shows 1 instead of 3.
            If lPocitadlo > lPocetRiadkov Then lPocitadlo = lPocetRiadkov - 1

            ' Index 3 must exist, so every non-empty line, headers included, needs at least four
            ' semicolon fields or this progress text throws before the line is examined.
            AplikaciaWin.AktualizujProgress($"Zaťaženka {poloziek.Split(";")(0)}/{poloziek.Split(";")(3)}: {lPocitadlo}/{lPocetRiadkov}", String.Empty, String.Empty, lPocitadlo, False, False)

            ' lCisloDLTyputrace holds the previous line's first field, and this is how lines are
            ' grouped. A header word starts a new grouping. The first field after a header opens a
            ' receipt. A repeat of the previous field adds an item, and a different field saves
            ' the open receipt and opens the next one.
            Select Case poloziek.Split(";")(0)
                Case ";"
                ' Header lines produce no item; they only mark that the next line opens a document
                ' directly.
                Case "OBJEDNAVKA", "1. OBJEDNAVKA"
                    lCisloDLTyputrace = poloziek.Split(";")(0)

                Case Else
                    ' After a header the next line opens a receipt without the save steps of the
                    ' Else branch; VytvorHlavicku either finds the receipt with the same numeric
                    ' Cislo or creates it.
                    If lCisloDLTyputrace = "OBJEDNAVKA" Or lCisloDLTyputrace = "1. OBJEDNAVKA" Then
                        lOasisHlavickaPI = VytvorHlavicku(lUnitOfWorkEcoSun, pSubor.Name, poloziek.Split(";")(0))
                        lOasisRiadokPI = VytvorPolozku(lUnitOfWorkEcoSun, poloziek, lOasisHlavickaPI)

                        lOasisHlavickaPI.Polozky.Add(lOasisRiadokPI)
                        lCisloDLTyputrace = poloziek.Split(";")(0)

                    ElseIf lCisloDLTyputrace = poloziek.Split(";")(0) Then
                        lOasisRiadokPI = VytvorPolozku(lUnitOfWorkEcoSun, poloziek, lOasisHlavickaPI)

                        lOasisHlavickaPI.Polozky.Add(lOasisRiadokPI)
                        lCisloDLTyputrace = poloziek.Split(";")(0)

                    Else
                        'prepočet
                        lOasisHlavickaPI.Prepocet
                        ' Closing the previous receipt: totals were recalculated just above, Cislo
                        ' is rewritten while application logic is switched off, and SaldoPrepocet
                        ' runs after it is switched back on; only then is the unit of work
                        ' committed.
                        lOasisHlavickaPI.AplikacnaLogikaVypnuta = True
                        ' The prefix is stripped in the order SVE, P, SV, so "SVE123" gives 123,
                        ' "P45" gives 45, "SV7" gives 7 and "880" stays 880. SVE is tested before
                        ' SV so that its E is not left in front of the digits. The first test
                        ' needs at least three characters.
                        If lCisloDLTyputrace.Substring(0, 3) = "SVE" Then
                            lOasisHlavickaPI.Cislo = CLng(lCisloDLTyputrace.Substring(3, lCisloDLTyputrace.Length() - 3))
                        ElseIf lCisloDLTyputrace.Substring(0, 1) = "P" Then
                            lOasisHlavickaPI.Cislo = CLng(lCisloDLTyputrace.Substring(1, lCisloDLTyputrace.Length() - 1))
                        ElseIf lCisloDLTyputrace.Substring(0, 2) = "SV" Then
                            lOasisHlavickaPI.Cislo = CLng(lCisloDLTyputrace.Substring(2, lCisloDLTyputrace.Length() - 2))
                        Else
                            lOasisHlavickaPI.Cislo = CLng(lCisloDLTyputrace)
                        End If

                        lOasisHlavickaPI.AplikacnaLogikaVypnuta = False
                        lOasisHlavickaPI.SaldoPrepocet
                        lOasisHlavickaPI.NehladatMaxCislaDokladu = True

                        'Ulož a zaraď do nových čísiel dokladu
                        lUnitOfWorkEcoSun.CommitChanges()

                        ' After the commit a new receipt is opened for the current line in the
                        ' same unit of work.
                        lOasisHlavickaPI = VytvorHlavicku(lUnitOfWorkEcoSun, pSubor.Name, poloziek.Split(";")(0))
                        lOasisRiadokPI = VytvorPolozku(lUnitOfWorkEcoSun, poloziek, lOasisHlavickaPI)

                        lOasisHlavickaPI.Polozky.Add(lOasisRiadokPI)

                        lCisloDLTyputrace = poloziek.Split(";")(0)

                    End If
            End Select
            ' Runs after every case, so the tracker is always the previous line's first field
            ' whichever branch ran.
            lCisloDLTyputrace = poloziek.Split(";")(0)
        Next
        ' After the last line the open receipt is still unsaved unless the file ended on a header,
        ' so the same close-and-commit steps run once more. A file with only blank lines leaves
        ' the tracker empty and nothing is saved.
        If lCisloDLTyputrace.IsNotEmpty Then
            If lCisloDLTyputrace = "OBJEDNAVKA" Or lCisloDLTyputrace = "1. OBJEDNAVKA" Then
            Else
                lOasisHlavickaPI.Prepocet
                lOasisHlavickaPI.AplikacnaLogikaVypnuta = True
                If lCisloDLTyputrace.Substring(0, 3) = "SVE" Then
                    lOasisHlavickaPI.Cislo = CLng(lCisloDLTyputrace.Substring(3, lCisloDLTyputrace.Length() - 3))
                ElseIf lCisloDLTyputrace.Substring(0, 1) = "P" Then
                    lOasisHlavickaPI.Cislo = CLng(lCisloDLTyputrace.Substring(1, lCisloDLTyputrace.Length() - 1))
                ElseIf lCisloDLTyputrace.Substring(0, 2) = "SV" Then
                    lOasisHlavickaPI.Cislo = CLng(lCisloDLTyputrace.Substring(2, lCisloDLTyputrace.Length() - 2))
                Else
                    lOasisHlavickaPI.Cislo = CLng(lCisloDLTyputrace)
                End If

                lOasisHlavickaPI.AplikacnaLogikaVypnuta = False
                lOasisHlavickaPI.SaldoPrepocet
                lOasisHlavickaPI.NehladatMaxCislaDokladu = True

                'Ulož a zaraď do nových čísiel dokladu
                lUnitOfWorkEcoSun.CommitChanges()
            End If
        End If

        'reset progresu
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
        ' Restarts the progress display with the same total for the second pass.
        AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, lPocetRiadkov.ToString, -1, True, False)

        Dim lOasisHlavickaVE As tDokladVE = Nothing
        Dim lOasisRiadokVE As tPolFS = Nothing
        ' The seed is neither a document number nor "ZAKUSKY". The first non-prefixed line,
        ' normally the header, turns it into "ZAKUSKY", meaning no issue document is open, and the
        ' next prefixed line then opens the first one.
        Dim lCisloDLTyputraceVE As String = "PRVYRAZ"
        ' True while no issue document is open. It is set False when one is opened from the
        ' "ZAKUSKY" state and back to True when a non-prefixed line closes it.
        Dim lPrvyRadok As Boolean = True

        ' Cleared before the second pass so VytvorHlavickuVE registers the issue numbers afresh.
        ZatazenkyCisla = ""
        lPocitadlo = 0
        Dim iPrefixmesto As Integer = lUnitOfWorkEcoSun.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZatazenkaPrefix.Length
        If iPrefixmesto = 0 Then
        Else
        End If


        Dim iRadeckomaloobchod As String = lUnitOfWorkEcoSun.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZatazenkaMaloobchod
        ' Looks up the organization whose Nazov equals ZatazenkaMaloobchod. Without it the whole
        ' second pass is skipped and the message is only placed in pTextNavrat, while lUspech
        ' stays True, so the file is still moved to the backup folder and counted as imported.
        Dim lOrganizacna = lUnitOfWorkEcoSun.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ? ", NameOf(tOrganizacia.Nazov)), iRadeckomaloobchod))
        If lOrganizacna Is Nothing Then
            pTextNavrat = "Chýba ID odberateľa: Systém - Nastavenia - Oasis - Zákaznícke nastavenia."
        Else
            For Each poloziek As String In lSubor.Split(ChrW(13))
                poloziek = poloziek.Trim(vbCrLf)

                If poloziek = "" Then Continue For

                lPocitadlo += 1
                If lPocitadlo > lPocetRiadkov Then lPocitadlo = lPocetRiadkov - 1

                AplikaciaWin.AktualizujProgress($"Výdajka {poloziek.Split(";")(0)}/{poloziek.Split(";")(3)}: {lPocitadlo}/{lPocetRiadkov}", String.Empty, String.Empty, lPocitadlo, False, False)

                ' Only lines whose first field starts with ZatazenkaPrefix take part in this pass.
                ' And evaluates both sides, so the first field must be at least as long as the
                ' prefix.
                If iPrefixmesto <> 0 And poloziek.Split(";")(0).Substring(0, iPrefixmesto) = lUnitOfWorkEcoSun.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZatazenkaPrefix Then
                    ' The state holds the previous line's first field. "ZAKUSKY" means no issue
                    ' document is open. A value equal to the current first field continues the
                    ' open document. Any other prefixed number directly after one closes the open
                    ' document and opens the next.
                    Select Case lCisloDLTyputraceVE
                        Case "ZAKUSKY"

                            Using lLogger As IFileLogger = Logger.GetLogger(lUnitOfWorkEcoSun.AplikaciaData, "DobrotaZatazenka", False, True, True, "txt", "")
                                lLogger.ReportInfo("* Zakusky : " & lCisloDLTyputraceVE & " : ")
                            End Using

                            ' When lPrvyRadok is False an issue document is still open, and it is
                            ' closed before the new one is opened.
                            If lPrvyRadok Then
                                lOasisHlavickaVE = VytvorHlavickuVE(lUnitOfWorkEcoSun, pSubor.Name, poloziek.Split(";")(0))
                                lOasisRiadokVE = VytvorPolozkuVE(lUnitOfWorkEcoSun, poloziek, lOasisHlavickaVE)

                                lOasisHlavickaVE.Polozky.Add(lOasisRiadokVE)
                                lCisloDLTyputraceVE = poloziek.Split(";")(0)
                                lPrvyRadok = False

                            Else
                                ' Same close sequence as for receipts: recalculate, rewrite Cislo
                                ' from the stripped number with application logic off, then run
                                ' SaldoPrepocet and commit.
                                lOasisHlavickaVE.Prepocet
                                lOasisHlavickaVE.AplikacnaLogikaVypnuta = True

                                If lCisloDLTyputraceVE.Substring(0, 3) = "SVE" Then
                                    lOasisHlavickaVE.Cislo = CLng(lCisloDLTyputraceVE.Substring(3, lCisloDLTyputraceVE.Length() - 3))
                                ElseIf lCisloDLTyputraceVE.Substring(0, 1) = "P" Then
                                    lOasisHlavickaVE.Cislo = CLng(lCisloDLTyputraceVE.Substring(1, lCisloDLTyputraceVE.Length() - 1))
                                ElseIf lCisloDLTyputraceVE.Substring(0, 2) = "SV" Then
                                    lOasisHlavickaVE.Cislo = CLng(lCisloDLTyputraceVE.Substring(2, lCisloDLTyputraceVE.Length() - 2))
                                Else
                                    lOasisHlavickaVE.Cislo = CLng(lCisloDLTyputraceVE)
                                End If

                                lOasisHlavickaVE.AplikacnaLogikaVypnuta = False
                                lOasisHlavickaVE.SaldoPrepocet

                                'Ulož a zaraď do nových čísiel dokladu
                                lUnitOfWorkEcoSun.CommitChanges()

                                lOasisHlavickaVE = VytvorHlavickuVE(lUnitOfWorkEcoSun, pSubor.Name, poloziek.Split(";")(0))
                                lOasisRiadokVE = VytvorPolozkuVE(lUnitOfWorkEcoSun, poloziek, lOasisHlavickaVE)

                                lOasisHlavickaVE.Polozky.Add(lOasisRiadokVE)
                                lCisloDLTyputraceVE = poloziek.Split(";")(0)
                            End If

                        ' The case expression is the current line's first field, evaluated at run
                        ' time, so a match with the tracker means the line continues the open
                        ' document.
                        Case poloziek.Split(";")(0)
                            Using lLogger As IFileLogger = Logger.GetLogger(lUnitOfWorkEcoSun.AplikaciaData, "DobrotaZatazenka", False, True, True, "txt", "")
                                lLogger.ReportInfo("* Zakusky položka: " & lCisloDLTyputraceVE & " : ")
                            End Using
                            lOasisRiadokVE = VytvorPolozkuVE(lUnitOfWorkEcoSun, poloziek, lOasisHlavickaVE)

                            lOasisHlavickaVE.Polozky.Add(lOasisRiadokVE)
                            lCisloDLTyputraceVE = poloziek.Split(";")(0)

                        ' A different prefixed number directly after another one: the open issue
                        ' document is saved before the next one is opened for this line.
                        Case Else
                            Using lLogger As IFileLogger = Logger.GetLogger(lUnitOfWorkEcoSun.AplikaciaData, "DobrotaZatazenka", False, True, True, "txt", "")
                                lLogger.ReportInfo("* Zakusky prepočet: " & lCisloDLTyputraceVE & " : ")
                            End Using
                            lOasisHlavickaVE.Prepocet
                            lOasisHlavickaVE.AplikacnaLogikaVypnuta = True

                            If lCisloDLTyputraceVE.Substring(0, 3) = "SVE" Then
                                lOasisHlavickaVE.Cislo = CLng(lCisloDLTyputraceVE.Substring(3, lCisloDLTyputraceVE.Length() - 3))
                            ElseIf lCisloDLTyputraceVE.Substring(0, 1) = "P" Then
                                lOasisHlavickaVE.Cislo = CLng(lCisloDLTyputraceVE.Substring(1, lCisloDLTyputraceVE.Length() - 1))
                            ElseIf lCisloDLTyputraceVE.Substring(0, 2) = "SV" Then
                                lOasisHlavickaVE.Cislo = CLng(lCisloDLTyputraceVE.Substring(2, lCisloDLTyputraceVE.Length() - 2))
                            Else
                                lOasisHlavickaVE.Cislo = CLng(lCisloDLTyputraceVE)
                            End If

                            lOasisHlavickaVE.AplikacnaLogikaVypnuta = False
                            lOasisHlavickaVE.SaldoPrepocet

                            'Ulož a zaraď do nových čísiel dokladu
                            lUnitOfWorkEcoSun.CommitChanges()

                            lOasisHlavickaVE = VytvorHlavickuVE(lUnitOfWorkEcoSun, pSubor.Name, poloziek.Split(";")(0))
                            lOasisRiadokVE = VytvorPolozkuVE(lUnitOfWorkEcoSun, poloziek, lOasisHlavickaVE)

                            lOasisHlavickaVE.Polozky.Add(lOasisRiadokVE)
                            lCisloDLTyputraceVE = poloziek.Split(";")(0)
                    End Select
                    lCisloDLTyputraceVE = poloziek.Split(";")(0)
                Else


                    ' A non-prefixed line after a prefixed one closes the open issue document and
                    ' sets lPrvyRadok, so the next prefixed line opens a fresh document from the
                    ' "ZAKUSKY" state. The tracker must be at least as long as the prefix.
                    If lCisloDLTyputraceVE.Substring(0, iPrefixmesto) = lUnitOfWorkEcoSun.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZatazenkaPrefix Then
                        Using lLogger As IFileLogger = Logger.GetLogger(lUnitOfWorkEcoSun.AplikaciaData, "DobrotaZatazenka", False, True, True, "txt", "")
                            lLogger.ReportInfo("* Zakusky prefix: " & lCisloDLTyputraceVE & " : ")
                        End Using

                        lOasisHlavickaVE.Prepocet
                        lOasisHlavickaVE.AplikacnaLogikaVypnuta = True

                        If lCisloDLTyputraceVE.Substring(0, 3) = "SVE" Then
                            lOasisHlavickaVE.Cislo = CLng(lCisloDLTyputraceVE.Substring(3, lCisloDLTyputraceVE.Length() - 3))
                        ElseIf lCisloDLTyputraceVE.Substring(0, 1) = "P" Then
                            lOasisHlavickaVE.Cislo = CLng(lCisloDLTyputraceVE.Substring(1, lCisloDLTyputraceVE.Length() - 1))
                        ElseIf lCisloDLTyputraceVE.Substring(0, 2) = "SV" Then
                            lOasisHlavickaVE.Cislo = CLng(lCisloDLTyputraceVE.Substring(2, lCisloDLTyputraceVE.Length() - 2))
                        Else
                            lOasisHlavickaVE.Cislo = CLng(lCisloDLTyputraceVE)
                        End If

                        lOasisHlavickaVE.AplikacnaLogikaVypnuta = False
                        lOasisHlavickaVE.SaldoPrepocet

                        'Ulož a zaraď do nových čísiel dokladu
                        lUnitOfWorkEcoSun.CommitChanges()
                        lPrvyRadok = True
                    End If
                    ' Any non-prefixed line, whether a header or a receipt-only line, leaves this
                    ' pass in the "ZAKUSKY" state.
                    lCisloDLTyputraceVE = "ZAKUSKY"
                End If


            Next

            ' If the file ends on a prefixed line, its issue document is still open and is saved
            ' here; ending on a non-prefixed line leaves "ZAKUSKY" and nothing to save.
            If lCisloDLTyputraceVE.IsNotEmpty Then
                If lCisloDLTyputraceVE = "ZAKUSKY" Then
                Else
                    Using lLogger As IFileLogger = Logger.GetLogger(lUnitOfWorkEcoSun.AplikaciaData, "DobrotaZatazenka", False, True, True, "txt", "")
                        lLogger.ReportInfo("* Zakusky koniec: " & lCisloDLTyputraceVE & " : ")
                    End Using

                    lOasisHlavickaVE.Prepocet
                    lOasisHlavickaVE.AplikacnaLogikaVypnuta = True

                    If lCisloDLTyputraceVE.Substring(0, 3) = "SVE" Then
                        lOasisHlavickaVE.Cislo = CLng(lCisloDLTyputraceVE.Substring(3, lCisloDLTyputraceVE.Length() - 3))
                    ElseIf lCisloDLTyputraceVE.Substring(0, 1) = "P" Then
                        lOasisHlavickaVE.Cislo = CLng(lCisloDLTyputraceVE.Substring(1, lCisloDLTyputraceVE.Length() - 1))
                    ElseIf lCisloDLTyputraceVE.Substring(0, 2) = "SV" Then
                        lOasisHlavickaVE.Cislo = CLng(lCisloDLTyputraceVE.Substring(2, lCisloDLTyputraceVE.Length() - 2))
                    Else
                        lOasisHlavickaVE.Cislo = CLng(lCisloDLTyputraceVE)
                    End If

                    lOasisHlavickaVE.AplikacnaLogikaVypnuta = False
                    lOasisHlavickaVE.SaldoPrepocet

                    'Ulož a zaraď do nových čísiel dokladu
                    lUnitOfWorkEcoSun.CommitChanges()
                End If
            End If

            'reset progresu
            AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
        End If

        ' Subory.SuborVymaz is called on the backup path first because FileInfo.MoveTo throws when
        ' the target file already exists.
        Subory.SuborVymaz(lAdZaloha.FullName)
        Try
            ' If the move fails the function returns False, but the documents from both passes are
            ' already committed, so importing the same file again takes the existing-document
            ' paths.
            lSuborStary.MoveTo(lAdZaloha.FullName)
        Catch ex As Exception
            pTextNavrat = $"Súbor ""{lSuborStary.FullName}"" nie je možné presunúť do ""{lAdZaloha.FullName}""!"
            lUspech = False
        End Try

        Return lUspech
    End Function

    ''' <summary>
    ''' Finds the issue document by numeric Cislo after stripping the SVE, P or SV prefix, so "P45"
    ''' and "SV45" both find Cislo 45, or else creates one. A new document gets the type whose Kod
    ''' is the ZatazenkaVydaj setting, or "202-00" when that setting is empty. It keeps the raw
    ''' number in VS and CisloOP, the file name in Popis, and the organization with its billing
    ''' address. The method sets opakovane for VytvorPolozkuVE.
    ''' </summary>
    Private Function VytvorHlavickuVE(Uow As UnitOfWorkEcoSun, pSuborMeno As String, CisloDL As String) As tDokladVE
        Dim lFenrevelHlavicka As tDokladVE = Nothing
        Dim iCisloDL As String = ""
        If CisloDL.Substring(0, 3) = "SVE" Then
            iCisloDL = CisloDL.Substring(3, CisloDL.Length - 3)
        ElseIf CisloDL.Substring(0, 1) = "P" Then
            iCisloDL = CisloDL.Substring(1, CisloDL.Length - 1)
        ElseIf CisloDL.Substring(0, 2) = "SV" Then
            iCisloDL = CisloDL.Substring(2, CisloDL.Length - 2)
        Else

            iCisloDL = CisloDL
        End If
        ' The lookup uses the number only, not the type, so any tDokladVE with that Cislo is
        ' reused.
        lFenrevelHlavicka = Uow.FindObject(Of tDokladVE)(CriteriaOperator.Parse($"{NameOf(tDokladVE.Cislo)} = ?", CLng(iCisloDL)))
        If lFenrevelHlavicka Is Nothing Then
            opakovane = "novy"
            lFenrevelHlavicka = New tDokladVE(Uow)
            lFenrevelHlavicka.Oid = Guid.NewGuid
            Dim lTyp As tDokladTyp = Nothing

            Dim itypdalsi As String = "202-00"
            ParZatazenkaP = Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZatazenkaVydaj

            If ParZatazenkaP.IsEmpty Then
                itypdalsi = "202-00"
            Else
                itypdalsi = ParZatazenkaP
            End If

            ' If no type has that Kod, FindObject returns Nothing and Typ is left empty.
            lTyp = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", itypdalsi))
            lFenrevelHlavicka.Typ = lTyp
            lFenrevelHlavicka.FA = False
            lFenrevelHlavicka.DL = True
            lFenrevelHlavicka.VS = CisloDL
            lFenrevelHlavicka.CisloOP = CisloDL
            If CisloDL.Substring(0, 3) = "SVE" Then
                lFenrevelHlavicka.Cislo = CLng(CisloDL.Substring(3, CisloDL.Length - 3))
            ElseIf CisloDL.Substring(0, 1) = "P" Then
                lFenrevelHlavicka.Cislo = CLng(CisloDL.Substring(1, CisloDL.Length - 1))
            ElseIf CisloDL.Substring(0, 2) = "SV" Then
                lFenrevelHlavicka.Cislo = CLng(CisloDL.Substring(2, CisloDL.Length - 2))
            Else

                lFenrevelHlavicka.Cislo = CLng(CisloDL)
            End If

            lFenrevelHlavicka.Popis = pSuborMeno
            ZatazenkyCisla = ZatazenkyCisla & CisloDL & ";"

            ' ImportCSV only calls this method after confirming the organization exists, and the
            ' FakturacnaAdresa read on the next line relies on that.
            lFenrevelHlavicka.Organizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.Nazov)}= ? ", Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZatazenkaMaloobchod))
            lFenrevelHlavicka.FakturacnaAdresa = lFenrevelHlavicka.Organizacia.FakturacnaAdresa

        Else
            opakovane = "stary"

            ' An existing issue document only gets its number registered once; unlike
            ' VytvorHlavicku, its items keep their quantities here.
            If ZatazenkyCisla.Contains(CisloDL & ";") Then
            Else
                ZatazenkyCisla = ZatazenkyCisla & CisloDL & ";"
            End If

        End If


        Return lFenrevelHlavicka
    End Function

    ''' <summary>
    ''' Builds or reuses one issue item from a CSV line. Field 1 picks the warehouse by number,
    ''' falling back to warehouse "00"; field 3 is the catalog number, field 2 the date and field 5
    ''' the quantity. For a "stary" document, an item with the same card is reused and its quantity
    ''' overwritten. For a "novy" document, every line adds an item. Prices come from the catalog,
    ''' not from the file.
    ''' </summary>
    Private Function VytvorPolozkuVE(Uow As UnitOfWorkEcoSun, pRiadok As String, OasisHlavicka As tDokladVE) As tPolFS
        Dim lFenrevelRiadok As tPolFS = Nothing
        Dim pmno As String = pRiadok.Split(";")(0)
        Dim pnumerodl As String = pRiadok.Split(";")(1)
        Dim pdatumcas As String = pRiadok.Split(";")(2)
        Dim skladkod As String = pRiadok.Split(";")(3)
        Dim mnozstvo As String = Retazce.ChrTran(pRiadok.Split(";")(5), ".", ",")
        Dim typcenka As String = Retazce.ChrTran(pRiadok.Split(";")(8), ".", ",")


        Dim lKarta As tKarta = Nothing
        Dim sNastavenie As tSklad
        'kukaj to cislo skladu
        sNastavenie = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)}= ? ", pnumerodl))
        If sNastavenie Is Nothing Then
            'ak ziadne tak default
            sNastavenie = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)}= ? ", "00"))
        End If
        'Kukaj katalog - kukaj ci ma kartu na konkretnom sklade, ak nie zaloz k tomu katalogu kartu
        lKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"({NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)}= ?) And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", skladkod, sNastavenie.Cislo))
        If lKarta Is Nothing Then
            lKarta = ZalozKartu(pRiadok, Uow, skladkod, sNastavenie)


        Else

        End If

        Dim lKartaOid As Guid = lKarta.Oid
        Dim lHlavickaOid As Guid = OasisHlavicka.Oid
        Dim ZalozitPrijem As Boolean = True

        ' In a reused document the item is matched by card Oid, and Vydaj is overwritten rather
        ' than added, so two lines for the same card with 3 and then 5 leave 5.
        If opakovane = "stary" Then
            For Each llpolozka As tPolFS In OasisHlavicka.Polozky
                If llpolozka.SkladKarta.Oid = lKartaOid Then
                    ZalozitPrijem = False
                    lFenrevelRiadok = llpolozka

                    Exit For
                End If
            Next

            If ZalozitPrijem Then
                lFenrevelRiadok = New tPolFS(Uow)
                lFenrevelRiadok.SetDokladFenrevel(OasisHlavicka)
                lFenrevelRiadok.SkladKarta = lKarta
                lFenrevelRiadok.Poznamka = "Dopísaná nová."
            Else

            End If
        Else
            lFenrevelRiadok = New tPolFS(Uow)
            lFenrevelRiadok.SetDokladFenrevel(OasisHlavicka)
            lFenrevelRiadok.Poznamka = "Prvý import"
            lFenrevelRiadok.SkladKarta = lKarta
        End If

        If lKarta IsNot Nothing Then
            If lKarta.Katalog.MJ IsNot Nothing Then
                lFenrevelRiadok.MJ = lKarta.Katalog.MJ
            Else

            End If

            If lKarta.Katalog.DphSadzba IsNot Nothing Then
                lFenrevelRiadok.DphSadzba = lKarta.Katalog.DphSadzba
            Else

            End If

            ' When PlatnostCeny1 is on or after the line's date, the 1S prices are used; otherwise
            ' CenaBezDph1 and CenaDph1. CDate parses field 2 using the current culture.
            If lKarta.Katalog.PlatnostCeny1 >= CDate(pdatumcas) Then
                lFenrevelRiadok.CenaBezDph = lKarta.Katalog.CenaBezDph1S
                lFenrevelRiadok.CenaDph = lKarta.Katalog.CenaDph1S
            Else
                lFenrevelRiadok.CenaBezDph = lKarta.Katalog.CenaBezDph1
                lFenrevelRiadok.CenaDph = lKarta.Katalog.CenaDph1
            End If
        Else

        End If

        ' Vydaj and Vydaj_mj both receive the same value from field 5 after ChrTran, which CDec
        ' parses using the current culture.
        lFenrevelRiadok.Vydaj = CDec(mnozstvo)
        lFenrevelRiadok.Vydaj_mj = CDec(mnozstvo)


        ' Each line resets the header's three dates, so a document's final dates come from the
        ' last line processed for it.
        OasisHlavicka.Datum = CDate(pdatumcas)
        OasisHlavicka.DatumDanPln = CDate(pdatumcas)
        OasisHlavicka.DatumV = CDate(pdatumcas)

        Return lFenrevelRiadok
    End Function

    ''' <summary>
    ''' Finds the receipt by numeric Cislo, with the prefix stripped as in VytvorHlavickuVE, or
    ''' creates one, and logs which case applied. For an existing receipt first met in this pass,
    ''' every item's Prijem is set to 0 and the old value is kept in Poznamka, so the file's lines
    ''' then set fresh quantities.
    ''' </summary>
    Private Function VytvorHlavicku(Uow As UnitOfWorkEcoSun, pSuborMeno As String, CisloDL As String) As tDokladPI
        Dim lFenrevelHlavicka As tDokladPI = Nothing
        Dim iCisloDL As String = ""
        If CisloDL.Substring(0, 3) = "SVE" Then
            iCisloDL = CisloDL.Substring(3, CisloDL.Length - 3)
        ElseIf CisloDL.Substring(0, 1) = "P" Then
            iCisloDL = CisloDL.Substring(1, CisloDL.Length - 1)
        ElseIf CisloDL.Substring(0, 2) = "SV" Then
            iCisloDL = CisloDL.Substring(2, CisloDL.Length - 2)
        Else

            iCisloDL = CisloDL
        End If
        lFenrevelHlavicka = Uow.FindObject(Of tDokladPI)(CriteriaOperator.Parse($"{NameOf(tDokladPI.Cislo)} = ?", CLng(iCisloDL)))
        If lFenrevelHlavicka Is Nothing Then
            Using lLogger As IFileLogger = Logger.GetLogger(Uow.AplikaciaData, "DobrotaZatazenka", False, True, True, "txt", "")
                lLogger.ReportInfo("* Nový doklad : " & iCisloDL & "  ich číslo " & CisloDL & " : ")
            End Using

            opakovane = "novy"
            lFenrevelHlavicka = New tDokladPI(Uow)
            lFenrevelHlavicka.Oid = Guid.NewGuid
            Dim lTyp As tDokladTyp = Nothing

            Dim itypdalsi As String = "151-00"
            ParZatazenkaP = Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZatazenkaTypP
            Dim iPrefixmesto As Integer = Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZatazenkaPrefix.Length
            If iPrefixmesto = 0 Then
            Else

            End If
            ' Type choice for a new receipt starts from ZatazenkaTypP. A prefixed number switches
            ' to ZatazenkaTypZ, then an SVE number to ZatazenkaTypS or another SV number to
            ' ZatazenkaTypT; later checks win, and an empty result falls back to "151-00". CisloDL
            ' must be at least as long as the prefix.
            If iPrefixmesto <> 0 And CisloDL.Substring(0, iPrefixmesto) = Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZatazenkaPrefix Then
                ParZatazenkaP = Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZatazenkaTypZ
            End If

            If CisloDL.Substring(0, 3) = "SVE" Then
                ParZatazenkaP = Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZatazenkaTypS
            ElseIf CisloDL.Substring(0, 2) = "SV" Then
                ParZatazenkaP = Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZatazenkaTypT
            End If

            If ParZatazenkaP.IsEmpty Then
                itypdalsi = "151-00"
            Else
                itypdalsi = ParZatazenkaP
            End If

            lTyp = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", itypdalsi))
            lFenrevelHlavicka.Typ = lTyp
            lFenrevelHlavicka.FA = False
            lFenrevelHlavicka.DL = True
            If CisloDL.Substring(0, 3) = "SVE" Then
                lFenrevelHlavicka.Cislo = CLng(CisloDL.Substring(3, CisloDL.Length - 3))
            ElseIf CisloDL.Substring(0, 1) = "P" Then
                lFenrevelHlavicka.Cislo = CLng(CisloDL.Substring(1, CisloDL.Length - 1))
            ElseIf CisloDL.Substring(0, 2) = "SV" Then
                lFenrevelHlavicka.Cislo = CLng(CisloDL.Substring(2, CisloDL.Length - 2))
            Else

                lFenrevelHlavicka.Cislo = CLng(CisloDL)
            End If
            lFenrevelHlavicka.CisloExternejOBJ = CisloDL
            lFenrevelHlavicka.Popis = pSuborMeno
            ZatazenkyCisla = ZatazenkyCisla & CisloDL & ";"
        Else
            Using lLogger As IFileLogger = Logger.GetLogger(Uow.AplikaciaData, "DobrotaZatazenka", False, True, True, "txt", "")
                lLogger.ReportInfo("* Doklad prepisujem : " & iCisloDL & "  ich číslo " & CisloDL & " : ")
            End Using

            opakovane = "stary"

            ' Zeroing happens only once per document per pass. If a later group in the same file
            ' has the same number, the document is found again but keeps the quantities already
            ' set, and matching cards are then overwritten.
            If ZatazenkyCisla.Contains(CisloDL & ";") Then

            Else
                ZatazenkyCisla = ZatazenkyCisla & CisloDL & ";"
                For Each llpolozka1 As tPolFS In lFenrevelHlavicka.Polozky
                    ' The old Prijem, formatted by ToStringInvariant(2, 2), goes into Poznamka
                    ' before Prijem is set to 0; items with no matching line in the file stay at
                    ' 0.
                    llpolozka1.Poznamka = "Predtým " & llpolozka1.Prijem.ToStringInvariant(2, 2)
                    llpolozka1.Prijem = 0

                Next
                lFenrevelHlavicka.Popis = lFenrevelHlavicka.Popis
            End If

        End If

        Return lFenrevelHlavicka
    End Function

    ''' <summary>
    ''' Builds or reuses one receipt item with the same field layout, card lookup and reuse rule as
    ''' VytvorPolozkuVE, and logs whether the item is new or overwritten. Here the quantity sets
    ''' Prijem, CenaBezDph comes from field 8 of the file, and MJ and DphSadzba are copied from the
    ''' catalog even when they are Nothing.
    ''' </summary>
    Private Function VytvorPolozku(Uow As UnitOfWorkEcoSun, pRiadok As String, OasisHlavicka As tDokladPI) As tPolFS
        Dim lFenrevelRiadok As tPolFS = Nothing
        Dim pmno As String = pRiadok.Split(";")(0)
        Dim pnumerodl As String = pRiadok.Split(";")(1)
        Dim pdatumcas As String = pRiadok.Split(";")(2)
        Dim skladkod As String = pRiadok.Split(";")(3)
        Dim nazov As String = pRiadok.Split(";")(4)
        Dim mnozstvo As String = Retazce.ChrTran(pRiadok.Split(";")(5), ".", ",")
        Dim typcenka As String = Retazce.ChrTran(pRiadok.Split(";")(8), ".", ",")


        Dim lKarta As tKarta = Nothing
        Dim sNastavenie As tSklad
        'kukaj to cislo skladu
        sNastavenie = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)}= ? ", pnumerodl))
        If sNastavenie Is Nothing Then
            'ak ziadne tak default
            sNastavenie = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)}= ? ", "00"))
        End If
        'Kukaj katalog - kukaj ci ma kartu na konkretnom sklade, ak nie zaloz k tomu katalogu kartu
        lKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"({NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)}= ?) And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", skladkod, sNastavenie.Cislo))
        If lKarta Is Nothing Then
            lKarta = ZalozKartu(pRiadok, Uow, skladkod, sNastavenie)

        Else

        End If


        Dim lKartaOid As Guid = lKarta.Oid
        Dim lHlavickaOid As Guid = OasisHlavicka.Oid
        Dim ZalozitPrijem As Boolean = True


        If opakovane = "stary" Then

            For Each llpolozka As tPolFS In OasisHlavicka.Polozky
                If llpolozka.SkladKarta.Oid = lKartaOid Then
                    ZalozitPrijem = False
                    lFenrevelRiadok = llpolozka

                    Exit For
                End If
            Next

            If ZalozitPrijem Then
                lFenrevelRiadok = New tPolFS(Uow)
                lFenrevelRiadok.SetDokladFenrevel(OasisHlavicka)
                lFenrevelRiadok.SkladKarta = lKarta
                lFenrevelRiadok.Poznamka = "Dopísaná nová."
                Using lLogger As IFileLogger = Logger.GetLogger(Uow.AplikaciaData, "DobrotaZatazenka", False, True, True, "txt", "")
                    lLogger.ReportInfo("* Doklad prepisujem Nová položka : " & (lKarta?.Katalog.Cislo) & " : ")
                End Using

            Else
                Using lLogger As IFileLogger = Logger.GetLogger(Uow.AplikaciaData, "DobrotaZatazenka", False, True, True, "txt", "")
                    lLogger.ReportInfo("* Doklad prepisujem Položku prepisujem : " & (lKarta?.Katalog.Cislo) & " : ")
                End Using
            End If


        Else

            lFenrevelRiadok = New tPolFS(Uow)
            lFenrevelRiadok.SetDokladFenrevel(OasisHlavicka)
            lFenrevelRiadok.Poznamka = "Prvý import"
            lFenrevelRiadok.SkladKarta = lKarta

            Using lLogger As IFileLogger = Logger.GetLogger(Uow.AplikaciaData, "DobrotaZatazenka", False, True, True, "txt", "")
                lLogger.ReportInfo("* Nový doklad Nová položka : " & (lKarta?.Katalog.Cislo) & " : ")
            End Using
        End If

        If lKarta IsNot Nothing Then
            lFenrevelRiadok.MJ = lKarta.Katalog.MJ
            lFenrevelRiadok.DphSadzba = lKarta.Katalog.DphSadzba

        Else

        End If

        lFenrevelRiadok.Prijem = CDec(mnozstvo)
        lFenrevelRiadok.Prijem_mj = CDec(mnozstvo)

        ' Field 8 is converted like the quantity; an empty field gives a price of 0 and is never
        ' passed to CDec.
        If typcenka.IsEmpty Then
            lFenrevelRiadok.CenaBezDph = 0

        Else

            lFenrevelRiadok.CenaBezDph = CDec(typcenka)

        End If

        OasisHlavicka.Datum = CDate(pdatumcas)
        OasisHlavicka.DatumDanPln = CDate(pdatumcas)
        OasisHlavicka.DatumV = CDate(pdatumcas)

        Return lFenrevelRiadok
    End Function

    ''' <summary>
    ''' Creates a stock card for catalog number iCislo on contiSklad in a second unit of work that
    ''' is committed at once. If no catalog has that number, one is created first, with its name
    ''' from field 4, its unit by Kod from field 6 and its VAT rate by Percento from field 7. The
    ''' card is then loaded into the caller's Uow by Oid, and the caller's pending document changes
    ''' are not committed by this call.
    ''' </summary>
    Private Function ZalozKartu(pRiadok As String, Uow As UnitOfWorkEcoSun, iCislo As String, contiSklad As tSklad) As tKarta
        Dim lUowDruhe As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(Uow.AplikaciaData)
        Dim lKatalog As tKatalog
        Dim lKarta As tKarta
        Dim lKartaOid As Guid

        Try

            lKatalog = lUowDruhe.FindObject(Of tKatalog)(CriteriaOperator.Parse($"{NameOf(tKatalog.Cislo)} = ? ", iCislo))
            If lKatalog Is Nothing Then

                Using lLogger As IFileLogger = Logger.GetLogger(Uow.AplikaciaData, "DobrotaZatazenka", False, True, True, "txt", "")
                    lLogger.ReportInfo("* Dopisujem katalóg " & iCislo)
                End Using

                lKatalog = New tKatalog(lUowDruhe)
                lKatalog.Cislo = iCislo
                lKatalog.Nazov = pRiadok.Split(";")(4)

                ' Substring(1, 2) takes the second and third characters, so a field "X20" looks up
                ' Percento 20; field 7 needs at least three characters.
                lKatalog.DphSadzba = lUowDruhe.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} = ?", CDec(pRiadok.Split(";")(7).Substring(1, 2))))
                lKatalog.MJ = lUowDruhe.FindObject(Of tMJ)(CriteriaOperator.Parse($"{NameOf(tMJ.Kod)} = ?", pRiadok.Split(";")(6)))
            Else
            End If

            lKarta = New tKartaSkladova(lUowDruhe)
            lKarta.Katalog = lKatalog
            lKarta.Typ = eTypKarty.Tovar
            ' contiSklad belongs to the caller's session, so it is fetched again in lUowDruhe by
            ' Oid; XPO does not allow assigning an object from another session.
            lKarta.Sklad = lUowDruhe.GetObjectByOid(Of tSklad)(contiSklad)
            Using lLogger As IFileLogger = Logger.GetLogger(Uow.AplikaciaData, "DobrotaZatazenka", False, True, True, "txt", "")
                lLogger.ReportInfo("* Dopisujem kartu : " & lKatalog.Cislo & lKatalog.Nazov & contiSklad.Cislo & " : ")
            End Using

            lUowDruhe.CommitChanges()
            lKartaOid = lKarta.Oid
        Finally

            ' Disposing in Finally releases the second unit of work even when a lookup or the
            ' commit throws; the exception still propagates to the caller.
            If lUowDruhe IsNot Nothing Then lUowDruhe.Dispose()
        End Try

        ' Loads the card committed above into the caller's session by its key.
        Return Uow.GetObjectByKey(Of tKarta)(lKartaOid)
    End Function

    ''' <summary>
    ''' Opens the dialog at the current folder text and writes the chosen folder back only when the
    ''' user confirms with OK.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim dialogs As New System.Windows.Forms.FolderBrowserDialog
        dialogs.RootFolder = System.Environment.SpecialFolder.MyComputer
        dialogs.ShowNewFolderButton = True
        dialogs.Description = "Adresár pre import"
        dialogs.SelectedPath = BButtonEditAdresar.Text

        If dialogs.ShowDialog = DialogResult.OK Then BButtonEditAdresar.Text = dialogs.SelectedPath
    End Sub

    ''' <summary>
    ''' Validation runs first. On success the summary is shown and the form closes; on failure the
    ''' collected messages are shown and the form stays open.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        Dim lChyba As String = String.Empty

        If Not Validator() Then Exit Sub

        If ImportSpusti(BButtonEditAdresar.Text, lChyba) Then
            Info.Oznam(lChyba)
            Me.Close()
        Else
            Info.Zakaz(lChyba)
        End If
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Lets the user pick one CSV file and shows its name in BButtonEditSubor. Opening a stream
    ''' only tests that the file can be read, and the stream is closed immediately; a message
    ''' appears when opening fails. The import reads every CSV in the folder field.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        Dim lAdresarZak As String
        Dim dialogs As New OpenFileDialog

        If BButtonEditAdresar.Text <> "" Then
            lAdresarZak = BButtonEditAdresar.Text
        Else
            lAdresarZak = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        dialogs.InitialDirectory = lAdresarZak
        dialogs.Filter = "CSV súbor (*.csv)|*.csv"
        dialogs.FilterIndex = 1
        dialogs.RestoreDirectory = True
        dialogs.Multiselect = False
        If dialogs.ShowDialog = DialogResult.OK Then
            Dim lStream As System.IO.Stream
            Dim lFile As FileInfo = Nothing
            Dim pocetsuborov As Integer = dialogs.FileNames.Length
            If pocetsuborov = 1 Then
                Try
                    lStream = dialogs.OpenFile
                Catch : lStream = Nothing
                End Try
                If lStream IsNot Nothing Then
                    Dim lSubor As String = dialogs.FileName
                    lFile = New FileInfo(lSubor)
                    BButtonEditSubor.Text = lFile.Name


                    lStream.Close()
                    lStream.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If

            End If
        End If
    End Sub
End Class
End Namespace
