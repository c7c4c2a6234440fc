' Polls the configured Docu-X export folders and turns the XML files found there into accounting
' data: received invoices (FD), received delivery notes (PR), or PDF attachments added to an
' existing record (PDF). Each pass runs MakeEventDoWork, then ProcessImport for each enabled kind,
' then ProcessDirectory for the root folder and each of its immediate subfolders, then SpracujScan
' per file. SpracujScan checks the file's age and lock state and hands XML files to
' SpracujDocuxDosluFADL or SpracujDocuxPDF. Files for which SpracujScan returns False are moved,
' together with the PDF of the same name, into a Processed subfolder. The myLogger field is
' recreated at the start of each pass and shared by every helper. Option Compare Text makes the =
' and <> string comparisons in this file case-insensitive.
Option Compare Text

Imports System.IO
Imports System.Xml
Imports DevExpress.Xpo

''' <summary>
''' Takes its settings, current user and data access from the AplData passed to the base
''' constructor. MakeEventDoWork is the override through which each pass runs, and it receives the
''' BackgroundWorker used for progress reports.
''' </summary>
Public Class TBGDocuxWatcher
    Inherits SunTimerWithBackGroundWorker
    Implements IDisposable

    ''' <summary>
    ''' Set to Now at the end of the constructor and not read anywhere else in this class.
    ''' </summary>
    Public Spustenie As Date
    ''' <summary>
    ''' Replaced at the start of every MakeEventDoWork and disposed at its end. The helpers log
    ''' through this field, so they are only meant to run inside a pass.
    ''' </summary>
    Private myLogger As Fw.Data.ILogger
    ''' <summary>
    ''' Nothing in this class ever resets this flag. After the first unset or missing import
    ''' directory is logged, every later such error is suppressed for the life of the instance,
    ''' across all three import kinds.
    ''' </summary>
    Private LogDocuxStop As Boolean = False

    ''' <summary>
    ''' Used only by SpracujScan to test whether a file can be opened for read/write. It is closed
    ''' again right away.
    ''' </summary>
    Private fileStream As FileStream

#Region " IDisposable Support "
    Private disposedValue As Boolean ' Zistite nadbytočné volania

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' The disposedValue guard turns every Dispose call after the first into a no-op. The
        ' logger is disposed whether disposing is True or False.
        If Me.disposedValue = False Then
            If disposing Then
                ' zahoďte spravované stavy (spravované objekty).
            End If

            Me.myLogger.Dispose()
        End If
        Me.disposedValue = True
    End Sub

    ' Tento kód pridal Visual Basic na správne implementovanie vzoru disponovateľného objektu.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Nemeňte tento kód. Kód vyčistenia vložte vyššie do metódy Dispose(disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    ''' <summary>
    ''' Logs one start message naming the current user's login and then disposes that logger
    ''' straight away. Each pass opens its own logger later. Unlike MakeEventDoWork, this
    ''' constructor reads AktualnyUzivatel without checking it for Nothing.
    ''' </summary>
    Public Sub New(ByVal lIntervalTimer As Integer, ByVal AplData As Data.AplikaciaDataEcosun)

        MyBase.New(lIntervalTimer, AplData)
        myLogger = Data.Logger.GetLogger(AplData, "DocuxLog", True, True, True, "txt", "")
        myLogger.ReportInfo($"Štart TBGDocuxWatcher ({AplData.AktualnyUzivatel.LoginMeno})")
        myLogger.Dispose()
        Spustenie = Now
    End Sub

    Public Overrides Sub MakeEventDoWork(p1 As Object, worker As System.ComponentModel.BackgroundWorker, e As System.ComponentModel.DoWorkEventArgs)

        myLogger = Data.Logger.GetLogger(AplData, "DocuxLog", True, True, True, "txt", "")
        ' With no logged-in user the pass does nothing. The logger created on the line above is
        ' still in place when this happens.
        If AplData.AktualnyUzivatel Is Nothing Then Exit Sub

        ' The kinds always run in the order FD, PR, PDF, and each runs only when its switch is on.
        ' An exception escaping one kind ends the whole pass, so the remaining kinds wait for the
        ' next pass.
        Dim IniDirectory As String

        '1 - Došlé faktúry
        If AplData.Nastavenia.Global.DocuxDosleFA Then
            IniDirectory = AplData.Nastavenia.Global.DocuxAdresarFD
            ProcessImport(worker, eDocuxImport.FD, IniDirectory)
        End If

        '2 - Došlé dodacie listy
        If AplData.Nastavenia.Global.DocuxDosleDL Then
            IniDirectory = AplData.Nastavenia.Global.DocuxAdresarDosleDL
            ProcessImport(worker, eDocuxImport.PR, IniDirectory)
        End If

        '3 - PDF prílohy
        If AplData.Nastavenia.Global.DocuxPDF Then
            IniDirectory = AplData.Nastavenia.Global.DocuxAdresarPDF
            ProcessImport(worker, eDocuxImport.PDF, IniDirectory)
        End If

        myLogger.Dispose()
    End Sub

    ''' <summary>
    ''' ToString of these values appears in log messages, e.g. "FD" or "PDF". The numbers only tell
    ''' the kinds apart.
    ''' </summary>
    Private Enum eDocuxImport
        FD = 0
        [PR] = 1
        PDF = 99
    End Enum

    Private Sub ProcessImport(ByVal worker As System.ComponentModel.BackgroundWorker, ByVal DocuxImport As eDocuxImport, ByVal DirectoryImport As String)

        ' An unset directory only logs an error, and only the first time, because of LogDocuxStop.
        ' Nothing else happens for this kind.
        If String.IsNullOrEmpty(DirectoryImport) Then
            If Not LogDocuxStop Then
                myLogger.ReportError($"Nie je nastavený adresár pre import {DocuxImport.ToString()}")
                LogDocuxStop = True
            End If
        Else
            If Not My.Computer.FileSystem.DirectoryExists(DirectoryImport) Then
                If Not LogDocuxStop Then
                    myLogger.ReportError($"Neexistuje adresár {DirectoryImport}")
                    LogDocuxStop = True
                End If
            Else
                ' The root folder is scanned first, then its direct subfolders.
                ' Directory.GetDirectories is not recursive, so deeper folders are never scanned.
                ProcessDirectory(DirectoryImport, DocuxImport)

                Dim aDirectories As String() = System.IO.Directory.GetDirectories(DirectoryImport)

                For Each Directory As String In aDirectories
                    ' The whole uppercased path is tested. Any subfolder whose full path contains
                    ' "processed" in any letter case is skipped, and this includes the Processed
                    ' folders that PostProcessFile creates inside the root.
                    If Directory.ToUpper.Contains("PROCESSED") Then
                        Continue For
                    End If
                    ProcessDirectory(Directory, DocuxImport)
                Next

                ' Progress 100 is reported once for each kind whose directory exists, after all
                ' its folders are scanned.
                worker.ReportProgress(100, Nothing)
            End If
        End If

    End Sub

    Private Sub ProcessDirectory(ByVal scanDirectory As String, ByVal DocuxImport As eDocuxImport)
        Dim vFolderN As String
        ' The next line assumes that each returned path starts with scanDirectory followed by one
        ' separator. For example, with scanDirectory C:\In the path C:\In\a.xml yields vFolderN
        ' "a.xml".
        For Each filePathName As String In Fw.Base.FastDirectoryEnumerator.GetFilesArray(scanDirectory)
            vFolderN = filePathName.Substring(scanDirectory.Length + 1)
            ' String.StartsWith is not affected by Option Compare Text, so this test is
            ' case-sensitive.
            If vFolderN.StartsWith("Processed") Then
                Continue For
            End If
            myLogger.ReportInfo($"Štart spracovania súboru {vFolderN} (ProcessDirectory)")
            ' A True result leaves the file where it is for a later pass. A False result moves it,
            ' and its same-named .pdf, into the Processed folder of scanDirectory.
            If Not SpracujScan(filePathName, DocuxImport) Then
                PostProcessFile(filePathName, DocuxImport, scanDirectory)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Returns True when the file must stay in place: it was accessed too recently, it cannot be
    ''' opened for read/write, or it is not .xml. Returns False once an XML file has been handed to
    ''' its handler, even when the handler skipped it, and also when the file no longer exists.
    ''' Exceptions from the handlers propagate to the caller, so such a file is not moved.
    ''' </summary>
    Private Function SpracujScan(ByVal scan As String, ByVal DocuxImport As eDocuxImport) As Boolean
        'Vráti True pre ďalšie spracovanie súboru
        Dim lJeZamknuty As Boolean = False

        Dim fScan As New IO.FileInfo(scan)
        If fScan.Exists Then
            ' Age is measured from LastAccessTime. For example, with DocuxIntervalAutomat = 60, a
            ' file accessed 30 seconds ago goes to the Else branch and is left for a later pass.
            If (Now - fScan.LastAccessTime).TotalSeconds > AplData.Nastavenia.Global.DocuxIntervalAutomat Then
                'Ešte skontrolujeme, že ho nemá nikto otvorený
                fileStream = Nothing
                Try
                    ' Opening fails if another process holds the file or if it cannot be written.
                    ' The error is logged and the file counts as locked.
                    fileStream = New FileStream(scan, FileMode.Open, FileAccess.ReadWrite)
                Catch ex As Exception
                    lJeZamknuty = True
                    myLogger.ReportError(ex.Message)
                End Try

                If fileStream IsNot Nothing Then
                    fileStream.Close()
                    fileStream.Dispose()
                End If

                If Not lJeZamknuty Then
                    If DocuxImport = eDocuxImport.FD Then
                        ' Non-XML files, such as the PDF that sits beside an invoice XML, return
                        ' True and stay where they are. PostProcessFile moves that PDF later,
                        ' together with its XML.
                        If fScan.Extension.ToLower = ".xml" Then
                            SpracujDocuxDosluFADL(scan, DocuxImport)
                        Else
                            Return True
                        End If

                    ElseIf DocuxImport = eDocuxImport.PR Then
                        ' Delivery notes use the same handler as invoices. DocuxImport selects the
                        ' duplicate rule and the target fields inside it.
                        If fScan.Extension.ToLower = ".xml" Then
                            SpracujDocuxDosluFADL(scan, DocuxImport)
                        Else
                            Return True
                        End If

                    ElseIf DocuxImport = eDocuxImport.PDF Then
                        If fScan.Extension.ToLower = ".xml" Then
                            SpracujDocuxPDF(scan)
                        Else
                            Return True
                        End If
                    End If

                End If
            Else
                ' The file is too recent, so it is treated like a locked file and left in place.
                lJeZamknuty = True
            End If
        Else
            ' A file that disappeared returns False. PostProcessFile then runs for it, and its
            ' existence checks make the move a no-op.
            myLogger.ReportInfo($"Neexistuje súbor {scan}")
        End If

        Return lJeZamknuty
    End Function

