' Polls a configured scan folder on a timer and turns each file that has settled into a database
' record with the file attached, then moves the file into a Processed folder under the scan root.
' MakeEventDoWork walks the root and its immediate subfolders, and ProcessDirectory passes each
' file to SpracujScan. SpracujScan decides whether the file is ready and, if so, builds either a
' tWfs (SpracujDokumentTyp2) or a tPripad (SpracujDokument). When SpracujScan returns False,
' ProcessFile moves the file; True leaves it in place for a later tick. The name of the folder
' holding a file selects the record type or template, and Option Compare Text makes each = string
' comparison here case-insensitive.
Option Compare Text
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.ComponentModel
Imports System.Xml

Public Class TBGScanWatcher
    Inherits SunTimerWithBackGroundWorker
    Implements IDisposable


    Public Spustenie As Date
    ''' <summary>
    ''' fileStream is shared by calls of SpracujScan. It is reset to Nothing before each open
    ''' attempt, so the IsNot Nothing check after the Try reflects only the current file.
    ''' </summary>
    Private fileStream As IO.FileStream
    Private disposedValue As Boolean

    Sub New(lIntervalTimer As Integer, AplData As AplikaciaDataEcosun)
        MyBase.New(lIntervalTimer, AplData)
        Spustenie = Now
    End Sub
    ''' <summary>
    ''' Runs on the background worker. Nothing happens without a logged-in user or a configured scan
    ''' folder. The root is processed before its subfolders, and only one level of subfolders is
    ''' visited. A subfolder is skipped when its full path contains PROCESSED in any case, which
    ''' keeps moved files from being picked up again; the test looks at the whole path, so any
    ''' segment can match.
    ''' </summary>
    Public Overrides Sub MakeEventDoWork(p1 As Object, worker As BackgroundWorker, e As DoWorkEventArgs)
        If AplData.AktualnyUzivatel Is Nothing Then Exit Sub
        Dim scanDirectory = AplData.Nastavenia.Global.SchvalovanieScanAdresar
        If String.IsNullOrEmpty(scanDirectory) Then Exit Sub
        ProcessDirectory(scanDirectory)
        Dim myScanDirectories = IO.Directory.GetDirectories(scanDirectory)
        For Each path In myScanDirectories
            If path.ToUpper.Contains("PROCESSED") Then
            Else
                ProcessDirectory(path)
            End If
        Next
        worker.ReportProgress(100, Nothing)
    End Sub

    ''' <summary>
    ''' Expects each path from GetFilesArray to begin with scanDirectory and one separator, so the
    ''' Substring leaves the bare file name: with scanDirectory C:\Scan\Faktury, the file
    ''' C:\Scan\Faktury\a.pdf yields a.pdf. Names starting with Processed are left alone, and this
    ''' StartsWith test is case-sensitive because Option Compare does not govern it.
    ''' </summary>
    Private Sub ProcessDirectory(scanDirectory As String)
        Dim subScanDirectory As String

        Dim lsubScanFiles = FastDirectoryEnumerator.GetFilesArray(scanDirectory)
        For Each scan In lsubScanFiles
            subScanDirectory = scan.Substring(scanDirectory.Length + 1)
            If Not subScanDirectory.StartsWith("Processed") Then
                ' False means the file became a record or has vanished, so it is moved out. True
                ' means it was skipped on this pass.
                If Not SpracujScan(scan) Then
                    ProcessFile(scan)
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Returns True to keep the file for a later pass in three cases: it was accessed too recently,
    ''' it cannot be opened for read/write because another process still holds it, or it is an .xml
    ''' file in Optimidoc mode, which SpracujOptimidoc2 moves together with its PDF. A file that no
    ''' longer exists returns False.
    ''' </summary>
    Private Function SpracujScan(scan As String) As Boolean
        Dim ltrasmScanKoniec As Boolean = False
        Dim fScan = New IO.FileInfo(scan)
        If fScan.Exists Then
            ' SchvalovanieIntervalAutomat is a settle time in seconds. With 60, a file last
            ' accessed 30 seconds ago is skipped and retried on a later tick.
            If (Now - fScan.LastAccessTime).TotalSeconds > AplData.Nastavenia.Global.SchvalovanieIntervalAutomat Then
                fileStream = Nothing
                Try
                    ' The ReadWrite open only probes for a lock. The stream is closed straight
                    ' away, and the record code reads the file by its path.
                    fileStream = New IO.FileStream(scan, IO.FileMode.Open, IO.FileAccess.ReadWrite)
                Catch ex As Exception
                    ltrasmScanKoniec = True
                End Try
                If fileStream IsNot Nothing Then
                    fileStream.Close()
                    fileStream.Dispose()
                End If


                If Not ltrasmScanKoniec Then
                    If fScan.Extension = ".xml" And AplData.Nastavenia.Global.SchvalovanieOptimidoc Then
                        Return True
                    End If
                    ' RozsireneSchvalovanie selects the workflow path (tWfs) instead of the case
                    ' path built from a tPredpisPripad template.
                    If AplData.Nastavenia.Global.RozsireneSchvalovanie Then
                        SpracujDokumentTyp2(scan)
                    Else
                        SpracujDokument(scan)
                    End If

                End If
            Else
                ltrasmScanKoniec = True
            End If
        End If

        Return ltrasmScanKoniec
    End Function

    ''' <summary>
    ''' Resolves the user holding the post lPostNazov in the organization set as VlastnaOrganizacia;
    ''' an assignment counts when Neplatny is null or False. The person's own login user is
    ''' preferred, otherwise a tUzivatel with the same first and last name is searched. Guid.Empty
    ''' is returned when the organization, assignment, person or user is not found.
    ''' </summary>
    Private Function DajVlastnika(ByVal lUow As UnitOfWorkEcoSun, ByVal lPostNazov As String) As Guid
        Dim toSend As tUzivatel = Nothing
        Dim retOid As Guid = New Guid()
        Dim oOrg = lUow.FindObjectByOid(Of tOrganizacia)(CType(lUow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid, False)
        If oOrg IsNot Nothing Then
            Dim oOsObId = lUow.FindObject(Of tWfsOsobaOrganizacia)(
                CriteriaOperator.Parse("Organizacia = ? And Post.Nazov = ? and (isnull(Neplatny) or Neplatny=?)",
                      oOrg, lPostNazov, False))
            If oOsObId IsNot Nothing AndAlso oOsObId.Osoba IsNot Nothing Then
                If oOsObId.Osoba.LoginUzivatel IsNot Nothing Then
                    toSend = oOsObId.Osoba.LoginUzivatel
                Else
                    toSend = lUow.FindObject(Of tUzivatel)(
                       CriteriaOperator.Parse("Meno = ? And Priezvisko = ?",
                                               oOsObId.Osoba.Meno, oOsObId.Osoba.Priezvisko))
                End If
                If toSend IsNot Nothing Then retOid = toSend.Oid
            End If
        End If

        Return retOid
    End Function
    ''' <summary>
    ''' Builds one closed, unverified tWfs for the file, typed by the tWfsTyp whose Nazov equals the
    ''' name of the folder holding the file; when no type matches, Typ stays Nothing. The record,
    ''' its attachment, the owner and any Optimidoc data are saved by the single CommitChanges. The
    ''' Using block disposes the unit of work even when an exception escapes.
    ''' </summary>
    Private Sub SpracujDokumentTyp2(scan As String)

        Dim fscan = New IO.FileInfo(scan)
        Dim vlastnik As Guid = Guid.Empty
        ' In RALRAREX mode XML files never become records. ProcessFile deletes them instead of moving
        ' them.
        If AplData.SpolocneAppData.RALRAREX Then
            If UCase(fscan.Extension) = ".XML" Then
                Exit Sub
            End If
        End If
        ' The second-to-last segment is the folder containing the file: C:\Scan\Faktury\a.pdf
        ' gives Faktury. A file lying directly in the root yields the root's own folder name.
        Dim scanDirParts = scan.Split("\"c, IO.Path.DirectorySeparatorChar)
        Dim lpredpis = scanDirParts(scanDirParts.Length - 2)
        Using Uow As New UnitOfWorkEcoSun(AplData)
            Dim lTyp = CType(Uow.FindObject(GetType(tWfsTyp), CriteriaOperator.Parse($"{NameOf(tWfsTyp.Nazov)}=?", lpredpis)), tWfsTyp)
            Dim wfs As New tWfs(Uow)
            wfs.Typ = lTyp
            wfs.Stav = eWfsStav.Uzatvoreny
            wfs.StavOverenia = eWfsStavOverenia.Neoverovany

            wfs.Datum = AplData.Teraz
            Dim Priloha = New tPriloha(Uow)
            PridajPrilohu.NaplnPrilohuZoSuboru(fscan.FullName, "Automaticky spracovaný scan", fscan.CreationTime, False, Priloha, fscan, AplData, False, False)
            wfs.Prilohy.Add(Priloha)

            If AplData.SpolocneAppData.RALRAREX Then
                ' In RALRAREX mode the owner is whoever holds the Recepcia post, and Guid.Empty is
                ' stored when nobody is found.
                wfs.VlastnikZaznamu = DajVlastnika(Uow, "Recepcia")
            End If

            If AplData.Nastavenia.Global.SchvalovanieOptimidoc Then
                ' This must run before CommitChanges so that the values read from the XML are
                ' saved with the record.
                SpracujOptimidoc2(scan, wfs)
            End If
            Uow.CommitChanges()
        End Using
    End Sub
    ''' <summary>
    ''' Looks up a tPredpisPripad whose Kod equals the folder name. With a template, the case copies
    ''' its type, description, categories and tasks and starts with approval state Prijate; without
    ''' one, a bare Doklad case with approval Neodoslane is made. Both paths reuse or create the
    ''' tStavPripadu named Prijaté and save everything in one commit. On an exception nothing is
    ''' committed, and the exception leaves SpracujScan before the file is moved.
    ''' </summary>
    Private Sub SpracujDokument(scan As String)


        Dim stav As tStavPripadu

        Dim fscan = New IO.FileInfo(scan)

        Dim scanDirParts = scan.Split("\"c, IO.Path.DirectorySeparatorChar)
        Dim lpredpis = scanDirParts(scanDirParts.Length - 2)

        Dim uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplData)
        Try

            Dim predpis = CType(uow.FindObject(GetType(tPredpisPripad), DevExpress.Data.Filtering.CriteriaOperator.Parse($"Kod=?", lpredpis)), tPredpisPripad)


            If predpis IsNot Nothing Then
                Dim pripad = New tPripad(uow)
                pripad.Typ = predpis.Typ
                pripad.StavSchvalovania = eStavSchvalovania.Prijate

                pripad.Popis = predpis.Popis
                pripad.Zodpovedny = AplData.AktualnyUzivatelFromUnit(uow)
                ' When no Prijaté state exists it is created here and committed with the case, so
                ' later scans find and reuse it.
                stav = uow.FindObject(Of tStavPripadu)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"Stav=?", "Prijaté"))
                If stav Is Nothing Then
                    stav = New tStavPripadu(uow)
                    stav.Stav = "Prijaté"
                End If
                pripad.Stav = stav
                pripad.Datum = Date.Now
                pripad.PodKategoria = predpis.PodKategoria
                pripad.Kategoria = predpis.Kategoria



                Dim Priloha = New tPriloha(uow)
                PridajPrilohu.NaplnPrilohuZoSuboru(fscan.FullName, "Automaticky spracovaný scan", fscan.CreationTime, False, Priloha, fscan, AplData, False, False)
                pripad.Prilohy.Add(Priloha)

                ' Sorting by Poradie ascending before the loop makes the tasks get created in
                ' template order.
                predpis.Ulohy.Sorting.Add(New DevExpress.Xpo.SortProperty(NameOf(tPredpisUloha.Poradie), DevExpress.Xpo.DB.SortingDirection.Ascending))
                For Each predpisUloha In predpis.Ulohy
                    Dim ulohaPripadu = New tUloha(uow)
                    ulohaPripadu.Aktivita = predpisUloha.Aktivita
                    ulohaPripadu.PlanAktivita = predpisUloha.PlanAktivita
                    ulohaPripadu.Kategoria1 = predpisUloha.Kategoria1
                    ulohaPripadu.Zadanie = predpisUloha.Zadanie
                    ulohaPripadu.PopisUlohy = predpisUloha.PopisUlohy
                    ulohaPripadu.PopisAktivity = predpisUloha.PopisAktivity
                    ' A task's due time is the case date plus PocetDniPlus days plus Poradie
                    ' minutes. A case at 10:00 with PocetDniPlus 2 and Poradie 3 gives 10:03 two
                    ' days later, so tasks on the same day keep their order by time.
                    ulohaPripadu.Termin = CType(pripad.Datum, Date).AddDays(predpisUloha.PocetDniPlus)
                    ulohaPripadu.Termin = ulohaPripadu.Termin.AddMinutes(predpisUloha.Poradie)
                    ulohaPripadu.Pocitadlo1 = predpisUloha.Poradie
                    ulohaPripadu.Zodpovedny = predpisUloha.Zodpovedny
                    ulohaPripadu.JePripomienka = predpisUloha.JePripomienka
                    ulohaPripadu.PripomienkaTrvanie = predpisUloha.PripomienkaTrvanie
                    ulohaPripadu.DatumNotifikaciePredpisUloha = Date.Now
                    pripad.Ulohy.Add(ulohaPripadu)
                Next
                uow.CommitChanges()
            Else

                Dim pripad = New tPripad(uow)
                pripad.Typ = eTypPripadu.Doklad
                pripad.StavSchvalovania = eStavSchvalovania.Neodoslane
                pripad.Zodpovedny = AplData.AktualnyUzivatelFromUnit(uow)
                stav = uow.FindObject(Of tStavPripadu)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"Stav=?", "Prijaté"))
                If stav Is Nothing Then
                    stav = New tStavPripadu(uow)
                    stav.Stav = "Prijaté"
                End If
                pripad.Stav = stav
                pripad.Datum = Date.Now
                Dim Priloha = New tPriloha(uow)
                PridajPrilohu.NaplnPrilohuZoSuboru(fscan.FullName, "Automaticky spracovaný scan", fscan.CreationTime, False, Priloha, fscan, AplData, False, False)
                pripad.Prilohy.Add(Priloha)
                uow.CommitChanges()
            End If
        Finally
            If uow IsNot Nothing Then uow.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' Reads the Optimidoc XML lying next to the PDF (same base name, .xml) into the workflow, then
    ''' moves or deletes that XML through ProcessFile. Without the XML nothing changes. Each field
    ''' is read inside a Try, so a missing element keeps its default: empty text, a zero amount, or
    ''' the default DateTime for the due date.
    ''' </summary>
    Private Sub SpracujOptimidoc2(pdfscan As String, wfs As tWfs)
        Dim xmlscan = IO.Path.ChangeExtension(pdfscan, "xml")
        If Not IO.File.Exists(xmlscan) Then Exit Sub
        Dim fscan = New IO.FileInfo(xmlscan)
        Dim xml = New System.Xml.XmlDocument()
        Dim cislo As String = ""
        Dim lico As String = ""
        Dim lnaov As String = ""
        Dim lnazov As String = ""
        Dim lpredmet As String = ""
        Dim ldate As DateTime

        Dim lsuma As Decimal = 0
        Dim lvlastnaRecord = "cislo"
        xml.Load(fscan.FullName)
        Dim scanDirParts = xmlscan.Split("\"c, IO.Path.DirectorySeparatorChar)
        Dim lpredpis = scanDirParts(scanDirParts.Length - 2)
        ' The folder name selects the element holding the document number: Dodacie listy reads
        ' cislod, Faktury reads cislof and Zmluvy reads cisloz. Any other folder, Faktury1
        ' included, reads cislo.
        If lpredpis = "Dodacie listy" Then
            lvlastnaRecord = "cislod"
        ElseIf lpredpis = "Faktury" Then
            lvlastnaRecord = "cislof"
        ElseIf lpredpis = "Zmluvy" Then
            lvlastnaRecord = "cisloz"
        ElseIf lpredpis = "Faktury1" Then
        End If
        If lvlastnaRecord <> String.Empty Then
            Try
                ' GetElementsByTagName(...)(0) is Nothing when the element is absent, so InnerText
                ' throws and the Catch leaves the default value.
                cislo = xml.DocumentElement.GetElementsByTagName(lvlastnaRecord)(0).InnerText
            Catch ex As Exception
            End Try
        End If
        Dim lico2 As String = "dodavatel_ico"

        Try
            lico = xml.DocumentElement.GetElementsByTagName(lico2)(0).InnerText
        Catch ex As Exception

        End Try

        ' nazov and predmet share one Try, so when nazov is missing predmet is not read either.
        Try
            lnazov = xml.DocumentElement.GetElementsByTagName("nazov")(0).InnerText
            lpredmet = xml.DocumentElement.GetElementsByTagName("predmet")(0).InnerText
        Catch
        End Try
        ' Popis is the name followed by the subject in brackets when a subject exists: nazov ABC
        ' and predmet servis give ABC (servis), and with no predmet it is just ABC.
        lnaov = lnazov & If(ExtensionsString.IsEmpty(lpredmet), "", " (" & lpredmet & ")")
        Try
            ' Date.Parse follows the current culture's date format.
            ldate = Date.Parse(xml.DocumentElement.GetElementsByTagName("datum_splatnosti")(0).InnerText)
        Catch ex As Exception

        End Try
        Try
            lsuma = CDec(xml.DocumentElement.GetElementsByTagName("Suma")(0).InnerText)
        Catch ex As Exception
        End Try

        If wfs IsNot Nothing Then
            wfs.Popis = lnaov
            wfs.Splatnost = ldate
            wfs.Suma = lsuma
            wfs.CisloDokladu = cislo
            ' The supplier is matched by ICO, and Organizacia becomes Nothing when no organization
            ' has that ICO.
            wfs.Organizacia = CType(wfs, XpoEcoSun).Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"ICO=?", lico))
        End If
        ProcessFile(fscan.FullName)
    End Sub

    ''' <summary>
    ''' Creates a tPripad from the tPredpisPripad whose Popis equals the folder name. It uses the
    ''' document number and ico read from the XML and attaches the PDF with the same base name,
    ''' titled and numbered by cislo. Unlike SpracujOptimidoc2, the elements are read without a Try,
    ''' so a missing element raises an exception. With no matching template, nothing is saved.
    ''' </summary>
    Private Sub SpracujOptimidoc(scan As String)
        Dim fscan = New IO.FileInfo(scan)

        Dim xml = New System.Xml.XmlDocument()
        Dim cislo As String
        Dim ico As String
        Dim lvlastnaRecord = "cislo"

        xml.Load(fscan.FullName)
        Dim scanDirParts = scan.Split("\"c, IO.Path.DirectorySeparatorChar)
        Dim lpredpis = scanDirParts(scanDirParts.Length - 2)
        Dim ziadaneIco As String = "ico"
        If lpredpis = "Dodacie listy" Then
            lvlastnaRecord = "cislod"
        ElseIf lpredpis = "Faktury" Then
            lvlastnaRecord = "cislof"
        ElseIf lpredpis = "Zmluvy" Then
            lvlastnaRecord = "cisloz"
        ElseIf lpredpis = "Faktury1" Then
        End If

        If lvlastnaRecord <> String.Empty Then
            cislo = xml.DocumentElement.GetElementsByTagName(lvlastnaRecord)(0).InnerText
            ico = xml.DocumentElement.GetElementsByTagName(ziadaneIco)(0).InnerText
        Else
            cislo = String.Empty
            ico = String.Empty
        End If
        Dim pdfScan = IO.Path.ChangeExtension(fscan.FullName, "pdf")
        Using uow = New UnitOfWorkEcoSun(AplData)
            Dim predpis = CType(uow.FindObject(GetType(tPredpisPripad), DevExpress.Data.Filtering.CriteriaOperator.Parse($"Popis=?", lpredpis)), tPredpisPripad)

            If predpis IsNot Nothing Then
                Dim pripad = New tPripad(uow)
                pripad.Typ = predpis.Typ
                pripad.Popis = predpis.Popis & $" ({cislo})"
                pripad.Datum = Date.Now
                pripad.PodKategoria = predpis.PodKategoria
                pripad.Kategoria = predpis.Kategoria
                pripad.Organizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"ICO=?", ico))
                Dim Priloha = New tPriloha(uow)
                Dim targetfileinfo = New IO.FileInfo(pdfScan)
                PridajPrilohu.NaplnPrilohuZoSuboru(targetfileinfo.FullName, "Faktúra číslo " & cislo, targetfileinfo.CreationTime, False, Priloha, targetfileinfo, AplData, False, False)
                Priloha.Cislo = cislo
                pripad.Prilohy.Add(Priloha)
                predpis.Ulohy.Sorting.Add(New DevExpress.Xpo.SortProperty(NameOf(tPredpisUloha.Poradie), DevExpress.Xpo.DB.SortingDirection.Ascending))
                For Each predpisUloha In predpis.Ulohy
                    Dim ulohaPripadu = New tUloha(uow)
                    ulohaPripadu.Aktivita = predpisUloha.Aktivita
                    ulohaPripadu.PlanAktivita = predpisUloha.PlanAktivita
                    ulohaPripadu.Kategoria1 = predpisUloha.Kategoria1
                    ' The document number is appended to each task's Zadanie as well as to the
                    ' case description: number F-17 adds " (F-17)".
                    ulohaPripadu.Zadanie = predpisUloha.Zadanie & $" ({cislo})"
                    ulohaPripadu.PopisUlohy = predpisUloha.PopisUlohy
                    ulohaPripadu.PopisAktivity = predpisUloha.PopisAktivity
                    ulohaPripadu.Termin = pripad.Datum.AddDays(predpisUloha.PocetDniPlus)
                    ulohaPripadu.Termin = ulohaPripadu.Termin.AddMinutes(predpisUloha.Poradie)
                    ulohaPripadu.Pocitadlo1 = predpisUloha.Poradie
                    ulohaPripadu.Zodpovedny = predpisUloha.Zodpovedny
                    ulohaPripadu.JePripomienka = predpisUloha.JePripomienka
                    ulohaPripadu.PripomienkaTrvanie = predpisUloha.PripomienkaTrvanie
                    ulohaPripadu.DatumNotifikaciePredpisUloha = Date.Now
                    pripad.Ulohy.Add(ulohaPripadu)
                Next
                uow.CommitChanges()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Moves a file into a single Processed folder under the scan root, whatever subfolder it came
    ''' from: with root C:\Scan, C:\Scan\Faktury\a.pdf goes to C:\Scan\Processed\a.pdf. The first
    ''' scanDirectory.Length characters are taken as the root, so the path must start with the
    ''' configured folder. In RALRAREX mode .xml files are deleted instead of moved.
    ''' </summary>
    Private Sub ProcessFile(ByVal filePathName As String)


        Dim scanDirectory = AplData.Nastavenia.Global.SchvalovanieScanAdresar

        Dim subAdresar = filePathName.Substring(0, scanDirectory.Length)
        Dim subDirectory = filePathName.Substring(scanDirectory.Length)
        Dim targetDirectory = IO.Path.Combine(subAdresar, "Processed")
        If Not My.Computer.FileSystem.DirectoryExists(targetDirectory) Then My.Computer.FileSystem.CreateDirectory(targetDirectory)

        Dim fscan = New IO.FileInfo(filePathName)

        If AplData.SpolocneAppData.RALRAREX Then
            If UCase(fscan.Extension) = ".XML" Then
                My.Computer.FileSystem.DeleteFile(fscan.FullName)
                Exit Sub
            End If
        End If
        SkopirujAVymaz(filePathName, targetDirectory, fscan)

    End Sub

    ''' <summary>
    ''' The copy overwrites, so a file of the same name already in Processed is replaced. The source
    ''' is deleted only if it still exists, which lets a file that vanished in between pass without
    ''' a delete call.
    ''' </summary>
    Private Shared Sub SkopirujAVymaz(filePathName As String, targetDirectory As String, fscan As IO.FileInfo)
        If My.Computer.FileSystem.FileExists(filePathName) Then
            My.Computer.FileSystem.CopyFile(filePathName, IO.Path.Combine(targetDirectory, fscan.Name), True)
        End If
        If My.Computer.FileSystem.FileExists(filePathName) Then My.Computer.FileSystem.DeleteFile(filePathName)

    End Sub

    ''' <summary>
    ''' Only marks the object as disposed, so repeated calls do nothing further.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not disposedValue Then
            If disposing Then
            End If

            disposedValue = True
        End If
    End Sub

    ' Tento kód pridáva Visual Basic, aby sa správne implementoval návrhový vzor Dispose.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Nemeňte tento kód. Kód vyčistenia umiestnite do metódy Dispose(disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
End Class
