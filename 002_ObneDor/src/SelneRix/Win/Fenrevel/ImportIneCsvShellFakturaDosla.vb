' Imports incoming supplier invoices from XLSX spreadsheets in a chosen directory into tDokladPE
' documents with tPolFS items, using XPO units of work. The import button runs Validator and then
' ImportSpusti, which sends each file to ImportXLSX1 or ImportXLSX. Those methods build headers
' through the VytvorHlavicku* builders and items through the VytvorPolozku* builders, commit each
' document twice and then move the file into a Zaloha subfolder. The type and supplier lookups
' filled by InitValues must hold a selection before import, because every header builder reads
' them. The fields opakovane and ppTextNavrat are shared state written by the builders and
' importers. Option Compare Text makes the = comparisons on strings, such as the "SK" checks,
' case-insensitive.
Option Compare Text

Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Xpo
Imports ObneDor.Fw
Imports System.IO
Imports ObneDor.SelneRix.Data

Namespace SelneRix.Win.Fenrevel
''' <summary>
''' Import dialog; all work runs on the UI thread from button handlers and reports progress through
''' Fw.Win.AplikaciaWin.AktualizujProgress.
''' </summary>
Public Class ImportIneCsvShellFakturaDosla
    ''' <summary>
    ''' Starts as the constructor's odkial argument; each header builder overwrites it with "novy"
    ''' when it creates a document and "stary" when it finds one.
    ''' </summary>
    Dim opakovane As String
    Dim lObjektImportu As Fw.Data.XPObjectObneDor
    Dim ParZatazenkaP As String
    Dim ZatazenkyCisla As Long
    Dim llDruhUctDokladu As ObneDor.EcoSun.Data.tDruhUctDokladu
    ''' <summary>
    ''' Holds the move message of the most recently imported file; ImportSpusti appends it once to
    ''' the final summary, so with several files only the last message survives.
    ''' </summary>
    Dim ppTextNavrat As String = ""
    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Stores the caller's context, fills the lookups, then proposes a default import directory
    ''' taken from the application settings.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal odkial As String, Optional ByVal objektImportu As Fw.Data.XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

        opakovane = odkial
        ZatazenkyCisla = 0
        lObjektImportu = objektImportu

        If Fw.Win.AplikaciaWin.MainForm IsNot Nothing Then
            Me.Icon = Fw.Win.AplikaciaWin.MainForm.Icon
        End If

        ' InitValues must run before the import, since the header builders cast the lookups'
        ' EditValue to tDokladTyp and tOrganizacia.
        InitValues()
        Dim Uow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)
        ' The default directory is the configured ZatazenkaCesta with "\out" appended, for example
        ' a setting "D:\data" gives "D:\data\out".
        Me.BButtonEditAdresar.Text = Uow.AplikaciaDataSelneRix.Nastavenia.GlobalOasis.ZatazenkaCesta & "\out"
    End Sub

    ''' <summary>
    ''' Binds the two lookups to XPO collections loaded in a unit of work owned by this method, so
    ''' the selected objects belong to that session and not to the sessions used during import.
    ''' </summary>
    Private Sub InitValues()
        Dim Uow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)

        'BLookUpEditTypDokladu
        Dim cMojeDokladyCrit As String = "TypPohybu.Kod = 100"
        Dim lDokladTyp As Fw.Data.XPCollectionSun = New Fw.Data.XPCollectionSun(Uow, GetType(ObneDor.EcoSun.Data.tDokladTyp), DevExpress.Data.Filtering.CriteriaOperator.Parse(cMojeDokladyCrit))
        ' Shows Kod and Nazov columns and stores the whole object; the header builders take its
        ' Oid and re-fetch the type in their own session.
        Fw.Win.SpolFun.BindXpoLookup(BLookUpEditTypDokladu, "Kod", lDokladTyp, "Oid", {"Kod", "Nazov"})

        'BLookUpEditDodavatel
        Dim lcrit As String = "Neplatny = False"
        Dim lSklCollection As Fw.Data.XPCollectionSun = New Fw.Data.XPCollectionSun(Uow, GetType(ObneDor.EcoSun.Data.tOrganizacia), DevExpress.Data.Filtering.CriteriaOperator.Parse(lcrit))
        ' Offers only organisations not marked Neplatny; the chosen one becomes the supplier of
        ' every document created by the import.
        Fw.Win.SpolFun.BindXpoLookup(BLookUpEditDodavatel, "Nazov", lSklCollection, "Oid", {"ICO", "Nazov"})
    End Sub
    ''' <summary>
    ''' Guards the import button: an empty or missing directory shows a message, puts focus back on
    ''' the path editor and returns False so no file is touched.
    ''' </summary>
    Private Function Validator() As Boolean
        If BButtonEditAdresar.Text.IsEmpty Then
            Fw.Win.Info.Zakaz("Nie je zadaný adresár pre import!")
            BButtonEditAdresar.Select()
            Return False
        End If

        If Not My.Computer.FileSystem.DirectoryExists(BButtonEditAdresar.Text) Then
            Fw.Win.Info.Zakaz("Zadaný adresár neexistuje!")
            BButtonEditAdresar.Select()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Runs the import over every top-level *.xlsx file in pAdresar and returns True only when all
    ''' of them import; failure texts are joined line by line into pTextNavrat, and a file that
    ''' fails does not stop the loop.
    ''' </summary>
    Public Function ImportSpusti(pAdresar As String, ByRef pTextNavrat As String) As Boolean
        Dim lReturn As Boolean = True
        Dim lEx As String = String.Empty
        Dim lPocetImportovanych As Integer = 0

        pTextNavrat = String.Empty

        ' Kontrola adresara pre import.
        Dim lAdresaInfo As New DirectoryInfo(pAdresar)

        ' The backup folder is always the Zaloha subfolder of the import directory; imported files
        ' are moved there so a second run does not see them again.
        Dim lAdresaZalohaInfo As New DirectoryInfo(System.IO.Path.Combine(lAdresaInfo.FullName, "Zaloha"))

        If Not Fw.Base.Subory.AdresarKontrola(lAdresaInfo.FullName) Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", lAdresaInfo.FullName)
            Return False
        End If

        ' The Zaloha folder must exist or be creatable before any file is processed, otherwise the
        ' run stops with a message and nothing is imported.
        If Not Fw.Base.Subory.AdresarKontrolaVytvor(lAdresaZalohaInfo.FullName, True) Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", lAdresaZalohaInfo.FullName)
            Return False
        End If

        ' Nacitanie a kontrola suborov na import.
        Dim lSubory As FileInfo() = lAdresaInfo.GetFiles("*.xlsx", SearchOption.TopDirectoryOnly)
        ' A directory with no XLSX file counts as a failed run, so the caller keeps the dialog
        ' open and shows the text as an error.
        If lSubory.Count = 0 Then
            pTextNavrat = String.Format("Adresár ""{0}"" neobsahuje žiadne XLSX súbory!", lAdresaInfo.FullName)
            Return False
        End If

        For Each lSuborInfo In lSubory
            lEx = String.Empty
            ' The checkbox is read once per file: checked sends the file to ImportXLSX1, which can
            ' create several documents from one sheet; unchecked sends it to ImportXLSX, which
            ' makes one document per file.
            If Me.BCheckEditJedenSubor.Checked = True Then
                If Not ImportXLSX1(lSuborInfo, lAdresaInfo, lAdresaZalohaInfo, lEx) Then
                    ' Each failure adds its own text plus a newline; a file that fails without a
                    ' message still adds an empty line, which the final trim removes only at the
                    ' ends.
                    pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, lEx, vbNewLine)
                    lReturn = False
                Else
                    lPocetImportovanych = lPocetImportovanych + 1
                End If
            Else

                If Not ImportXLSX(lSuborInfo, lAdresaInfo, lAdresaZalohaInfo, lEx) Then
                    pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, lEx, vbNewLine)
                    lReturn = False
                Else
                    lPocetImportovanych = lPocetImportovanych + 1
                End If
            End If
        Next

        ' Example: three files with one failing give the error line, the last move message and
        ' "Počet naimportovaných súborov: 2." on separate lines.
        pTextNavrat = String.Format("{0}{1}{2}Počet naimportovaných súborov: {3}.", pTextNavrat, ppTextNavrat, vbNewLine, lPocetImportovanych)

        ' Trim with the CR and LF characters strips leading and trailing line breaks left by the
        ' concatenation, so an all-success run does not start with a blank line.
        pTextNavrat = pTextNavrat.Trim(vbNewLine.ToCharArray)

        Return lReturn
    End Function

    ''' <summary>
    ''' Imports one semicolon-separated text file into a single tDokladPE: each data line becomes a
    ''' fuel item, column 49 is summed into one extra DPH item, and the file is moved to the backup
    ''' folder after the two commits.
    ''' </summary>
    Private Function ImportCSV(pSubor As FileInfo, pAdresar As DirectoryInfo, pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        Dim lReturn As Boolean = True
        Dim lCisloRiadku As Integer = 0
        pTextNavrat = String.Empty

        ' Kontrola adresara pre import.
        Dim lSuborZalohaInfo As New FileInfo(System.IO.Path.Combine(pZaloha.FullName, (pSubor.Name)))

        ' The file path is rebuilt from the directory and the name, so the existence check and the
        ' later move both work on the file inside pAdresar.
        Dim lSuborAdresarInfo As New FileInfo(System.IO.Path.Combine(pAdresar.FullName, (pSubor.Name)))
        If Not lSuborAdresarInfo.Exists Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", lSuborAdresarInfo.FullName)
            Return False
        End If

        ' Kontrola existencie a nacitania suboru pre import
        If lSuborAdresarInfo Is Nothing Then
            pTextNavrat = String.Format("Súbor ""{0}"" chybne načítaný!", lSuborAdresarInfo.FullName)
            Return False
        End If

        Dim myDoc As New SpreadsheetControl()
        myDoc.LoadDocument(System.IO.Path.Combine(pAdresar.FullName, (pSubor.Name)))
        Dim wb As IWorkbook = myDoc.Document
        Dim ws As Worksheet = wb.Worksheets(0)

        Dim DataAll As String
        Try
            ' Any read error is turned into an empty string, so an unreadable file and an empty
            ' file produce the same message below.
            DataAll = Fw.Base.Subory.FileToStr(filename:=lSuborAdresarInfo.FullName)
        Catch ex As Exception
            DataAll = String.Empty
        End Try

        If DataAll.IsEmpty Then
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné načítať, alebo má nulový obsah!", lSuborAdresarInfo.FullName)
            Return False
        End If

        ' The line count only scales the progress bar: CR characters are counted first, LF only
        ' when there is no CR, and 5 is used when neither occurs.
        Dim lPocetRiadkov As Integer = Fw.Base.Retazce.PocetVyskytov(DataAll, vbCr)
        If lPocetRiadkov = 0 Then
            lPocetRiadkov = Fw.Base.Retazce.PocetVyskytov(DataAll, vbLf)
            If lPocetRiadkov < 1 Then
                lPocetRiadkov = 5
            End If
        End If

        ' Roztriedenie dat a vytvaranie objektov FA.
        Fw.Win.AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, lPocetRiadkov.ToString, infoValue:=-1, Cancel:=False)

        Dim Uow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)
        Dim Hlavicka As ObneDor.EcoSun.Data.tDokladPE = Nothing
        Dim Pol As ObneDor.EcoSun.Data.tPolFS = Nothing
        Dim SaldoPol As ObneDor.EcoSun.Data.tSaldoPol = Nothing

        Dim cisloOP As String = ""
        Dim StrDPH As String = ""
        Dim dSumDPH As Decimal = 0
        ' Splitting on CR alone leaves the LF of CRLF endings at the start of the next piece; the
        ' per-line trim below removes it.
        Dim lRiadokLength As String() = DataAll.Split(vbCr)
        If lRiadokLength.Count = 1 Then lRiadokLength = DataAll.Split(vbLf)

        Dim pomriadok As String = ""

        For Each lRiadok As String In lRiadokLength
            ' Spracovanie riadkov v subore.
            lRiadok = lRiadok.Trim(vbNewLine.ToCharArray)
            ' Blank pieces, such as the one after a final line break, are skipped before they
            ' reach the numbering or the column reads.
            If lRiadok = "" Then Continue For

            lCisloRiadku = lCisloRiadku + 1
            ' Keeps the progress position inside the bar: with 3 counted breaks a fourth piece
            ' would show 2 of 3 instead of 4 of 3.
            If lCisloRiadku > lPocetRiadkov Then lCisloRiadku = lPocetRiadkov - 1
            If lCisloRiadku < 1 Then lCisloRiadku = 1
            ' Every non-blank line, the heading included, must split into at least 45 fields here,
            ' because field 44 is read for the progress text before the heading test.
            Fw.Win.AplikaciaWin.AktualizujProgress(String.Format("SHELL {0}/{1}: {2} {3}  ",
                                                   lCisloRiadku,
                                                   lPocetRiadkov,
                                                   lRiadok.Split(";")(44),
                                                   lRiadok.Split(";")(16)), String.Empty, String.Empty, lCisloRiadku,
                                                   Cancel:=False,
                                                   Progress2:=False)

            ' The line whose first field contains "Typ" and lines with an empty field 44 are
            ' skipped; Contains is an ordinal check and is not affected by Option Compare Text.
            If lRiadok.Split(";")(0).Contains("Typ") Or lRiadok.Split(";")(44) = "" Then Continue For
            pomriadok = lRiadok
            ' vlozenie polozky a suctovanie pred
            cisloOP = lRiadok.Split(";")(44)
            ' The header is resolved only on the first data line, so every later line joins that
            ' same document even when its field 44 differs.
            If Hlavicka Is Nothing Then
                ' vytvorenie hlavicky rozsireneho dokladu
                Hlavicka = Uow.FindObject(Of tDokladPE)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ? ", "CisloExternejOBJ"), lRiadok.Split(";")(44)))
                If Hlavicka Is Nothing Then
                    Hlavicka = VytvorHlavickuCSV(Uow, pSubor.Name, lRiadok)
                End If
            End If

            ' Each data line becomes one PHM item; dSumDPH is passed before this line's tax is
            ' added, and the PHM branch of VytvorPolozkuCSV does not use it.
            Pol = VytvorPolozkuCSV(Uow, lRiadok, Hlavicka, "PHM", dSumDPH)
            If Pol IsNot Nothing Then Hlavicka.Polozky.Add(Pol)

            ' Field 49 goes to ChrTran to map commas away, and dots become commas, so
            ' Convert.ToDecimal follows the current culture's separator; for example "1.20"
            ' becomes "1,20" and reads as 1.20 under a comma culture.
            StrDPH = Fw.Base.Retazce.ChrTran(lRiadok.Split(";")(49), ",", "")
            If StrDPH = "" Then StrDPH = "0"
            dSumDPH = dSumDPH + Convert.ToDecimal(StrDPH.Replace(".", ","))

        Next

        ' When the summed tax is not zero, one extra item carries the whole sum and uses the last
        ' data line for its lookups; for example 1.20 + 0 + 0.80 gives a DPH item of 2.00.
        If dSumDPH <> 0 Then
            Pol = VytvorPolozkuCSV(Uow, pomriadok, Hlavicka, "DPH", dSumDPH)
            If Pol IsNot Nothing Then Hlavicka.Polozky.Add(Pol)
        End If

        ' Ulozenie vytvorenej FA.

        Hlavicka.Prepocet()
        ' At least one data line must have produced Hlavicka before this point. Prepocet runs
        ' before the first commit; the number, VS and DatumP fields are then written again under
        ' AplikacnaLogikaVypnuta and stored by the second commit.
        Uow.CommitChanges()
        Hlavicka.AplikacnaLogikaVypnuta = True
        Hlavicka.CisloExternejOBJ = cisloOP
        Hlavicka.CisloOP = cisloOP
        Hlavicka.CisloKV = cisloOP
        Hlavicka.VS = Me.BTextEditVsShell.Text
        Hlavicka.DatumP = Me.BTextEditDatumP.Text
        Hlavicka.NedavatDoPrikazu = True
        Hlavicka.AplikacnaLogikaVypnuta = False
        Uow.CommitChanges()


        ' zavretie progresu
        Fw.Win.AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

        ' Presun suboru do zalohy.
        Fw.Base.Subory.SuborVymaz(lSuborZalohaInfo.FullName)
        ' Any file of the same name in Zaloha is deleted first, because FileInfo.MoveTo fails when
        ' the target exists; a failed move marks the file as failed even though its document is
        ' already committed.
        Try
            lSuborAdresarInfo.MoveTo(lSuborZalohaInfo.FullName)
            ppTextNavrat = $"Súbor presunutý do ""{lSuborZalohaInfo.FullName}""."
        Catch ex As Exception
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné presunúť do ""{1}""!", lSuborAdresarInfo.FullName, lSuborZalohaInfo.FullName)
            lReturn = False
        End Try

        Return lReturn
    End Function
    ''' <summary>
    ''' Imports one sheet as exactly one tDokladPE keyed by column 44 of the first data row. Each
    ''' data row becomes a PHM item, the column 49 amounts are summed into a DPH item, and the file
    ''' is then moved to Zaloha.
    ''' </summary>
    Private Function ImportXLSX(pSubor As FileInfo, pAdresar As DirectoryInfo, pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        Dim lReturn As Boolean = True
        Dim lPocetRiadkov As Integer
        Dim lCisloRiadku As Integer = 0
        pTextNavrat = String.Empty

        ' Kontrola adresara pre import.
        Dim lSuborZalohaInfo As New FileInfo(System.IO.Path.Combine(pZaloha.FullName, (pSubor.Name)))

        Dim lSuborAdresarInfo As New FileInfo(System.IO.Path.Combine(pAdresar.FullName, (pSubor.Name)))
        If Not lSuborAdresarInfo.Exists Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", lSuborAdresarInfo.FullName)
            Return False
        End If

        ' Kontrola existencie a nacitania suboru pre import
        If lSuborAdresarInfo Is Nothing Then
            pTextNavrat = String.Format("Súbor ""{0}"" chybne načítaný!", lSuborAdresarInfo.FullName)
            Return False
        End If

        Dim myDoc As New SpreadsheetControl()
        myDoc.LoadDocument(System.IO.Path.Combine(pAdresar.FullName, (pSubor.Name)))
        Dim wb As IWorkbook = myDoc.Document
        Dim ws As Worksheet = wb.Worksheets(0)

        ' GetCellValue is zero-based and row 0 of the current region around the selected cell is
        ' the heading, so a region of one row or less has no data.
        If ws.SelectedCell.CurrentRegion.RowCount <= 1 Then
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné načítať, alebo má nulový obsah!", lSuborAdresarInfo.FullName)
            Return False
        End If

        ' Example: a region of 11 rows gives 10 data rows, read at row indexes 1 to 10.
        lPocetRiadkov = ws.SelectedCell.CurrentRegion.RowCount - 1

        ' Roztriedenie dat a vytvaranie objektov FA.


        Dim mySession As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)
        Dim mydok As ObneDor.EcoSun.Data.tDokladPE = Nothing
        Dim Pol As ObneDor.EcoSun.Data.tPolFS = Nothing
        Dim SaldoPol As ObneDor.EcoSun.Data.tSaldoPol = Nothing

        Dim cisloOP As String = ""
        Dim StrDPH As String = ""
        Dim dPHMcastka As Decimal = 0
        Dim CelkovySumDPH As String = ""

        ' The external number comes from column 44 of row 1 only; later rows are not checked
        ' against it.
        cisloOP = ws.GetCellValue(44, 1).TextValue
        ' An existing document with this number makes the file fail with an empty message, and the
        ' file stays in the import directory for the next run.
        mydok = mySession.FindObject(Of tDokladPE)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ? ", "CisloExternejOBJ"), cisloOP))
        If mydok Is Nothing Then
            mydok = VytvorHlavickuXLSX(mySession, pSubor.Name, ws, 1)
            mydok.Mail = pSubor.Name
        Else
            Return False
        End If

        Fw.Win.AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, lPocetRiadkov.ToString, infoValue:=-1, Cancel:=False)
        ' The loop bound is re-read from the sheet on every pass but matches lPocetRiadkov,
        ' because the sheet is not edited during the loop.
        For lCisloRiadku = 1 To ws.SelectedCell.CurrentRegion.RowCount - 1
            'aktulizacia progresu
            Fw.Win.AplikaciaWin.AktualizujProgress(String.Format("SHELL {0}/{1}: {2} {3}  ", lCisloRiadku, lPocetRiadkov,
                ws.GetCellValue(44, lCisloRiadku).TextValue,
                ws.GetCellValue(16, lCisloRiadku).TextValue), String.Empty, String.Empty, lCisloRiadku, Cancel:=False)

            ' Column 49 of the current row is added to dPHMcastka only after the item is built, so
            ' the running total passed in never includes the current row.
            Pol = VytvorPolozkuXLSX(mySession, ws, mydok, "PHM", dPHMcastka, lCisloRiadku)
            If Pol IsNot Nothing Then mydok.Polozky.Add(Pol)

            StrDPH = Fw.Base.Retazce.ChrTran(ws.GetCellValue(49, lCisloRiadku).TextValue, ",", "")
            If StrDPH = "" Then StrDPH = "0"
            dPHMcastka = dPHMcastka + Convert.ToDecimal(StrDPH.Replace(".", ","))


        Next
        ' The DPH item reads its catalogue and rate columns from row 1 and takes the summed column
        ' 49 amount as both prices.
        If dPHMcastka <> 0 Then
            Pol = VytvorPolozkuXLSX(mySession, ws, mydok, "DPH", dPHMcastka, 1)
            If Pol IsNot Nothing Then mydok.Polozky.Add(Pol)
        End If
        ' Prepocet runs before the flag and the first commit, then the identifying fields and Mail
        ' are written again and stored by the second commit.
        mydok.Prepocet()
        mydok.AplikacnaLogikaVypnuta = True
        mySession.CommitChanges()
        mydok.CisloExternejOBJ = cisloOP
        mydok.CisloOP = cisloOP
        mydok.CisloKV = cisloOP
        mydok.VS = Me.BTextEditVsShell.Text
        mydok.DatumP = Me.BTextEditDatumP.Text
        mydok.NedavatDoPrikazu = True
        mydok.Mail = pSubor.Name
        mydok.AplikacnaLogikaVypnuta = False
        mySession.CommitChanges()

        ' zavretie progresu
        Fw.Win.AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

        ' Presun suboru do zalohy.

        Fw.Base.Subory.SuborVymaz(lSuborZalohaInfo.FullName)
        ' The backup copy is deleted first for the same reason as in ImportCSV: MoveTo does not
        ' overwrite an existing file.
        Try
            lSuborAdresarInfo.MoveTo(lSuborZalohaInfo.FullName)
            ppTextNavrat = $"Súbor presunutý do ""{lSuborZalohaInfo.FullName}""."
        Catch ex As Exception
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné presunúť do ""{1}""!", lSuborAdresarInfo.FullName, lSuborZalohaInfo.FullName)
            lReturn = False
        End Try
        Return lReturn
    End Function
    ''' <summary>
    ''' Imports one sheet that may hold several invoices: consecutive rows with the same column 39
    ''' value form one document. A change in column 39 closes the current document, with two
    ''' commits, before the next one is found or created.
    ''' </summary>
    Private Function ImportXLSX1(pSubor As FileInfo, pAdresar As DirectoryInfo, pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        Dim lReturn As Boolean = True
        Dim lPocetRiadkov As Integer
        Dim lCisloRiadku As Integer = 0
        pTextNavrat = String.Empty

        ' Kontrola adresara pre import.
        Dim lSuborZalohaInfo As New FileInfo(System.IO.Path.Combine(pZaloha.FullName, (pSubor.Name)))

        Dim lSuborAdresarInfo As New FileInfo(System.IO.Path.Combine(pAdresar.FullName, (pSubor.Name)))
        If Not lSuborAdresarInfo.Exists Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", lSuborAdresarInfo.FullName)
            Return False
        End If

        ' Kontrola existencie a nacitania suboru pre import
        If lSuborAdresarInfo Is Nothing Then
            pTextNavrat = String.Format("Súbor ""{0}"" chybne načítaný!", lSuborAdresarInfo.FullName)
            Return False
        End If

        Dim myDoc As New SpreadsheetControl()
        myDoc.LoadDocument(System.IO.Path.Combine(pAdresar.FullName, (pSubor.Name)))

        Dim wb As IWorkbook = myDoc.Document
        Dim ws As Worksheet = wb.Worksheets(0)

        If ws.SelectedCell.CurrentRegion.RowCount <= 1 Then
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné načítať, alebo má nulový obsah!", lSuborAdresarInfo.FullName)
            Return False
        End If

        lPocetRiadkov = ws.SelectedCell.CurrentRegion.RowCount - 1

        ' Roztriedenie dat a vytvaranie objektov FA.


        Dim mySession As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)
        Dim mydok As ObneDor.EcoSun.Data.tDokladPE = Nothing
        Dim Pol As ObneDor.EcoSun.Data.tPolFS = Nothing
        Dim SaldoPol As ObneDor.EcoSun.Data.tSaldoPol = Nothing

        Dim cisloOP As String = ""
        Dim StrDPH As String = ""
        Dim dPHMcastka As Decimal = 0
        Dim CelkovySumDPH As String = ""

        ' Progress reports column 39 and column 16 for each row; in this layout the grouping key
        ' is column 39, not the column 44 used by ImportXLSX.
        Fw.Win.AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, lPocetRiadkov.ToString, infoValue:=-1, Cancel:=False)
        For lCisloRiadku = 1 To ws.SelectedCell.CurrentRegion.RowCount - 1
            'aktulizacia progresu
            Fw.Win.AplikaciaWin.AktualizujProgress(String.Format("SHELL {0}/{1}: {2} {3}  ", lCisloRiadku, lPocetRiadkov,
                ws.GetCellValue(39, lCisloRiadku).TextValue,
                ws.GetCellValue(16, lCisloRiadku).TextValue), String.Empty, String.Empty, lCisloRiadku, Cancel:=False)

            ' Example: column 39 values A, A, B. Row 1 differs from the empty start value and
            ' opens A. Row 2 adds to A. Row 3 closes A and opens B, and B is closed after the
            ' loop.
            If cisloOP <> ws.GetCellValue(39, lCisloRiadku).TextValue Then
                'uzavretie faktury
                If mydok IsNot Nothing Then
                    ' Closing repeats the save used at the end: Prepocet, flag on, first commit,
                    ' identifying fields, PoznamkaText and Mail written, flag off, second commit.
                    mydok.Prepocet()
                    mydok.AplikacnaLogikaVypnuta = True
                    mySession.CommitChanges()
                    mydok.CisloExternejOBJ = cisloOP
                    mydok.CisloOP = cisloOP
                    mydok.CisloKV = cisloOP
                    mydok.VS = Me.BTextEditVsShell.Text
                    mydok.PoznamkaText = pSubor.Name
                    mydok.DatumP = Me.BTextEditDatumP.Text
                    mydok.NedavatDoPrikazu = True
                    mydok.Mail = pSubor.Name
                    mydok.AplikacnaLogikaVypnuta = False
                    mySession.CommitChanges()
                End If

                ' A found document is reused so new rows are appended to it, unless ZauctFa is
                ' set; in that case mydok becomes Nothing and every row of that group is skipped.
                mydok = mySession.FindObject(Of tDokladPE)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?  ", "CisloExternejOBJ"), ws.GetCellValue(39, lCisloRiadku).TextValue))
                If mydok IsNot Nothing Then
                    If mydok.ZauctFa Then
                        mydok = Nothing
                    End If
                Else
                    ' A new header is built only when no document with this number exists at all;
                    ' VytvorHlavickuXLSX1 searches again with ZauctFa False before it creates one.
                    mydok = VytvorHlavickuXLSX1(mySession, pSubor.Name, ws, lCisloRiadku)
                End If
                ' The tax total restarts for each group, so amounts never carry over from one
                ' document to the next.
                dPHMcastka = 0
                cisloOP = ws.GetCellValue(39, lCisloRiadku).TextValue
            End If

            If mydok IsNot Nothing Then
                cisloOP = ws.GetCellValue(39, lCisloRiadku).TextValue

                Pol = VytvorPolozkuXLSX1(mySession, ws, mydok, "PHM", dPHMcastka, lCisloRiadku)
                ' When column 1 holds a value other than "SK", Pol is replaced by a DPH item for
                ' the same row, so only the item held in Pol at the end is added to Polozky.
                If ws.GetCellValue(1, lCisloRiadku).TextValue Is Nothing Or ws.GetCellValue(1, lCisloRiadku).TextValue = "SK" Then
                Else
                    'vytvorenie DPH polozky
                    Pol = VytvorPolozkuXLSX1(mySession, ws, mydok, "DPH", dPHMcastka, lCisloRiadku)
                End If

                ' Text cells and numeric cells are read differently: text goes through TextValue,
                ' and numbers through CellValue.ToString, before commas are mapped away and dots
                ' become commas.
                If ws.GetCellValue(43, lCisloRiadku).IsText Then
                    StrDPH = Fw.Base.Retazce.ChrTran(ws.GetCellValue(43, lCisloRiadku).TextValue, ",", "")
                Else
                    StrDPH = Fw.Base.Retazce.ChrTran(ws.GetCellValue(43, lCisloRiadku).ToString, ",", "")
                End If
                If StrDPH = "" Then StrDPH = "0"
                dPHMcastka = dPHMcastka + Convert.ToDecimal(StrDPH.Replace(".", ","))
                If Pol IsNot Nothing Then mydok.Polozky.Add(Pol)
            End If

        Next

        ' The last group is not closed inside the loop, because no later row changes the key; this
        ' block saves it the same way.
        If mydok IsNot Nothing Then
            mydok.Prepocet()
            mydok.AplikacnaLogikaVypnuta = True
            mySession.CommitChanges()
            mydok.CisloExternejOBJ = cisloOP
            mydok.CisloOP = cisloOP
            mydok.CisloKV = cisloOP
            mydok.VS = Me.BTextEditVsShell.Text
            mydok.PoznamkaText = pSubor.Name
            mydok.DatumP = Me.BTextEditDatumP.Text
            mydok.NedavatDoPrikazu = True
            mydok.AplikacnaLogikaVypnuta = False
            mydok.Mail = pSubor.Name
            mySession.CommitChanges()
        End If

        ' zavretie progresu
        Fw.Win.AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

        ' Presun suboru do zalohy.

        Fw.Base.Subory.SuborVymaz(lSuborZalohaInfo.FullName)
        Try
            lSuborAdresarInfo.MoveTo(lSuborZalohaInfo.FullName)
            ppTextNavrat = $"Súbor presunutý do ""{lSuborZalohaInfo.FullName}""."
        Catch ex As Exception
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné presunúť do ""{1}""!", lSuborAdresarInfo.FullName, lSuborZalohaInfo.FullName)
            lReturn = False
        End Try
        Return lReturn
    End Function

    ''' <summary>
    ''' Returns the tDokladPE whose CisloExternejOBJ equals field 44 of the line, or builds a new
    ''' one in Uow. A new one takes the dialog's VS and DatumP, the selected type and supplier, and
    ''' dates from field 43.
    ''' </summary>
    Private Function VytvorHlavickuCSV(Uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun, pSuborMeno As String, pRiadok As String) As tDokladPE
        Dim lReturn As tDokladPE = Nothing

        lReturn = Uow.FindObject(Of tDokladPE)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ? ", "CisloExternejOBJ"), pRiadok.Split(";")(44)))
        If lReturn Is Nothing Then
            opakovane = "novy"

            lReturn = New tDokladPE(Uow)
            lReturn.Oid = System.Guid.NewGuid

            lReturn.CisloExternejOBJ = pRiadok.Split(";")(44)
            lReturn.VS = Me.BTextEditVsShell.Text
            lReturn.DatumP = Me.BTextEditDatumP.Text
            lReturn.CisloKV = pRiadok.Split(";")(44)
            lReturn.FA = True
            lReturn.NedavatDoPrikazu = True

            Dim GUID As Guid
            Dim Typ As tDokladTyp = Nothing
            ' The type and supplier are re-fetched by Oid in Uow because the lookup objects belong
            ' to InitValues' session, and XPO refuses references to objects from another session.
            GUID = DirectCast(BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid
            Typ = Uow.FindObject(Of tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), GUID))
            lReturn.Typ = Typ
            lReturn.CisloExternejOBJ = pRiadok.Split(";")(44)
            lReturn.CisloOP = pRiadok.Split(";")(44)

            'datum
            If pRiadok.Split(";")(43) = "" Then
                ' An empty field 43 dates the document with the current time; otherwise CDate
                ' parses it under the current culture, and text that does not parse throws.
                lReturn.Datum = Date.Now
            Else
                lReturn.Datum = CDate(pRiadok.Split(";")(43))
            End If
            ' The tax date, DatumV and due date all copy the document date, so they always match
            ' on import.
            lReturn.DatumDanPln = lReturn.Datum
            lReturn.DatumV = lReturn.Datum
            lReturn.DatumSplatnosti = lReturn.Datum

            lReturn.Popis = pSuborMeno
            lReturn.Poznamka2 = pRiadok.Split(";")(1)

            Dim lOrganizacia As tOrganizacia = Nothing

            Dim GUID1 As Guid
            GUID1 = DirectCast(BLookUpEditDodavatel.EditValue, tOrganizacia).Oid
            lOrganizacia = Uow.FindObject(Of tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), GUID1))

            lReturn.Organizacia = lOrganizacia
            ' The billing address is copied only when the supplier has one; ICDPH is always copied
            ' from the supplier.
            If lOrganizacia.FakturacnaAdresa IsNot Nothing Then lReturn.FakturacnaAdresa = lReturn.Organizacia.FakturacnaAdresa

            lReturn.ICDPH = lOrganizacia.ICDPH
        Else
            opakovane = "stary"
        End If

        Return lReturn
    End Function

    ''' <summary>
    ''' Same as VytvorHlavickuCSV, but reads the sheet at row iRiadok: column 44 is the external
    ''' number, column 43 the date and column 1 goes to Poznamka2.
    ''' </summary>
    Private Function VytvorHlavickuXLSX(Uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun, pSuborMeno As String, lList As Worksheet, iRiadok As Integer) As tDokladPE
        Dim lReturn As tDokladPE = Nothing

        lReturn = Uow.FindObject(Of tDokladPE)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ? ", "CisloExternejOBJ"), lList.GetCellValue(44, iRiadok).TextValue))
        If lReturn Is Nothing Then
            opakovane = "novy"

            lReturn = New tDokladPE(Uow)
            lReturn.Oid = System.Guid.NewGuid

            lReturn.CisloExternejOBJ = lList.GetCellValue(44, iRiadok).TextValue
            lReturn.VS = Me.BTextEditVsShell.Text
            lReturn.DatumP = Me.BTextEditDatumP.Text
            lReturn.NedavatDoPrikazu = True

            lReturn.CisloKV = lList.GetCellValue(44, iRiadok).TextValue
            lReturn.FA = True

            Dim GUID As Guid
            Dim Typ As tDokladTyp = Nothing
            GUID = DirectCast(BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid
            Typ = Uow.FindObject(Of tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), GUID))
            lReturn.Typ = Typ
            lReturn.CisloExternejOBJ = lList.GetCellValue(44, iRiadok).TextValue
            lReturn.CisloOP = lList.GetCellValue(44, iRiadok).TextValue

            'datum
            If lList.GetCellValue(43, iRiadok).TextValue = "" Then
                lReturn.Datum = Date.Now
            Else
                ' A non-text date cell yields an empty TextValue under this check and is replaced
                ' by the current time, so only dates stored as text are parsed.
                lReturn.Datum = CDate(lList.GetCellValue(43, iRiadok).TextValue)
            End If
            lReturn.DatumDanPln = lReturn.Datum
            lReturn.DatumV = lReturn.Datum
            lReturn.DatumSplatnosti = lReturn.Datum

            lReturn.Popis = pSuborMeno
            lReturn.Poznamka2 = lList.GetCellValue(1, iRiadok).TextValue

            Dim lOrganizacia As tOrganizacia = Nothing

            Dim GUID1 As Guid
            GUID1 = DirectCast(BLookUpEditDodavatel.EditValue, tOrganizacia).Oid
            lOrganizacia = Uow.FindObject(Of tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), GUID1))
            lReturn.Organizacia = lOrganizacia
            If lOrganizacia.FakturacnaAdresa IsNot Nothing Then lReturn.FakturacnaAdresa = lReturn.Organizacia.FakturacnaAdresa
            lReturn.ICDPH = lOrganizacia.ICDPH

        Else
            opakovane = "stary"

        End If

        Return lReturn
    End Function
    ''' <summary>
    ''' Builder for ImportXLSX1: it keys on column 39 and dates from column 38, and it reuses only a
    ''' document with ZauctFa False. A new document is marked ZauctFa False and DL False and gets
    ''' the file name in PoznamkaText.
    ''' </summary>
    Private Function VytvorHlavickuXLSX1(Uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun, pSuborMeno As String, lList As Worksheet, iRiadok As Integer) As tDokladPE
        Dim lReturn As tDokladPE = Nothing

        lReturn = Uow.FindObject(Of tDokladPE)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ? and {1} = ? ", "CisloExternejOBJ", "ZauctFa"), lList.GetCellValue(39, iRiadok).TextValue, False))
        If lReturn Is Nothing Then
            opakovane = "novy"

            lReturn = New tDokladPE(Uow)
            lReturn.Oid = System.Guid.NewGuid

            lReturn.CisloExternejOBJ = lList.GetCellValue(39, iRiadok).TextValue
            lReturn.VS = Me.BTextEditVsShell.Text
            ' With an empty DatumP field the current time is used, where the other two builders
            ' copy the text as it is.
            If BTextEditDatumP.Text.IsEmpty Then
                lReturn.DatumP = Date.Now
            Else
                lReturn.DatumP = Me.BTextEditDatumP.Text
            End If
            lReturn.NedavatDoPrikazu = True

            lReturn.CisloKV = lList.GetCellValue(39, iRiadok).TextValue
            lReturn.FA = True
            lReturn.ZauctFa = False
            lReturn.DL = False

            Dim GUID As Guid
            Dim Typ As tDokladTyp = Nothing
            GUID = DirectCast(BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid
            Typ = Uow.FindObject(Of tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), GUID))
            lReturn.Typ = Typ
            lReturn.CisloExternejOBJ = lList.GetCellValue(39, iRiadok).TextValue
            lReturn.CisloOP = lList.GetCellValue(39, iRiadok).TextValue

            'datum
            If lList.GetCellValue(38, iRiadok).TextValue = "" Then
                lReturn.Datum = Date.Now
            Else
                lReturn.Datum = CDate(lList.GetCellValue(38, iRiadok).TextValue)
            End If
            lReturn.DatumDanPln = lReturn.Datum
            lReturn.DatumV = lReturn.Datum
            lReturn.DatumSplatnosti = lReturn.Datum

            lReturn.Popis = pSuborMeno
            lReturn.PoznamkaText = pSuborMeno
            lReturn.Poznamka2 = lList.GetCellValue(1, iRiadok).TextValue

            Dim lOrganizacia As tOrganizacia = Nothing

            Dim GUID1 As Guid
            GUID1 = DirectCast(BLookUpEditDodavatel.EditValue, tOrganizacia).Oid
            lOrganizacia = Uow.FindObject(Of tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), GUID1))
            lReturn.Organizacia = lOrganizacia
            If lOrganizacia.FakturacnaAdresa IsNot Nothing Then lReturn.FakturacnaAdresa = lReturn.Organizacia.FakturacnaAdresa
            lReturn.ICDPH = lOrganizacia.ICDPH

        Else
            opakovane = "stary"

        End If

        Return lReturn
    End Function
    ''' <summary>
    ''' Builds one tPolFS for the header: "PHM" makes a fuel item priced from field 45 of the line,
    ''' and any other value makes a tax item priced at SumaFa. The quantity is 1, or -1 for a
    ''' negative price, and the rate found is the 0 percent one.
    ''' </summary>
    Private Function VytvorPolozkuCSV(Uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun, pRiadok As String, OasisHlavicka As ObneDor.EcoSun.Data.tDokladPE, PHM_DPH As String, SumaFa As Decimal) As tPolFS
        Dim iCislo = "00"
        'vytvorenie polozky faktury
        Dim SkladKarta As tKarta = Nothing

        Dim strCisloKatalog As String = "."
        Dim TypMernaJ As String = "."
        Dim contiSklad As tSklad
        Dim StrSuma As String = ""
        ' The warehouse with Cislo "00" must exist, since its Cislo is read for both card lookups
        ' below.
        contiSklad = Uow.FindObject(Of ObneDor.EcoSun.Data.tSklad)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}= ? ", "Cislo"), iCislo))
        If contiSklad Is Nothing Then contiSklad = Uow.FindObject(Of ObneDor.EcoSun.Data.tSklad)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}= ? ", "Cislo"), "00"))

        If PHM_DPH = "PHM" Then
            ' Example for a fuel item: field 19 "5" becomes "5,", so the Contains lookup matches a
            ' KatalogoveCislo such as "5,7" but not "50".
            strCisloKatalog = pRiadok.Split(";")(19).Trim & ","
        Else
            strCisloKatalog = pRiadok.Split(";")(1).Trim
            If strCisloKatalog.IsEmpty Then strCisloKatalog = "SK"
        End If

        ' Tax items search with field 1, or "SK" when it is empty; the search is limited to cards
        ' in warehouse "00".
        SkladKarta = Uow.FindObject(Of tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("Contains({0}.{1},?) And ({2}.{3} = ?)", "Katalog", "KatalogoveCislo", "Sklad", "Cislo"), strCisloKatalog, contiSklad.Cislo))

        ' When no card matches, the card whose Katalog.Cislo is "." in the same warehouse is used;
        ' a card of that kind must exist, because the next lines read its Katalog.
        If SkladKarta Is Nothing Then
            strCisloKatalog = "."
            SkladKarta = Uow.FindObject(Of tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("({0}.{1}= ?) And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"), strCisloKatalog, contiSklad.Cislo))
        End If
        Dim Pol As tPolFS
        Pol = New tPolFS(Uow)

        Pol.SetDokladFenrevel(OasisHlavicka)
        Pol.SkladKarta = SkladKarta
        Pol.MJ = SkladKarta.Katalog.MJ

        Pol.DphSadzba = Uow.FindObject(Of tDphSadzba)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), "0"))

        ' vyznamne hodnoty
        Pol.Prijem = 1
        ' For a negative price the quantity becomes -1 and CenaBezDph turns positive; CenaDph
        ' keeps the sign of the price read from field 45.
        Pol.Prijem_mj = 1
        If PHM_DPH = "PHM" Then
            StrSuma = Fw.Base.Retazce.ChrTran(pRiadok.Split(";")(45), ",", "")
            If StrSuma = "" Then StrSuma = "0"
            ' Field 45 goes to ChrTran twice, once to map commas away and once to map dots to
            ' commas, so a text such as "12.50" reaches Convert.ToDecimal as "12,50".
            Pol.CenaBezDph = Convert.ToDecimal(Fw.Base.Retazce.ChrTran(StrSuma, ".", ","))
            Pol.CenaDph = Convert.ToDecimal(Fw.Base.Retazce.ChrTran(StrSuma, ".", ","))
        Else
            Pol.CenaBezDph = SumaFa
            Pol.CenaDph = SumaFa
        End If

        If Pol.CenaBezDph < 0 Then
            Pol.Prijem = Pol.Prijem * -1
            Pol.Prijem_mj = Pol.Prijem * -1
            Pol.CenaBezDph = Pol.CenaBezDph * -1
        End If

        ' The item is matched to a tHS by Nazov, using field 16 with spaces mapped away, or field
        ' 18 when field 16 is empty. With no match tHS "0001" is used, and a match numbered "001"
        ' is also replaced by "0001".
        If PHM_DPH = "PHM" Then
            Dim s As String = Fw.Base.Retazce.ChrTran(pRiadok.Split(";")(16), " ", "")
            If s.IsEmpty Then s = Fw.Base.Retazce.ChrTran(pRiadok.Split(";")(18), " ", "")

            Pol.HsFaPol = Uow.FindObject(Of tHS)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Nazov"), s))
            If Pol.HsFaPol Is Nothing Then
                Pol.HsFaPol = Uow.FindObject(Of tHS)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Cislo"), "0001"))
            Else
                Select Case Pol.HsFaPol.Cislo
                    Case "001"
                        Pol.HsFaPol = Uow.FindObject(Of tHS)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Cislo"), "0001"))
                    Case Else
                End Select
            End If


            ' A fuel item takes its name from the card's catalogue and a note built from fields 5
            ' and 18; a tax item is named "dph".
            Pol.Poznamka = pRiadok.Split(";")(5) & " " & pRiadok.Split(";")(18)
            Pol.Nazov = Pol.SkladKarta.Katalog.Nazov
        Else
            Pol.Poznamka = "dph"
            Pol.Nazov = "dph"
        End If

        ' The item account always comes from the card's UcetNeskladovy, so the card found above
        ' decides where the line is posted.
        Pol.UcetFaPol = SkladKarta.UcetNeskladovy


        Return Pol
    End Function
    ''' <summary>
    ''' Sheet version of VytvorPolozkuCSV reading row iRiadok. An empty column 1 also switches the
    ''' rate to ZakladnaSadzbaDPH and makes CenaDph the net price plus column 49.
    ''' </summary>
    Private Function VytvorPolozkuXLSX(Uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun, lLIst As Worksheet, OasisHlavicka As ObneDor.EcoSun.Data.tDokladPE, PHM_DPH As String, SumaFa As Decimal, iRiadok As Integer) As tPolFS
        Dim iCislo = "00"
        'vytvorenie polozky faktury
        Dim SkladKarta As tKarta = Nothing

        Dim strCisloKatalog As String = "."
        Dim TypMernaJ As String = "."
        Dim contiSklad As tSklad
        Dim strPHM_DPH As String = ""
        Dim strSuma As String = ""
        contiSklad = Uow.FindObject(Of ObneDor.EcoSun.Data.tSklad)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}= ? ", "Cislo"), iCislo))
        If contiSklad Is Nothing Then contiSklad = Uow.FindObject(Of ObneDor.EcoSun.Data.tSklad)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}= ? ", "Cislo"), "00"))

        If PHM_DPH = "PHM" Then
            strCisloKatalog = lLIst.GetCellValue(19, iRiadok).TextValue.Trim & ","
        Else
            strCisloKatalog = lLIst.GetCellValue(1, iRiadok).TextValue.Trim
            If strCisloKatalog.IsEmpty Then strCisloKatalog = "SK"
        End If

        SkladKarta = Uow.FindObject(Of tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("Contains({0}.{1},?) And ({2}.{3} = ?)", "Katalog", "KatalogoveCislo", "Sklad", "Cislo"), strCisloKatalog, contiSklad.Cislo))

        If SkladKarta Is Nothing Then
            strCisloKatalog = "."
            SkladKarta = Uow.FindObject(Of tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("({0}.{1}= ?) And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"), strCisloKatalog, contiSklad.Cislo))
        End If
        Dim Pol As tPolFS
        Pol = New tPolFS(Uow)

        Pol.SetDokladFenrevel(OasisHlavicka)
        Pol.SkladKarta = SkladKarta
        Pol.MJ = SkladKarta.Katalog.MJ

        Pol.DphSadzba = Uow.FindObject(Of tDphSadzba)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), "0"))
        ' Column 1 decides the rate: blank gives the application's base rate and anything else
        ' keeps the 0 percent rate.
        If lLIst.GetCellValue(1, iRiadok).TextValue.Trim = "" Then Pol.DphSadzba = Uow.FindObject(Of tDphSadzba)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), Uow.AplikaciaDataSelneRix.ZakladnaSadzbaDPH))


        ' vyznamne hodnoty
        Pol.Prijem = 1
        Pol.Prijem_mj = 1
        If PHM_DPH = "PHM" Then
            strSuma = Fw.Base.Retazce.ChrTran(lLIst.GetCellValue(45, iRiadok).TextValue, ",", "")
            If strSuma = "" Then strSuma = "0"
            Pol.CenaBezDph = Convert.ToDecimal(Fw.Base.Retazce.ChrTran(strSuma, ".", ","))

            ' Example with blank column 1: column 45 "10.00" and column 49 "2.00" give CenaBezDph
            ' 10.00 and CenaDph 12.00; with column 1 filled, both prices are 10.00.
            If lLIst.GetCellValue(1, iRiadok).TextValue.Trim = "" Then
                strSuma = Fw.Base.Retazce.ChrTran(lLIst.GetCellValue(49, iRiadok).TextValue, ",", "")
                If strSuma = "" Then strSuma = "0"
                Pol.CenaDph = Pol.CenaBezDph + Convert.ToDecimal(Fw.Base.Retazce.ChrTran(strSuma, ".", ","))
            Else
                Pol.CenaDph = Convert.ToDecimal(Fw.Base.Retazce.ChrTran(strSuma, ".", ","))
            End If

        Else
            Pol.CenaBezDph = SumaFa
            Pol.CenaDph = SumaFa
        End If

        If Pol.CenaBezDph < 0 Then
            Pol.Prijem = Pol.Prijem * -1
            Pol.Prijem_mj = Pol.Prijem * -1
            Pol.CenaBezDph = Pol.CenaBezDph * -1
        End If

        ' The tHS matching, note and name rules are the same as in VytvorPolozkuCSV, with the
        ' sheet's columns 16, 18 and 5 in place of the text fields.
        If PHM_DPH = "PHM" Then
            Dim s As String = Fw.Base.Retazce.ChrTran(lLIst.GetCellValue(16, iRiadok).TextValue, " ", "")
            If s.IsEmpty Then s = Fw.Base.Retazce.ChrTran(lLIst.GetCellValue(18, iRiadok).TextValue, " ", "")

            Pol.HsFaPol = Uow.FindObject(Of tHS)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Nazov"), s))
            If Pol.HsFaPol Is Nothing Then
                Pol.HsFaPol = Uow.FindObject(Of tHS)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Cislo"), "0001"))
            Else
                Select Case Pol.HsFaPol.Cislo
                    Case "001"
                        Pol.HsFaPol = Uow.FindObject(Of tHS)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Cislo"), "0001"))
                    Case Else
                End Select
            End If

            Pol.Poznamka = lLIst.GetCellValue(5, iRiadok).TextValue & " " & lLIst.GetCellValue(18, iRiadok).TextValue
            Pol.Nazov = Pol.SkladKarta.Katalog.Nazov
        Else
            Pol.Poznamka = "dph"
            Pol.Nazov = "dph"
        End If

        Pol.UcetFaPol = SkladKarta.UcetNeskladovy

        Return Pol
    End Function
    ''' <summary>
    ''' Builder used by ImportXLSX1. A fuel item's net price comes from column 40 and its tax from
    ''' column 43. A tax item is priced at column 43 and ignores SumaFa. Tag and Balenie are also
    ''' filled, and both prices flip sign for negative amounts.
    ''' </summary>
    Private Function VytvorPolozkuXLSX1(Uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun, lLIst As Worksheet, OasisHlavicka As ObneDor.EcoSun.Data.tDokladPE, PHM_DPH As String, SumaFa As Decimal, iRiadok As Integer) As tPolFS
        Dim iCislo = "00"
        'vytvorenie polozky faktury
        Dim SkladKarta As tKarta = Nothing

        Dim strCisloKatalog As String = "."
        Dim TypMernaJ As String = "."
        Dim contiSklad As tSklad
        Dim strPHM_DPH As String = ""
        Dim strSuma As String = ""
        Dim tt As String = ""
        contiSklad = Uow.FindObject(Of ObneDor.EcoSun.Data.tSklad)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}= ? ", "Cislo"), iCislo))
        If contiSklad Is Nothing Then contiSklad = Uow.FindObject(Of ObneDor.EcoSun.Data.tSklad)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}= ? ", "Cislo"), "00"))

        If PHM_DPH = "PHM" Then
            strCisloKatalog = lLIst.GetCellValue(19, iRiadok).TextValue.Trim & ","
        Else
            ' A tax item uses column 1 as its catalogue search text, falling back to "SK" when the
            ' cell is empty or has no text value.
            If lLIst.GetCellValue(1, iRiadok).TextValue IsNot Nothing Then
                strCisloKatalog = lLIst.GetCellValue(1, iRiadok).TextValue.Trim
                If strCisloKatalog.IsEmpty Then strCisloKatalog = "SK"
            Else
                strCisloKatalog = "SK"
            End If
        End If

        SkladKarta = Uow.FindObject(Of tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("Contains({0}.{1},?) And ({2}.{3} = ?)", "Katalog", "KatalogoveCislo", "Sklad", "Cislo"), strCisloKatalog, contiSklad.Cislo))

        If SkladKarta Is Nothing Then
            strCisloKatalog = "."
            SkladKarta = Uow.FindObject(Of tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("({0}.{1}= ?) And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"), strCisloKatalog, contiSklad.Cislo))
        End If
        Dim Pol As tPolFS
        Pol = New tPolFS(Uow)

        Pol.SetDokladFenrevel(OasisHlavicka)
        Pol.SkladKarta = SkladKarta
        Pol.MJ = SkladKarta.Katalog.MJ

        ' vyznamne hodnoty
        Pol.Prijem = 1
        Pol.Prijem_mj = 1
        If PHM_DPH = "PHM" Then
            ' A text cell in column 40 has its commas mapped away. A numeric cell is turned to
            ' text with ToString and its commas become dots, so the shared dot-to-comma step below
            ' gives one form for Convert.ToDecimal.
            Dim k As String = lLIst.GetCellValue(40, iRiadok).TextValue
            If lLIst.GetCellValue(40, iRiadok).IsText Then
                If k IsNot Nothing Then
                    strSuma = Fw.Base.Retazce.ChrTran(lLIst.GetCellValue(40, iRiadok).TextValue, ",", "")
                End If

            Else
                k = lLIst.GetCellValue(40, iRiadok).ToString
                If k IsNot Nothing Then
                    strSuma = Fw.Base.Retazce.ChrTran(k, ",", ".")
                End If

            End If

            If strSuma = "" Then strSuma = "0"
            Pol.CenaBezDph = Convert.ToDecimal(Fw.Base.Retazce.ChrTran(strSuma, ".", ","))


            ' Column 1 empty or "SK" (any case) marks a domestic row: CenaDph is net price plus
            ' column 43, and the rate depends on the tax. Any other value keeps CenaDph equal to
            ' the net price at the 0 percent rate.
            If lLIst.GetCellValue(1, iRiadok).TextValue Is Nothing Or lLIst.GetCellValue(1, iRiadok).TextValue = "SK" Then
                If lLIst.GetCellValue(43, iRiadok).IsText Then
                    strSuma = Fw.Base.Retazce.ChrTran(lLIst.GetCellValue(43, iRiadok).TextValue, ",", "")
                Else
                    strSuma = Fw.Base.Retazce.ChrTran(lLIst.GetCellValue(43, iRiadok).ToString, ".", ",")
                End If


                If strSuma = "" Then strSuma = "0"
                Pol.CenaDph = Pol.CenaBezDph + Convert.ToDecimal(Fw.Base.Retazce.ChrTran(strSuma, ".", ","))


                ' A zero tax amount in column 43 selects the 0 percent rate; any other amount
                ' selects ZakladnaSadzbaDPH.
                If Convert.ToDecimal(Fw.Base.Retazce.ChrTran(strSuma, ".", ",")) = 0 Then
                    Pol.DphSadzba = Uow.FindObject(Of tDphSadzba)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), "0"))
                Else
                    Pol.DphSadzba = Uow.FindObject(Of tDphSadzba)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), Uow.AplikaciaDataSelneRix.ZakladnaSadzbaDPH))
                End If
            Else
                Pol.CenaDph = Convert.ToDecimal(Fw.Base.Retazce.ChrTran(strSuma, ".", ","))
                Pol.DphSadzba = Uow.FindObject(Of tDphSadzba)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), "0"))
            End If

        Else
            ' A tax item is priced at this row's column 43 amount alone, at the 0 percent rate,
            ' for both prices.
            If lLIst.GetCellValue(43, iRiadok).IsText Then
                strSuma = Fw.Base.Retazce.ChrTran(lLIst.GetCellValue(43, iRiadok).TextValue, ",", "")
            Else
                strSuma = Fw.Base.Retazce.ChrTran(lLIst.GetCellValue(43, iRiadok).ToString, ".", ",")
            End If

            If strSuma = "" Then strSuma = "0"
            Pol.CenaBezDph = Convert.ToDecimal(Fw.Base.Retazce.ChrTran(strSuma, ".", ","))

            Pol.CenaDph = Convert.ToDecimal(Fw.Base.Retazce.ChrTran(strSuma, ".", ","))

            Pol.DphSadzba = Uow.FindObject(Of tDphSadzba)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), "0"))

        End If
        ' Tag records the raw column 43 text and the column 19 value of the row, so an item can be
        ' traced back to its sheet cells.
        Pol.Tag = lLIst.GetCellValue(43, iRiadok).TextValue & ", produkt" & lLIst.GetCellValue(19, iRiadok).TextValue
        ' Column 43 must convert with CDec on every row, for tax and fuel items alike, since
        ' Balenie is always filled from it.
        If lLIst.GetCellValue(43, iRiadok).IsText Then
            Pol.Balenie = CDec(Fw.Base.Retazce.ChrTran(lLIst.GetCellValue(43, iRiadok).TextValue, ".", ","))
        Else
            Pol.Balenie = CDec(Fw.Base.Retazce.ChrTran(lLIst.GetCellValue(43, iRiadok).ToString, ".", ","))
        End If
        ' Unlike the other two item builders, this one also flips CenaDph, so both prices are
        ' positive when the quantity is -1.
        If Pol.CenaBezDph < 0 Then
            Pol.Prijem = Pol.Prijem * -1
            Pol.Prijem_mj = Pol.Prijem * -1
            Pol.CenaBezDph = Pol.CenaBezDph * -1
            Pol.CenaDph = Pol.CenaDph * -1
        End If


        If PHM_DPH = "PHM" Then
            Dim s As String = ""
            ' An empty column 16 gives the search text "aaa" instead of an empty one, so the
            ' column 18 fallback only applies when column 16 holds spaces alone; with no tHS named
            ' "aaa" the item gets tHS "0001".
            If lLIst.GetCellValue(16, iRiadok).TextValue.IsEmpty Then
                s = "aaa"
            Else
                s = Fw.Base.Retazce.ChrTran(lLIst.GetCellValue(16, iRiadok).TextValue, " ", "")
            End If
            If s.IsEmpty Then s = Fw.Base.Retazce.ChrTran(lLIst.GetCellValue(18, iRiadok).TextValue, " ", "")

            Pol.HsFaPol = Uow.FindObject(Of tHS)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Nazov"), s))
            If Pol.HsFaPol Is Nothing Then
                Pol.HsFaPol = Uow.FindObject(Of tHS)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Cislo"), "0001"))
            Else
                Select Case Pol.HsFaPol.Cislo
                    Case "001"
                        Pol.HsFaPol = Uow.FindObject(Of tHS)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Cislo"), "0001"))
                    Case Else
                End Select
            End If
            ' The "shell" prefixes in Poznamka and PoznamkaText set these items apart from items
            ' created elsewhere.
            Pol.Poznamka = "shell " & lLIst.GetCellValue(5, iRiadok).TextValue & " " & lLIst.GetCellValue(18, iRiadok).TextValue
            Pol.Nazov = Pol.SkladKarta.Katalog.Nazov
            Pol.PoznamkaText = "shell polozka"
        Else
            Pol.Poznamka = "shell dph"
            Pol.Nazov = "dph"
            Pol.PoznamkaText = "shell dph"
        End If

        Pol.UcetFaPol = SkladKarta.UcetNeskladovy

        Return Pol
    End Function

    ''' <summary>
    ''' Finds or creates a tKatalog with Cislo iCislo in its own unit of work and always adds a new
    ''' tKartaSkladova for it in contiSklad. It commits, then returns that card loaded into the
    ''' caller's Uow.
    ''' </summary>
    Private Function ZalozKartu(pRiadok As String, Uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun, iCislo As String, contiSklad As ObneDor.EcoSun.Data.tSklad, strMJ As String) As ObneDor.EcoSun.Data.tKarta
        Dim GUID As New Guid
        ' A separate unit of work lets the catalogue and card be committed at once without
        ' committing the caller's pending changes.
        Dim dbUow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(Uow.AplikaciaData)
        Try
            Dim KatalogoveCisloKatalog As ObneDor.EcoSun.Data.tKatalog
            Dim Karta As ObneDor.EcoSun.Data.tKarta
            KatalogoveCisloKatalog = dbUow.FindObject(Of ObneDor.EcoSun.Data.tKatalog)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ? ", "Cislo"), iCislo))
            If KatalogoveCisloKatalog Is Nothing Then
                KatalogoveCisloKatalog = New ObneDor.EcoSun.Data.tKatalog(dbUow)
                KatalogoveCisloKatalog.Cislo = iCislo
                KatalogoveCisloKatalog.Nazov = iCislo
                KatalogoveCisloKatalog.KatalogoveCislo = iCislo

                KatalogoveCisloKatalog.DphSadzba = dbUow.FindObject(Of ObneDor.EcoSun.Data.tDphSadzba)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), Uow.AplikaciaDataSelneRix.ZakladnaSadzbaDPH))
                ' The unit of measure is found by Kod, or created with only Kod set when missing;
                ' it is saved together with the catalogue by the same commit.
                Dim MJ As tMJ = dbUow.FindObject(Of ObneDor.EcoSun.Data.tMJ)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), strMJ))
                If MJ Is Nothing Then
                    MJ = New tMJ(dbUow)
                    MJ.Kod = strMJ
                End If
                KatalogoveCisloKatalog.MJ = MJ
            End If

            Karta = New ObneDor.EcoSun.Data.tKartaSkladova(dbUow)
            Karta.Typ = EcoSun.Data.eTypKarty.Nezaradene
            Karta.Katalog = KatalogoveCisloKatalog
            ' contiSklad belongs to the caller's session, so it is reloaded into dbUow by Oid
            ' before being assigned.
            Karta.Sklad = dbUow.GetObjectByOid(Of ObneDor.EcoSun.Data.tSklad)(contiSklad)
            dbUow.CommitChanges()
            GUID = Karta.Oid

        Finally
            ' Dispose runs even when the commit throws, and the exception then reaches the caller
            ' without a card being returned.
            If Not dbUow Is Nothing Then dbUow.Dispose()
        End Try

        ' Loading by key in Uow gives the caller an object of its own session, which it can
        ' reference from its items.
        Return Uow.GetObjectByKey(Of ObneDor.EcoSun.Data.tKarta)(GUID)

    End Function

    ''' <summary>
    ''' Lets the user pick the import directory, starting from the current path in the editor and
    ''' allowing a new folder to be created.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim Dialog As New FolderBrowserDialog()


        Dialog.RootFolder = Environment.SpecialFolder.MyComputer
        Dialog.ShowNewFolderButton = True
        Dialog.Description = "Adresár pre import"
        Dialog.SelectedPath = BButtonEditAdresar.Text

        If Dialog.ShowDialog() = DialogResult.OK Then
            BButtonEditAdresar.Text = Dialog.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' A successful run shows the summary as information and closes the dialog. Any failed file
    ''' keeps the dialog open and shows the joined messages as an error, even when other files were
    ''' imported.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        Dim lTextNavrat As String = String.Empty

        If Not Validator() Then Exit Sub

        If ImportSpusti(BButtonEditAdresar.Text, lTextNavrat) Then
            Fw.Win.Info.Oznam(lTextNavrat)
            Me.Close()
        Else
            Fw.Win.Info.Zakaz(lTextNavrat)
        End If
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        Dim OpenFileDialog1 As New OpenFileDialog()
        Dim strcestapresuboru As String

        ' With no directory entered the dialog starts in the user's Documents folder, otherwise in
        ' the chosen import directory.
        Dim aktCesta As String = If((Me.BButtonEditAdresar.Text = ""), Fw.Base.Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments), Me.BButtonEditAdresar.Text)

        OpenFileDialog1.InitialDirectory = aktCesta


        OpenFileDialog1.Filter = "CSV súbor (*.csv)|*.csv"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.Multiselect = False

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

            Dim fi As System.IO.FileInfo = Nothing
            Dim poc As Integer = OpenFileDialog1.FileNames.Length
            If poc = 1 Then
                Dim fs As System.IO.Stream
                ' The file is opened once only to test access: if OpenFile throws, the user is
                ' told the file is held open elsewhere and the editor keeps its old text.
                Try
                    fs = OpenFileDialog1.OpenFile()
                Catch
                    fs = Nothing
                End Try
                If fs IsNot Nothing Then
                    strcestapresuboru = OpenFileDialog1.FileName
                    fi = New IO.FileInfo(strcestapresuboru)
                    Me.BButtonEditSubor.Text = fi.Name
                    fs.Close()
                    fs.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If
            End If
        End If


    End Sub

End Class
End Namespace