#Region "Import PDF z Docu-X "

    ''' <summary>
    ''' The XML names a table (Tabulka), a key property (NazovKluca) and a key value (Kluc). Each
    ''' file listed under Subory is attached to the record that this key finds, and all of them are
    ''' saved in one commit.
    ''' </summary>
    Private Sub SpracujDocuxPDF(ByVal scan As String)

        If Not IO.File.Exists(scan) Then Exit Sub
        myLogger.ReportInfo($"Načítanie súboru {scan} (SpracujDocuxPDF)")

        Dim Tabulka As String = ""
        Dim NazovKluca As String = ""
        Dim Kluc As String = ""

        Dim fScan As New IO.FileInfo(scan)
        Dim oXD As New XmlDocument

        Dim oFileX As Fw.Data.XPObjectObneDor
        Dim NazovSuboru As String = ""
        Dim oFilePriloha As IO.FileInfo
        Dim oPriloha As Fw.Data.tPrilohaNpBase
        Dim aAppDataEcosun As Data.AplikaciaDataEcosun
        Try
            oXD.Load(fScan.FullName)
            ' Each ?. makes a missing element yield Nothing instead of throwing.
            Tabulka = oXD.DocumentElement.GetElementsByTagName("Tabulka")?.Item(0)?.InnerText
            NazovKluca = oXD.DocumentElement.GetElementsByTagName("NazovKluca")?.Item(0)?.InnerText
            Kluc = oXD.DocumentElement.GetElementsByTagName("Kluc")?.Item(0)?.InnerText

            aAppDataEcosun = Data.DataSpolfunEcoSun.VratNoveAppData(AplData)
            ' Returning here ends the call normally. SpracujScan then returns False, so the XML is
            ' still moved to Processed.
            If aAppDataEcosun Is Nothing Then
                myLogger.ReportError("Zlyhala funkcia VratNoveAppData")
                Return
            End If
            Using ouow As New Data.UnitOfWorkEcoSun(aAppDataEcosun)
                ' The table is the first tZoznamTabuliek whose TableFullName contains Tabulka,
                ' ignoring case. A partial name such as "Doklad" therefore matches whichever table
                ' the query returns first. If Tabulka is Nothing, ToLower throws and control goes
                ' to the Catch below.
                Dim sTabulka As String = ouow.Query(Of Fw.Data.tZoznamTabuliek).Where(Function(t) t.TableFullName.ToLower.Contains(Tabulka.ToLower)).Select(Function(t) t.TableFullName).FirstOrDefault
                If Fw.Base.ExtensionsString.IsEmpty(sTabulka) Then
                    myLogger.ReportError($"Neexistuje tabuľka {Tabulka}")
                    Return
                End If

                Dim mAssemblyName As String = My.Application.Info.AssemblyName
                Dim cInfo As DevExpress.Xpo.Metadata.XPClassInfo = ouow.GetClassInfo(mAssemblyName, sTabulka)

                ' NazovKluca is inserted as the property name and Kluc is passed as the parameter.
                ' For example, NazovKluca "Cislo" with Kluc "123" gives the criteria "Cislo=?"
                ' with the parameter "123". If no record matches, nothing is committed and the XML
                ' is still moved.
                oFileX = CType(ouow.FindObject(cInfo, DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NazovKluca}=?", Kluc)), Fw.Data.XPObjectObneDor)
                If oFileX IsNot Nothing Then
                    Dim xSubory As XmlNodeList = oXD.DocumentElement.GetElementsByTagName("Subory")
                    ' Each child of the first Subory element holds a file name that is resolved
                    ' against the folder of the XML file.
                    For Each oNode As XmlNode In xSubory.Item(0).ChildNodes
                        NazovSuboru = oNode.InnerText
                        oFilePriloha = New IO.FileInfo($"{fScan.Directory.FullName}\{NazovSuboru}")
                        ' Names that resolve outside the XML's folder, such as "..\x.pdf", are
                        ' logged and skipped.
                        If Not JeVnutriAdresara(fScan.Directory.FullName, oFilePriloha.FullName) Then
                            myLogger.ReportError($"Príloha {NazovSuboru} nie je v adresári {fScan.Directory.FullName}")
                            Continue For
                        End If

                        ' The attachment class depends on whether JeRocna reports the target class
                        ' as annual: annual classes get tPrilohaRocna, others get tPriloha.
                        If aAppDataEcosun.SpolocneAppData.JeRocna(ouow.GetClassInfo(cInfo.ClassType)) Then
                            oPriloha = New Data.tPrilohaRocna(ouow)
                        Else
                            oPriloha = New Data.tPriloha(ouow)
                        End If

                        Fw.Win.PridajPrilohu.NaplnPrilohuZoSuboru(oFilePriloha.FullName, "Importované z Docu-X", oFilePriloha.CreationTime, False, oPriloha, oFilePriloha, aAppDataEcosun, False, False)
                        ' The target class must expose a member named Prilohy that is an
                        ' XPCollection. Otherwise this cast throws.
                        CType(oFileX.GetMemberValue("Prilohy"), DevExpress.Xpo.XPCollection).Add(oPriloha)
                    Next
                    ouow.CommitChanges()

                End If
            End Using
        Catch ex As Exception
            myLogger.ReportError($"Chyba {ex.Message} pri importe PDF {scan} z DocuX")
            Fw.Data.GlobalDataError.WriteErrorLog(ex, "Chyba pri importe PDF z DocuX", AplData)

            ' The rethrow carries the failure out through SpracujScan and ProcessDirectory. The
            ' XML stays in place, and the rest of the pass stops.
            Throw New Exception("Chyba pri importe PDF z DocuX", ex)

        End Try

    End Sub

#End Region

#Region "Import došlej faktúry alebo dodacieho listu z Docu-X "

    ''' <summary>
    ''' Builds one tDokladPE from the XML in several steps: it reads the header fields, resolves the
    ''' supplier, rejects duplicates and closed years, then adds lines from Polozky or lump-sum
    ''' lines from the VAT totals. It recalculates and commits, then attaches the files listed under
    ''' Subory. For delivery notes it can also link open orders at the end.
    ''' </summary>
    Private Sub SpracujDocuxDosluFADL(ByVal scan As String, ByVal DocuxImport As eDocuxImport)

        If Not IO.File.Exists(scan) Then Exit Sub
        myLogger.ReportInfo($"Načítanie súboru {scan} (SpracujDocuxDosluFADL)")

        Dim NazovDodavatela As String = ""
        Dim VS As String = ""
        Dim TypDokladu As String = ""
        Dim IC As String = ""
        Dim DIC As String = ""
        Dim VDPH As String = ""
        Dim DatumVystavenia As Date
        Dim VsDL As String = ""
        Dim IBAN As String = ""
        Dim CisloObjednavky As String = ""
        Dim CisloObjednavkyDodavatela As String = ""
        Dim HS As String = ""
        Dim Zakazka As String = ""
        Dim Zodpovedny As String = ""
        Dim CisloKV As String = ""
        Dim NeskladovaPolozka As String = ""
        Dim NeskladovaPolozkaNulova As String = ""
        Dim NeskladovaPolozkaZnizena As String = ""
        Dim NeskladovaPolozkaZnizena2 As String = ""
        Dim NeskladovaPolozkaZakladna As String = ""
        Dim DatumUctPlnenie As Date
        Dim DatumSplatnosti As Date
        Dim DatumKurzu As Date = Today
        Dim Suma As Decimal = 0
        Dim SumaBezDPH As Decimal = 0
        Dim SumaBezDPHNulova As Decimal = 0
        Dim SumaBezDPHZakladna As Decimal = 0
        Dim Dph20Zakladna As Decimal = 0
        Dim PercentoDph20Zakladna As Decimal = 0
        Dim SumaBezDPHZnizena As Decimal = 0
        Dim Dph10Znizena As Decimal = 0
        Dim PercentoDph10Znizena As Decimal = 0
        Dim SumaBezDPHZnizena2 As Decimal = 0
        Dim Dph5Znizena2 As Decimal = 0
        Dim PercentoDph5Znizena2 As Decimal = 0
        Dim KodSkladu As String = ""
        Dim Mena As String = ""
        Dim DatumDodania As Date

        Dim KodPolozky As String = ""
        Dim NazovPolozky As String = ""
        Dim Mnozstvo As Decimal = 0.0
        Dim CenaBezDPH As Decimal = 0.0
        Dim SpoluBezDPH As Decimal = 0.0
        Dim PercentoDPH As Decimal = 20.0
        Dim khank As Generic.List(Of Data.tOrganizacia)

        Dim fScan As New IO.FileInfo(scan)
        Dim oXD As New XmlDocument
        Dim NazovSuboru As String = ""
        Dim oFilePriloha As IO.FileInfo
        Dim oSklad As Data.tSklad
        Dim aAppDataEcosun As Data.AplikaciaDataEcosun = Nothing
        Try
            Try
                oXD.Load(fScan.FullName)
                IC = oXD.DocumentElement.GetElementsByTagName("ICO")?.Item(0)?.InnerText
                ' Spaces are stripped here. The other separators are removed later, once the unit
                ' of work is open.
                IC = IC?.Replace(" ", "")
                DIC = oXD.DocumentElement.GetElementsByTagName("DIC")?.Item(0)?.InnerText
                VDPH = oXD.DocumentElement.GetElementsByTagName("ICDPH")?.Item(0)?.InnerText
                NazovDodavatela = oXD.DocumentElement.GetElementsByTagName("NazovDodavatela")?.Item(0)?.InnerText
                IBAN = oXD.DocumentElement.GetElementsByTagName("IBAN")?.Item(0)?.InnerText
                CisloObjednavky = oXD.DocumentElement.GetElementsByTagName("CisloObjednavky")?.Item(0)?.InnerText
                CisloObjednavkyDodavatela = oXD.DocumentElement.GetElementsByTagName("CisloObjednavkyDodavatela")?.Item(0)?.InnerText
                VS = oXD.DocumentElement.GetElementsByTagName("VariabilnySymbol")?.Item(0)?.InnerText
                TypDokladu = oXD.DocumentElement.GetElementsByTagName("TypDokladu")?.Item(0)?.InnerText
                HS = oXD.DocumentElement.GetElementsByTagName("HS")?.Item(0)?.InnerText
                Zakazka = oXD.DocumentElement.GetElementsByTagName("Zakazka")?.Item(0)?.InnerText
                Zodpovedny = oXD.DocumentElement.GetElementsByTagName("Zodpovedny")?.Item(0)?.InnerText
                CisloKV = oXD.DocumentElement.GetElementsByTagName("CisloKV")?.Item(0)?.InnerText
                NeskladovaPolozka = oXD.DocumentElement.GetElementsByTagName("NeskladovaPolozka")?.Item(0)?.InnerText
                NeskladovaPolozkaNulova = oXD.DocumentElement.GetElementsByTagName("NeskladovaPolozkaNulova")?.Item(0)?.InnerText
                NeskladovaPolozkaZnizena = oXD.DocumentElement.GetElementsByTagName("NeskladovaPolozkaZnizena")?.Item(0)?.InnerText
                NeskladovaPolozkaZnizena2 = oXD.DocumentElement.GetElementsByTagName("NeskladovaPolozkaZnizena2")?.Item(0)?.InnerText
                NeskladovaPolozkaZakladna = oXD.DocumentElement.GetElementsByTagName("NeskladovaPolozkaZakladna")?.Item(0)?.InnerText

                ' A failed Date.TryParse sets its target to Date.MinValue, which equals Nothing.
                ' The tests against Nothing further down rely on this. The Today default of
                ' DatumKurzu is overwritten in the same way.
                Date.TryParse(oXD.DocumentElement.GetElementsByTagName("DatumVystavenia")?.Item(0)?.InnerText, DatumVystavenia)
                Date.TryParse(oXD.DocumentElement.GetElementsByTagName("DatumUctPlnenie")?.Item(0)?.InnerText, DatumUctPlnenie)
                Date.TryParse(oXD.DocumentElement.GetElementsByTagName("DatumSplatnosti")?.Item(0)?.InnerText, DatumSplatnosti)
                Date.TryParse(oXD.DocumentElement.GetElementsByTagName("DatumKurzu")?.Item(0)?.InnerText, DatumKurzu)

                ' The dot is swapped for a comma before parsing with the current culture, so
                ' "123.45" becomes "123,45". This assumes a culture that uses the comma as its
                ' decimal separator. A missing element short-circuits the whole ?. chain, TryParse
                ' fails, and the amount stays 0.
                Decimal.TryParse(oXD.DocumentElement.GetElementsByTagName("SumaCelkomSDPH")?.Item(0)?.InnerText.Replace(".", ","), Suma)
                Decimal.TryParse(oXD.DocumentElement.GetElementsByTagName("SumaCelkomBezDPH")?.Item(0)?.InnerText.Replace(".", ","), SumaBezDPH)
                Decimal.TryParse(oXD.DocumentElement.GetElementsByTagName("SumaBezDphNulova")?.Item(0)?.InnerText.Replace(".", ","), SumaBezDPHNulova)
                Decimal.TryParse(oXD.DocumentElement.GetElementsByTagName("SumaBezDphZakladna")?.Item(0)?.InnerText.Replace(".", ","), SumaBezDPHZakladna)
                Decimal.TryParse(oXD.DocumentElement.GetElementsByTagName("DphZakladna")?.Item(0)?.InnerText.Replace(".", ","), Dph20Zakladna)
                ' Percent values also drop the "%" sign, so "20 %" becomes "20 ", which parses as
                ' 20.
                Decimal.TryParse(oXD.DocumentElement.GetElementsByTagName("PercentoDphZakladna")?.Item(0)?.InnerText.Replace(".", ",").Replace("%", ""), PercentoDph20Zakladna)
                Decimal.TryParse(oXD.DocumentElement.GetElementsByTagName("SumaBezDphZnizena")?.Item(0)?.InnerText.Replace(".", ","), SumaBezDPHZnizena)
                Decimal.TryParse(oXD.DocumentElement.GetElementsByTagName("DphZnizena")?.Item(0)?.InnerText.Replace(".", ","), Dph10Znizena)
                Decimal.TryParse(oXD.DocumentElement.GetElementsByTagName("PercentoDphZnizena")?.Item(0)?.InnerText.Replace(".", ",").Replace("%", ""), PercentoDph10Znizena)
                Decimal.TryParse(oXD.DocumentElement.GetElementsByTagName("SumaBezDphZnizena2")?.Item(0)?.InnerText.Replace(".", ","), SumaBezDPHZnizena2)
                Decimal.TryParse(oXD.DocumentElement.GetElementsByTagName("DphZnizena2")?.Item(0)?.InnerText.Replace(".", ","), Dph5Znizena2)
                Decimal.TryParse(oXD.DocumentElement.GetElementsByTagName("PercentoDphZnizena2")?.Item(0)?.InnerText.Replace(".", ",").Replace("%", ""), PercentoDph5Znizena2)
                KodSkladu = oXD.DocumentElement.GetElementsByTagName("Sklad")?.Item(0)?.InnerText

                Mena = oXD.DocumentElement.GetElementsByTagName("Mena")?.Item(0)?.InnerText

                Date.TryParse(oXD.DocumentElement.GetElementsByTagName("DatumDodania")?.Item(0)?.InnerText, DatumDodania)

                aAppDataEcosun = Data.DataSpolfunEcoSun.VratNoveAppData(AplData)
                If aAppDataEcosun Is Nothing Then
                    myLogger.ReportError("Zlyhala funkcia VratNoveAppData")
                    Return
                End If
                ' The unit of work is opened for the year of DatumVystavenia. When no issue date
                ' was parsed, the current year is used.
                Dim rok As Integer = Now.Year
                If DatumVystavenia <> Nothing Then
                    rok = DatumVystavenia.Year
                End If
                Using oUOW As Fw.Data.UnitOfWorkSun = Data.DatoveFunkcieEcosun.VytvorUOWPodlaRoka(aAppDataEcosun, rok, Fw.Base.eAplikaciaTyp.FENREVEL_DATA, "1")
                    Dim oOrganizacia As Data.tOrganizacia = Nothing
                    '1 - IC
                    IC = IC?.Replace(" ", "").Replace(",", "").Replace(":", "").Replace(".", "")
                    If Not String.IsNullOrWhiteSpace(IC) Then
                        oOrganizacia = oUOW.Query(Of Data.tOrganizacia).Where(Function(t) t.ICO = IC).FirstOrDefault
                    End If

                    'IDENTIFIKOVAŤ DODÁVATEĽA PODĽA ICDPH
                    If oOrganizacia Is Nothing AndAlso Not String.IsNullOrWhiteSpace(VDPH) Then
                        VDPH = VDPH.Replace(" ", "").Replace(",", "").Replace(":", "").Replace(".", "")
                        oOrganizacia = oUOW.Query(Of Data.tOrganizacia).Where(Function(t) t.ICDPH = VDPH).FirstOrDefault
                    End If

                    'IDENTIFIKOVAŤ DODÁVATEĽA PODĽA MENA
                    If oOrganizacia Is Nothing Then
                        If NazovDodavatela IsNot Nothing Then
                            ' The last resort is the supplier name. NazovDodavatela stays
                            ' lowercased from here on, so later line names and log messages use
                            ' the lowercased form when no organization is found.
                            NazovDodavatela = NazovDodavatela.Trim.ToLower

                            khank = oUOW.Query(Of Data.tOrganizacia)().Where(Function(t) t.Nazov.ToLower.StartsWith(NazovDodavatela)).ToList
                            ' Among organizations whose lowercased name starts with the given
                            ' text, the one that comes first alphabetically wins.
                            oOrganizacia = khank.OrderBy(Function(o) o.Nazov).Select(Function(o) o).FirstOrDefault
                        End If
                    End If

                    'V.od.FD(pr.v.) určuje, či importovaná došlá FA sa má kontrolovať na duplicitu
                    Dim lImportovatIfDuplicitne As Boolean = AplData.Nastavenia.Global.DocuxNeimportDuplicitneFD

                    If DocuxImport = eDocuxImport.FD AndAlso Not IsDBNull(lImportovatIfDuplicitne) Then
                        If lImportovatIfDuplicitne AndAlso Fw.Base.ExtensionsString.IsNotEmpty(VS) Then
                            ' An invoice counts as a duplicate when an existing document has the
                            ' same VS, the same organization and Datum equal to the issue date.
                            ' The early Exit Sub returns normally, so the XML is still moved to
                            ' Processed without a document being created.
                            Dim fkhank = oUOW.Query(Of Data.tDokladPE).Where(Function(f) f.VS IsNot Nothing And f.VS = VS And f.Organizacia IsNot Nothing And f.Organizacia Is oOrganizacia And f.Datum = DatumVystavenia).ToList()

                            If fkhank.Count > 0 Then myLogger.ReportError($"Došlá FA z DocuX je duplicitná (ičo: {IC}, vs: {VS}, dátum: {DatumVystavenia})") : Exit Sub
                        End If
                    End If

                    If DocuxImport = eDocuxImport.PR Then
                        ' Delivery notes are always checked, and the XML's VariabilnySymbol is
                        ' compared against VS_DL.
                        Dim fkhank = oUOW.Query(Of Data.tDokladPE).Where(Function(f) f.VS_DL IsNot Nothing And f.VS_DL = VS And f.Organizacia IsNot Nothing And f.Organizacia Is oOrganizacia And f.Datum = DatumVystavenia).ToList()

                        If fkhank.Count > 0 Then myLogger.ReportError($"Došlý DL z DocuX je duplicitný (ičo: {IC}, VS DL: {VS}, dátum: {DatumVystavenia})") : Exit Sub
                    End If

                    'Kontrola pred vytvorením a postnutím
                    If aAppDataEcosun?.ROT?.AppRok?.UzavretyFENREVEL Then
                        ' A Nothing anywhere in the ROT?.AppRok? chain counts as not closed.
                        myLogger.ReportError($"Rok {rok} je uzavretý, FA (IČO: {IC}, vs: {VS}, dátum: {DatumVystavenia}) nie je možné zapísať.")
                        Exit Sub
                    End If

                    Dim oFinDokl As New Data.tDokladPE(oUOW)

                    ' One tDokladPE is flagged as either an invoice or a delivery note. The casts
                    ' depend on tDokladPE deriving from tDokladFS, tDokladFenrevelShop and
                    ' tDokladPEVE.
                    If DocuxImport = eDocuxImport.FD Then CType(oFinDokl, Data.tDokladFS).FA = True Else CType(oFinDokl, Data.tDokladFS).DL = True
                    oFinDokl.OznacX = "I"

                    oFinDokl.Typ = oUOW.Query(Of Data.tDokladTyp).Where(Function(t) t.Kod = TypDokladu).FirstOrDefault
                    ' When TypDokladu matches no type code, the first type whose movement code is
                    ' 100 is used.
                    If oFinDokl.Typ Is Nothing Then oFinDokl.Typ = oUOW.Query(Of Data.tDokladTyp).Where(Function(t) t.TypPohybu.Kod = 100).FirstOrDefault

                    oFinDokl.Organizacia = oOrganizacia

                    'BankovyUcet
                    If oFinDokl.Organizacia IsNot Nothing Then
                        oFinDokl.FakturacnaAdresa = oFinDokl.Organizacia.FakturacnaAdresa
                        If Fw.Base.ExtensionsString.IsNotEmpty(VDPH) Then
                            ' The VAT ID comes from the XML, cut to the field size, when present.
                            ' Otherwise it is copied from the organization.
                            CType(oFinDokl, Data.tDokladFenrevelShop).ICDPH = OdrezKoniecStringuAkPresahujeSizeLimit(aAppDataEcosun, oFinDokl, "ICDPH", VDPH)
                        Else
                            CType(oFinDokl, Data.tDokladFenrevelShop).ICDPH = CType(oFinDokl, Data.tDokladFenrevelShop).Organizacia.ICDPH
                        End If

                        If Fw.Base.ExtensionsString.IsNotEmpty(IBAN) Then
                            IBAN = OdrezKoniecStringuAkPresahujeSizeLimit(aAppDataEcosun, GetType(Data.tBankovyUcet), "IBAN", IBAN)
                            ' The IBAN is matched against the organization's existing accounts.
                            ' When none matches, a new account is created for that organization.
                            ' Both happen only when a supplier was found.
                            oFinDokl.BankovyUcet = CType(oFinDokl, Data.tDokladFenrevelShop).Organizacia.BankoveUcty.Cast(Of Data.tBankovyUcet).Where(Function(b) b.IBAN = IBAN).FirstOrDefault

                            If oFinDokl.BankovyUcet Is Nothing Then
                                Dim oBankovyUcet As New Data.tBankovyUcet(oUOW)
                                oBankovyUcet.IBAN = IBAN
                                oBankovyUcet.Organizacia = CType(oFinDokl, Data.tDokladFenrevelShop).Organizacia
                                oFinDokl.BankovyUcet = oBankovyUcet
                            End If
                        End If
                    End If

                    CType(oFinDokl, Data.tDokladPEVE).CisloKV = CisloKV
                    ' HS, Zakazka and Zodpovedny are resolved by code or login. When no match is
                    ' found, the reference is left as Nothing.
                    oFinDokl.HS = oUOW.Query(Of Data.tHS).Where(Function(t) t.Cislo = HS).FirstOrDefault
                    oFinDokl.Zakazka = oUOW.Query(Of Data.tPripad).Where(Function(t) t.Cislo = Zakazka).FirstOrDefault
                    CType(oFinDokl, Data.tDokladFenrevelShop).Zodpovedny = oUOW.Query(Of Fw.Data.tUzivatel).Where(Function(t) t.LoginMeno = Zodpovedny).FirstOrDefault
                    CType(oFinDokl, Data.tDokladPEVE).DatumP = Today

                    CType(oFinDokl, Data.tDokladFenrevelShop).Datum = If(DatumUctPlnenie <> Nothing, DatumUctPlnenie, DatumVystavenia)
                    oFinDokl.DatumV = DatumVystavenia
                    CType(oFinDokl, Data.tDokladFS).DatumSplatnosti = DatumSplatnosti
                    ' The delivery date is set only when it was parsed.
                    If Fw.Base.ExtensionsDate.IsNotEmpty(DatumDodania) Then
                        oFinDokl.DatumDanPln = DatumDodania
                    End If

                    ' With WelvaTor set, this overrides the fallback above and always takes
                    ' DatumUctPlnenie, parsed or not.
                    If AplData.SpolocneAppData.WelvaTor Then
                        CType(oFinDokl, Data.tDokladFenrevelShop).Datum = DatumUctPlnenie
                    End If
                    If DocuxImport = eDocuxImport.FD Then
                        Dim oPE As Data.tDokladPEVE = CType(oFinDokl, Data.tDokladPEVE)
                        ' The XML's VariabilnySymbol goes to VS for invoices and to VS_DL for
                        ' delivery notes, cut to the field size.
                        oPE.VS = OdrezKoniecStringuAkPresahujeSizeLimit(aAppDataEcosun, oFinDokl, "VS", VS)
                    Else
                        oFinDokl.VS_DL = OdrezKoniecStringuAkPresahujeSizeLimit(aAppDataEcosun, oFinDokl, "VS_DL", VS)
                    End If

                    'Import dokončený
                    oFinDokl.StavImportu = Data.eStavImportuDokladu.CerpalDoFinancii

                    Dim oPolozka As Data.tPolFS = Nothing

                    'Načítanie položiek
                    Dim xPolozky As XmlNodeList = oXD.DocumentElement.GetElementsByTagName("Polozky")
                    ' Only the first Polozky element is read. Each child must contain KodPolozky,
                    ' NazovPolozky, Mnozstvo, CenaBezDPH, SpoluBezDPH and PercentoDPH; otherwise
                    ' reading InnerText throws.
                    If xPolozky?.Item(0) IsNot Nothing Then
                        For Each oNode As XmlNode In xPolozky.Item(0).ChildNodes
                            KodPolozky = oNode("KodPolozky").InnerText
                            NazovPolozky = oNode("NazovPolozky").InnerText
                            ' TryParse sets its target to 0 on failure, so the 20 default of
                            ' PercentoDPH never survives a parse. Unparsable text gives 0.
                            Decimal.TryParse(oNode("Mnozstvo").InnerText.Replace(".", ","), Mnozstvo)
                            Decimal.TryParse(oNode("CenaBezDPH").InnerText.Replace(".", ","), CenaBezDPH)
                            Decimal.TryParse(oNode("SpoluBezDPH").InnerText.Replace(".", ","), SpoluBezDPH)
                            Decimal.TryParse(oNode("PercentoDPH").InnerText.Replace(".", ","), PercentoDPH)
                            ' A quantity that is missing or zero becomes 1. For example, "0" or
                            ' "x" both end up as quantity 1.
                            Mnozstvo = If(Mnozstvo = 0, 1, Mnozstvo)

                            oPolozka = New Data.tPolFS(oUOW)
                            oPolozka.SetDokladFenrevel(oFinDokl)
                            ' Item lines switch the document to per-line VAT calculation.
                            oPolozka.DokladFenrevel.DphVypocet = Data.eDphVypocet.POLOZKA
                            ' The catalog entry is looked up in order: by catalog number, then by
                            ' the supplier's own code through tOrganizaciaRelacia, then by the
                            ' NeskladovaPolozka card number, which defaults to ".".
                            oPolozka.Katalog = oUOW.Query(Of Data.tKatalog).Where(Function(k) k.KatalogoveCislo = KodPolozky).FirstOrDefault
                            If oPolozka.Katalog Is Nothing Then
                                oPolozka.Katalog = oUOW.Query(Of Data.tOrganizaciaRelacia).Where(Function(r) r.Organizacia Is oFinDokl.Organizacia And r.KatalogoveCislo = KodPolozky).Select(Function(r) r.Katalog).FirstOrDefault
                            End If
                            If oPolozka.Katalog Is Nothing Then
                                If Fw.Base.ExtensionsString.IsEmpty(NeskladovaPolozka) Then NeskladovaPolozka = "."
                                oPolozka.Katalog = oUOW.Query(Of Data.tKatalog).Where(Function(k) k.Cislo = NeskladovaPolozka).FirstOrDefault
                            End If

                            oSklad = Nothing
                            If Fw.Base.ExtensionsString.IsNotEmpty(KodSkladu) Then
                                oSklad = oUOW.Query(Of Data.tSklad).Where(Function(k) k.Cislo = KodSkladu).FirstOrDefault
                            End If
                            PriradSkladovuKartuNaPolozku(oPolozka, oUOW, oSklad)
                            ' When no stock card exists for the chosen catalog entry, the line
                            ' falls back to the "." catalog entry and searches for a stock card
                            ' again.
                            If oPolozka.SkladKarta Is Nothing Then
                                oPolozka.Katalog = oUOW.Query(Of Data.tKatalog).Where(Function(k) k.Cislo = ".").FirstOrDefault
                                PriradSkladovuKartuNaPolozku(oPolozka, oUOW, oSklad)
                            End If

                            oPolozka.MJ = oPolozka.Katalog.MJ
                            ' Lines on the "." entry keep the supplier's code and name. Other
                            ' lines take the catalog name or the XML name, depending on
                            ' DocuxDosleFaNazvyZKariet.
                            If oPolozka.Katalog.Cislo = "." Then
                                oPolozka.Cislo = OdrezKoniecStringuAkPresahujeSizeLimit(aAppDataEcosun, oPolozka, "Cislo", KodPolozky)
                                oPolozka.Nazov = OdrezKoniecStringuAkPresahujeSizeLimit(aAppDataEcosun, oPolozka, "Nazov", NazovPolozky)
                            Else
                                If aAppDataEcosun.Nastavenia.Global.DocuxDosleFaNazvyZKariet Then
                                    oPolozka.Nazov = oPolozka.Katalog.Nazov
                                Else
                                    oPolozka.Nazov = OdrezKoniecStringuAkPresahujeSizeLimit(aAppDataEcosun, oPolozka, "Nazov", NazovPolozky)
                                End If
                            End If
                            ' Cislo is always overwritten with the supplier's code, and Nazov is
                            ' cut to the maximum size of the tPolFS field.
                            oPolozka.Cislo = OdrezKoniecStringuAkPresahujeSizeLimit(aAppDataEcosun, oPolozka, "Cislo", KodPolozky)
                            oPolozka.Nazov = Left(oPolozka.Nazov, AplData.GetMaxPropertySize(GetType(Data.tPolFS), "Nazov", False))
                            oPolozka.Prijem_mj = Mnozstvo
                            oPolozka.Prijem = Mnozstvo
                            oPolozka.CenaBezDph = CenaBezDPH
                            ' For movement codes 115 and 118 the VAT rate comes from the catalog
                            ' entry. Otherwise it is the rate whose Percento equals the XML value,
                            ' or Nothing if there is none.
                            If oFinDokl.Typ?.TypPohybu?.Kod = 115 OrElse oFinDokl.Typ?.TypPohybu?.Kod = 118 Then
                                oPolozka.DphSadzba = oPolozka.Katalog.DphSadzba
                            Else
                                oPolozka.DphSadzba = oUOW.FindObject(Of Data.tDphSadzba)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Percento=?", PercentoDPH))
                            End If
                            ' The price is computed from the net price, treated as BezDph, with no
                            ' rounding.
                            Data.PrepoctyOasis.VypocitajCenyZdola(oPolozka.CenaBezDph, oPolozka.CenaDph, oPolozka.DphSadzba, Data.eCharakterCeny.BezDph, Fw.Data.eZaokruhlenie.Nezaokruhlovat, False)
                        Next
                    End If

                    Dim oDphSadzba As Data.tDphSadzba = Nothing
                    ' Without item lines, lump-sum lines are created from the totals. Each nonzero
                    ' VAT bucket whose card code is empty gets the "." card.
                    If CType(oFinDokl, Data.tDokladFS).Polozky.Count = 0 Then
                        If Fw.Base.ExtensionsString.IsEmpty(NeskladovaPolozka) Then
                            NeskladovaPolozka = "."
                        End If
                        If SumaBezDPHNulova <> 0 And Fw.Base.ExtensionsString.IsEmpty(NeskladovaPolozkaNulova) Then
                            NeskladovaPolozkaNulova = "."
                        End If
                        If SumaBezDPHZakladna <> 0 And Fw.Base.ExtensionsString.IsEmpty(NeskladovaPolozkaZakladna) Then
                            NeskladovaPolozkaZakladna = "."
                        End If
                        If SumaBezDPHZnizena <> 0 And Fw.Base.ExtensionsString.IsEmpty(NeskladovaPolozkaZnizena) Then
                            NeskladovaPolozkaZnizena = "."
                        End If
                        If SumaBezDPHZnizena2 <> 0 And Fw.Base.ExtensionsString.IsEmpty(NeskladovaPolozkaZnizena2) Then
                            NeskladovaPolozkaZnizena2 = "."
                        End If

                        ' When all four buckets are zero, one line carries the whole
                        ' SumaCelkomBezDPH with the catalog VAT rate. For example,
                        ' SumaBezDphZakladna 100 and SumaBezDphZnizena 50 instead give two lines:
                        ' 100 at the base rate and 50 at the reduced rate.
                        If SumaBezDPHNulova = 0 And SumaBezDPHZakladna = 0 And SumaBezDPHZnizena = 0 And SumaBezDPHZnizena2 = 0 Then
                            oPolozka = PridajPolozku(NazovDodavatela, NeskladovaPolozka, SumaBezDPH, oFinDokl, oUOW, Nothing, KodSkladu)
                        End If

                        If SumaBezDPHNulova <> 0 And Fw.Base.ExtensionsString.IsNotEmpty(NeskladovaPolozkaNulova) Then
                            ' For the zero-rate bucket, the rate is the first zero-type rate whose
                            ' PlatnostDo is later than the document date.
                            oDphSadzba = oUOW.Query(Of Data.tDphSadzba).Where(Function(d) d.TypDph = Data.eDphTyp.Nulová And d.PlatnostDo > CType(oFinDokl, Data.tDokladFenrevelShop).Datum).Select(Function(d) d).FirstOrDefault
                            oPolozka = PridajPolozku(NazovDodavatela, NeskladovaPolozkaNulova, SumaBezDPHNulova, oFinDokl, oUOW, oDphSadzba, KodSkladu)
                        End If

                        If SumaBezDPHZakladna <> 0 And Fw.Base.ExtensionsString.IsNotEmpty(NeskladovaPolozkaZakladna) Then
                            oDphSadzba = DajSadzbuDPH(PercentoDph20Zakladna, Data.eDphTyp.Základná, oFinDokl, oUOW)
                            oPolozka = PridajPolozku(NazovDodavatela, NeskladovaPolozkaZakladna, SumaBezDPHZakladna, oFinDokl, oUOW, oDphSadzba, KodSkladu)
                        End If

                        If SumaBezDPHZnizena <> 0 And Fw.Base.ExtensionsString.IsNotEmpty(NeskladovaPolozkaZnizena) Then
                            oDphSadzba = DajSadzbuDPH(PercentoDph10Znizena, Data.eDphTyp.Znížená, oFinDokl, oUOW)
                            oPolozka = PridajPolozku(NazovDodavatela, NeskladovaPolozkaZnizena, SumaBezDPHZnizena, oFinDokl, oUOW, oDphSadzba, KodSkladu)
                        End If

                        If SumaBezDPHZnizena2 <> 0 And Fw.Base.ExtensionsString.IsNotEmpty(NeskladovaPolozkaZnizena2) Then
                            ' The second reduced bucket also uses the Znížená type, but with its
                            ' own percentage.
                            oDphSadzba = DajSadzbuDPH(PercentoDph5Znizena2, Data.eDphTyp.Znížená, oFinDokl, oUOW)
                            oPolozka = PridajPolozku(NazovDodavatela, NeskladovaPolozkaZnizena2, SumaBezDPHZnizena2, oFinDokl, oUOW, oDphSadzba, KodSkladu)
                        End If
                    End If

                    ' The document is recalculated and committed before any attachments are read.
                    ' If an attachment fails, the saved document remains, and the rethrown
                    ' exception leaves the XML in place.
                    oFinDokl.Prepocet()
                    oUOW.CommitChanges()

                    'Načítanie príloh
                    Dim xSubory As XmlNodeList = oXD.DocumentElement.GetElementsByTagName("Subory")
                    If xSubory?.Item(0) IsNot Nothing Then
                        For Each oNode As XmlNode In xSubory.Item(0).ChildNodes
                            NazovSuboru = oNode.InnerText
                            oFilePriloha = New IO.FileInfo($"{fScan.Directory.FullName}\{NazovSuboru}")
                            If Not JeVnutriAdresara(fScan.Directory.FullName, oFilePriloha.FullName) Then
                                myLogger.ReportError($"Príloha {NazovSuboru} nie je v adresári {fScan.Directory.FullName}")
                                Continue For
                            End If

                            Dim Poznamka As String = ""
                            If DocuxImport = eDocuxImport.FD Then
                                Poznamka = $"Došlá faktúra {VS} od {If(CType(oFinDokl, Data.tDokladFenrevelShop).Organizacia Is Nothing, NazovDodavatela, CType(oFinDokl, Data.tDokladFenrevelShop).Organizacia.Nazov)}"
                            Else
                                Poznamka = $"Došlý dodací list {VS} od {If(CType(oFinDokl, Data.tDokladFenrevelShop).Organizacia Is Nothing, NazovDodavatela, CType(oFinDokl, Data.tDokladFenrevelShop).Organizacia.Nazov)}"
                            End If


                            ' Attachments here are always created as tPrilohaRocna and filled
                            ' through AplData. They also pass through the folder check above.
                            Dim oPriloha1 As Fw.Data.tPrilohaNpBase = New Data.tPrilohaRocna(oUOW)
                            Fw.Win.PridajPrilohu.NaplnPrilohuZoSuboru(oFilePriloha.FullName, Poznamka, oFilePriloha.CreationTime, False, oPriloha1, oFilePriloha, AplData, False, False)
                            CType(oFinDokl, Data.tDokladFS).Prilohy.Add(oPriloha1)
                        Next
                    End If

                    oUOW.CommitChanges()

                    myLogger.ReportInfo($"Importovaná {DocuxImport.ToString} {VS} od {If(CType(oFinDokl, Data.tDokladFenrevelShop).Organizacia Is Nothing, NazovDodavatela, CType(oFinDokl, Data.tDokladFenrevelShop).Organizacia.Nazov)}")

                    'Vybavenie objednávok na základe fyzického príjmu dodacieho listu
                    If DocuxImport = eDocuxImport.PR AndAlso AplData.Nastavenia.Global.DocuxDosleDlVybavitObj Then
                        ' When enabled, delivery notes are linked to the supplier's open orders
                        ' chosen by VratVybraneObjednavky, and the result is committed a third
                        ' time.
                        Dim oVybraneObjednavky As Generic.Dictionary(Of Data.tDokladOPF, Boolean) = VratVybraneObjednavky(oFinDokl)
                        Data.tDokladFSExtensions.NapojObjednavky(CType(oFinDokl, Data.tDokladFS), oVybraneObjednavky, Data.eSposobNapojeniaObj.BezPrijmu, Data.eSposobOceneniaPoloziekObj.ZKositeru, Data.eSposobUplateniaZliav.PoMnozstve)
                        oUOW.CommitChanges()
                    End If

                End Using

            Catch ex As Exception
                myLogger.ReportError($"Chyba {ex.Message} pri spracovaní {DocuxImport.ToString} {scan} z DocuX")
                Fw.Data.GlobalDataError.WriteErrorLog(ex, $"Chyba pri spracovaní {DocuxImport.ToString} z DocuX", AplData)

                Throw New Exception($"Chyba pri spracovaní {DocuxImport.ToString} z DocuX", ex)


            End Try

        Finally
            ' The connection of the separate app data is closed on every exit path, including
            ' returns, duplicates and exceptions.
            If aAppDataEcosun?.DefaultDataLayerSun?.ConnectionSun IsNot Nothing Then aAppDataEcosun.DefaultDataLayerSun.ConnectionSun.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the first rate of the given type whose PlatnostDo is later than the document date.
    ''' When Percento is nonzero, the percentage must match first. For example, Percento 23 with
    ''' type Základná falls back to any valid Základná rate if no valid 23 % rate exists.
    ''' </summary>
    Private Shared Function DajSadzbuDPH(ByVal Percento As Decimal, ByVal TypDph As Data.eDphTyp, ByVal fd As Data.tDokladPE, ByVal uow As Fw.Data.UnitOfWorkSun) As Data.tDphSadzba

        Dim DphSadzba As Data.tDphSadzba
        If Percento = 0 Then
            DphSadzba = uow.Query(Of Data.tDphSadzba).Where(Function(d) d.TypDph = TypDph And d.PlatnostDo > fd.Datum).Select(Function(d) d).FirstOrDefault
        Else
            DphSadzba = uow.Query(Of Data.tDphSadzba).Where(Function(d) d.TypDph = TypDph And d.Percento = Percento And d.PlatnostDo > fd.Datum).Select(Function(d) d).FirstOrDefault

            If DphSadzba Is Nothing Then
                DphSadzba = uow.Query(Of Data.tDphSadzba).Where(Function(d) d.TypDph = TypDph And d.PlatnostDo > fd.Datum).Select(Function(d) d).FirstOrDefault
            End If

        End If
        Return DphSadzba
    End Function

    ''' <summary>
    ''' Collects the supplier's orders whose Vybavena is "" or "-", each mapped to True. On received
    ''' orders, lines with MozneDodat = 0 can be deselected through VyberTemp.
    ''' </summary>
    Public Shared Function VratVybraneObjednavky(ByVal fs As Data.tDokladFS) As Generic.Dictionary(Of Data.tDokladOPF, Boolean)
        Dim lExD As New Generic.Dictionary(Of Data.tDokladOPF, Boolean)

        For Each oOVP As Data.tDokladOVPFD In DirectCast(fs, Data.XpoEcoSun).Uow.Query(Of Data.tDokladOVPFD).Where(Function(obj) obj.Organizacia Is fs.Organizacia And (obj.Vybavena = "" Or obj.Vybavena = "-")).Select(Function(obj) obj)
            lExD.Add(oOVP, True)
        Next

        Dim oNastaveniaOasis As Data.tNastaveniaOasisGlobal = CType(fs.oAplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.GlobalOasis
        ' Deselection applies when negative stock is not allowed, or when orders follow the
        ' current stock and zero-quantity lines are to be dropped.
        If Not oNastaveniaOasis.PovolitZaporNaSklade Or (oNastaveniaOasis.ObjDoOkamzitehoStavu And oNastaveniaOasis.PriVybaveniObjVyraditPolSNulovymMnozstvom) Then
            For Each Doklad As Data.tDokladOPF In lExD.Select(Function(v) v.Key)
                If Doklad.Tpoh = Data.eTpoh.ObjPrijata Then
                    For Each oPol As Data.tPolOPF In Doklad.Polozky.Cast(Of Data.tPolOPF).Where(Function(p) p.MozneDodat = 0)
                        oPol.VyberTemp = False
                    Next
                End If
            Next
        End If

        Return lExD
    End Function

    ''' <summary>
    ''' Creates one line with quantity 1 whose net price is the whole bucket amount. For example,
    ''' SumaBezDPH 120.50 gives 1 × 120.50.
    ''' </summary>
    Private Function PridajPolozku(ByVal NazovDodavatela As String, ByVal NeskladovaPolozka As String, ByVal SumaBezDPH As Decimal, ByVal fd As Data.tDokladPE, ByVal uow As Data.UnitOfWorkEcoSun, ByVal dphSadzba As Data.tDphSadzba, ByVal Sklad As String) As Data.tPolFS

        Dim oPolozkaNeskladuje As New Data.tPolFS(uow)
        oPolozkaNeskladuje.SetDokladFenrevel(fd)
        ' Lump-sum lines set VAT calculation for the whole document (DOKLAD_FENREVEL); item lines above
        ' use POLOZKA.
        oPolozkaNeskladuje.DokladFenrevel.DphVypocet = Data.eDphVypocet.DOKLAD_FENREVEL
        ' An unknown card code falls back to the "." catalog entry. Nazov is then replaced by the
        ' catalog name further down.
        oPolozkaNeskladuje.Katalog = uow.Query(Of Data.tKatalog).Where(Function(k) k.Cislo = NeskladovaPolozka).FirstOrDefault
        If oPolozkaNeskladuje.Katalog Is Nothing Then
            oPolozkaNeskladuje.Katalog = uow.Query(Of Data.tKatalog).Where(Function(k) k.Cislo = ".").FirstOrDefault
            oPolozkaNeskladuje.Nazov = "Služba od " & NazovDodavatela
        End If
        'Uprava skladovku a dph sadzby
        oPolozkaNeskladuje.SkladKarta = oPolozkaNeskladuje.Katalog.SkladoveKarty.Cast(Of Data.tKarta).Where(Function(x) x.Sklad.Cislo = Sklad).FirstOrDefault
        If oPolozkaNeskladuje.SkladKarta Is Nothing Then
            oPolozkaNeskladuje.SkladKarta = oPolozkaNeskladuje.Katalog.SkladoveKarty.Cast(Of Data.tKarta).OrderBy(Function(x) x.Sklad.Cislo).FirstOrDefault
        End If
        ' A Nothing rate means the single-line case, which takes the catalog entry's rate.
        If dphSadzba Is Nothing Then
            oPolozkaNeskladuje.DphSadzba = oPolozkaNeskladuje.Katalog.DphSadzba
        Else
            oPolozkaNeskladuje.DphSadzba = dphSadzba
        End If

        oPolozkaNeskladuje.Nazov = oPolozkaNeskladuje.Katalog.Nazov
        oPolozkaNeskladuje.Nazov = Left(oPolozkaNeskladuje.Nazov, AplData.GetMaxPropertySize(GetType(Data.tPolFS), "Nazov", False))

        oPolozkaNeskladuje.MJ = oPolozkaNeskladuje.Katalog.MJ
        oPolozkaNeskladuje.Prijem_mj = 1
        oPolozkaNeskladuje.Prijem = 1
        oPolozkaNeskladuje.CenaBezDph = SumaBezDPH
        Data.PrepoctyOasis.VypocitajCenyZdola(oPolozkaNeskladuje.CenaBezDph, oPolozkaNeskladuje.CenaDph, oPolozkaNeskladuje.DphSadzba, Data.eCharakterCeny.BezDph, Fw.Data.eZaokruhlenie.Nezaokruhlovat, False)
        PridajPolozku = oPolozkaNeskladuje
    End Function

    ''' <summary>
    ''' A card in the given warehouse is preferred, and otherwise the card of the lowest-numbered
    ''' warehouse. The result stays Nothing when the catalog entry has no cards, which the caller
    ''' handles by switching to ".".
    ''' </summary>
    Private Sub PriradSkladovuKartuNaPolozku(ByVal pol As Data.tPolFS, ByVal uow As Data.UnitOfWorkEcoSun, ByVal lSklad As Data.tSklad)
        If lSklad IsNot Nothing Then
            pol.SkladKarta = uow.Query(Of Data.tKarta).Where(Function(k) k.Sklad Is lSklad And k.Katalog Is pol.Katalog).FirstOrDefault
        End If
        If pol.SkladKarta Is Nothing Then
            pol.SkladKarta = pol.Katalog.SkladoveKarty.Cast(Of Data.tKarta).OrderBy(Function(x) x.Sklad.Cislo).FirstOrDefault
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Moves the XML and the PDF of the same name into scanDirectory\Processed. For example,
    ''' C:\In\FD\a.xml goes to C:\In\FD\Processed\a.xml, and C:\In\FD\a.pdf goes with it when it
    ''' exists.
    ''' </summary>
    Private Sub PostProcessFile(ByVal filePathName As String, ByVal DocuxImport As eDocuxImport, ByVal scanDirectory As String)
        Dim vRoot As String = filePathName.Substring(0, scanDirectory.Length)
        Dim vFolder As String = filePathName.Substring(scanDirectory.Length)
        ' vRoot is the first scanDirectory.Length characters of the path, which is scanDirectory
        ' itself.
        Dim vTargetDirectory As String = IO.Path.Combine(vRoot, "Processed")

        'Presunutie prílohy (všetkých formátov)
        If Not My.Computer.FileSystem.DirectoryExists(vTargetDirectory) Then
            My.Computer.FileSystem.CreateDirectory(vTargetDirectory)
        End If

        Dim fscan As New IO.FileInfo(filePathName)
        Dim pdffilePathName As String = IO.Path.ChangeExtension(fscan.FullName, "pdf")

        SkopirujAVymaz(filePathName, vTargetDirectory, fscan)

        ' A missing PDF is skipped by the existence checks in SkopirujAVymaz.
        SkopirujAVymaz(pdffilePathName, vTargetDirectory, New IO.FileInfo(pdffilePathName))

    End Sub

    Private Shared Function JeVnutriAdresara(ByVal adresar As String, ByVal cesta As String) As Boolean
        ' The trailing separator stops sibling folders from matching. GetFullPath resolves "..",
        ' so C:\In\..\Out\a.pdf becomes C:\Out\a.pdf, which does not start with "C:\In\" and is
        ' rejected. The prefix test ignores case.
        Dim vBase As String = IO.Path.GetFullPath(adresar).TrimEnd(IO.Path.DirectorySeparatorChar, IO.Path.AltDirectorySeparatorChar) & IO.Path.DirectorySeparatorChar
        Return IO.Path.GetFullPath(cesta).StartsWith(vBase, StringComparison.OrdinalIgnoreCase)
    End Function

    Private Sub SkopirujAVymaz(ByVal filePathName As String, ByVal targetDirectory As String, ByVal fscan As IO.FileInfo)

        If My.Computer.FileSystem.FileExists(filePathName) Then
            ' Copy with overwrite, then delete, so a file of the same name already in Processed is
            ' replaced.
            My.Computer.FileSystem.CopyFile(filePathName, IO.Path.Combine(targetDirectory, fscan.Name), True)
        End If

        If My.Computer.FileSystem.FileExists(filePathName) Then
            My.Computer.FileSystem.DeleteFile(filePathName)
        End If
    End Sub

    Private Function OdrezKoniecStringuAkPresahujeSizeLimit(ByVal ADE As Data.AplikaciaDataEcosun, ByVal objekt As Fw.Data.XPObjectObneDor, ByVal propertyName As String, ByVal hodnota As String) As String
        ' Delegates using the runtime type of the object, so limits defined on derived classes
        ' apply.
        Return OdrezKoniecStringuAkPresahujeSizeLimit(ADE, objekt.GetType, propertyName, hodnota)
    End Function
    Private Function OdrezKoniecStringuAkPresahujeSizeLimit(ByVal ADE As Data.AplikaciaDataEcosun, ByVal objektTyp As Type, ByVal propertyName As String, ByVal hodnota As String) As String
        Dim lMaxLength As Integer = ADE.GetMaxPropertySize(objektTyp, propertyName, True)
        ' A limit of 0 or less means no limit. For example, with limit 20 a 25-character VS is
        ' logged and cut to its first 20 characters.
        If lMaxLength > 0 AndAlso hodnota.Length > lMaxLength Then
            myLogger.ReportInfo($"Pole {propertyName} ({hodnota} - {hodnota.Length} znakov) importovanej FD presahuje povolený limit {lMaxLength} znakov")
            Return Fw.Base.ExtensionsString.Substring(hodnota, 0, lMaxLength, False, True)
        End If
        Return hodnota
    End Function

End Class
