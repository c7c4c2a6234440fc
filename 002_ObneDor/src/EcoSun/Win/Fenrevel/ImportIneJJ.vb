' Imports semicolon-separated CSV files into accounting documents and moves each processed file
' into a Zaloha subfolder of the chosen folder. The import button validates the folder, then
' ImportSpusti1 checks the folders and passes the picked file to ImportCSV. ImportCSV reads the
' whole file and, depending on the lodkial text given to the constructor, either fills the lines
' of an existing document passed in (VytvorDokladPOL) or turns each data row into its own
' committed issue document with customer, items and a payment line (VytvorDoklad). Rows are split
' on CR, trimmed of CR/LF and split on ';', and columns are addressed only by position. Option
' Compare Text makes every =, <> and Select Case string test below case-insensitive, so "meno"
' passes the header test and "POL" selects the same branch as "pol".
Option Compare Text

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Dialog with a folder box and a file box. It runs a single-file CSV import and reports the result
''' through Info.Oznam or Info.Zakaz. The instance keeps the import mode and the target document for
''' the whole life of the form.
''' </summary>
Public Class ImportIneJJ
    Inherits Fw.Win.bXtraForm

    ''' <summary>
    ''' Mode text chosen by the caller. ImportCSV compares it with "pol" (case-insensitive) to
    ''' decide between filling lObjektImportu and creating one new document per CSV row.
    ''' </summary>
    Private lodkial As String
    ''' <summary>
    ''' Existing document that VytvorDokladPOL fills in "pol" mode. Its Uow is the unit of work that
    ''' receives the new items. It may stay Nothing in the other mode, where it is never read.
    ''' </summary>
    Private lObjektImportu As Fw.Data.XPObjectObneDor


#Region "Konstruktory"
    ''' <summary>
    ''' Parameterless constructor for the designer. It leaves lodkial and lObjektImportu unset, so
    ''' an instance built this way has no import mode.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Runtime constructor. It passes the application object to the base form, then stores the mode
    ''' and the optional target document that ImportCSV and VytvorDokladPOL read later.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal odkial As String, Optional objektImportu As Fw.Data.XPObjectObneDor = Nothing)

        ' This call is required by the designer.
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        lodkial = odkial
        ' Required when odkial is "pol", because VytvorDokladPOL casts this object and reads its
        ' Uow without checking for Nothing.
        lObjektImportu = objektImportu
        ' Reuses the icon of the application's main form, so AplikaciaWin.MainForm must already
        ' exist when this dialog is built.
        Me.Icon = Fw.Win.AplikaciaWin.MainForm.Icon
    End Sub

#End Region 'Konstruktory

#Region "Overridable/MustOverride"


#End Region

#Region "Funkcie/Udalosti"
    ''' <summary>
    ''' Guards the import button. It returns False and moves focus to the folder box when the folder
    ''' text is empty or names no existing directory. The file box is not checked here.
    ''' </summary>
    Private Function Validator() As Boolean
        If Me.BButtonEditAdresar.Text.IsEmpty() Then
            Info.Zakaz("Nie je zadaný adresár pre import!")
            Me.BButtonEditAdresar.Select()
            Return False
        End If

        ' Checks existence through My.Computer.FileSystem on the raw text. ImportSpusti1 repeats
        ' the check with Subory.AdresarKontrola before touching any file.
        If Not My.Computer.FileSystem.DirectoryExists(Me.BButtonEditAdresar.Text) Then
            Info.Zakaz("Zadaný adresár neexistuje!")
            Me.BButtonEditAdresar.Select()
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' Batch variant. It imports every *.csv file directly in pAdresar (subfolders excluded), so
    ''' the moved backups in Zaloha are never picked up again. A failing file does not stop the
    ''' loop: its message is collected, the return value becomes False and the remaining files are
    ''' still processed. pTextNavrat always ends with the count of files that succeeded.
    ''' </summary>
    Private Function ImportSpusti(ByVal pAdresar As String, ByRef pTextNavrat As String) As Boolean
        Dim textImport As String = String.Empty
        Dim mOK As Boolean = True
        pTextNavrat = String.Empty

        Dim adresar As New IO.DirectoryInfo(pAdresar)
        ' The backup folder is always the Zaloha subfolder of the import folder, and it is created
        ' if missing. A failure to create it aborts the run before any file is read.
        Dim adresarZaloha As New IO.DirectoryInfo(IO.Path.Combine(adresar.FullName, "Zaloha"))
        Dim pocetNaimportovanychSuborov As Integer

        'Skontrolujeme, či existuje adresár
        If Fw.Base.Subory.AdresarKontrola(adresar.FullName) = False Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", adresar.FullName)
            Return False
        End If
        'Skontrolujeme, či adresár pre zálohu CSV existuje, ak nie, tak vytvoríme
        If Fw.Base.Subory.AdresarKontrolaVytvor(adresarZaloha.FullName, True) = False Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", adresarZaloha.FullName)
            Return False
        End If

        ' Early exit when the folder has no CSV files, with a message naming the folder and a
        ' False result.
        Dim CSVSubory = adresar.GetFiles("*.csv", IO.SearchOption.TopDirectoryOnly)
        If CSVSubory.Count = 0 Then
            pTextNavrat = String.Format("Adresár ""{0}"" neobsahuje žiadne CSV súbory!", adresar.FullName)
            Return False
        End If

        'Importujeme názvy csv súborov
        For Each csvSubor In CSVSubory
            ' Reset for each file, because ImportCSV overwrites it only with that file's own error
            ' text.
            textImport = String.Empty
            ' Each failure message is appended with a trailing CRLF, so messages from several
            ' files appear one per line above the final count.
            If ImportCSV(csvSubor, adresar, adresarZaloha, textImport) = False Then
                pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, textImport, vbCrLf)
                mOK = False
            Else
                pocetNaimportovanychSuborov += 1
            End If
        Next
        ' Worked example: three files, the first fails with message X, the other two succeed. The
        ' text becomes "X" + CRLF + CRLF + "Počet naimportovaných súborov: 2.". When all succeed,
        ' it starts with a bare CRLF.
        pTextNavrat = String.Format("{0}{1}Počet naimportovaných súborov: {2}.", pTextNavrat, vbCrLf, pocetNaimportovanychSuborov)
        ' Trim removes only leading and trailing CR and LF characters. This strips the CRLF that
        ' starts the all-success text, while blank lines between messages stay.
        pTextNavrat = pTextNavrat.Trim(vbCrLf.ToCharArray)

        ' True only when every file imported and moved without error. The count line is present
        ' either way.
        Return mOK
    End Function
    ''' <summary>
    ''' Single-file variant used by the import button. It repeats the folder and backup checks of
    ''' ImportSpusti, then runs ImportCSV once for pSubor. The text always ends with a count of 0 or
    ''' 1.
    ''' </summary>
    Private Function ImportSpusti1(ByVal pAdresar As String, ByVal pSubor As String, ByRef pTextNavrat As String) As Boolean

        Dim textImport As String = String.Empty
        Dim mOK As Boolean = True
        pTextNavrat = String.Empty

        ' pSubor comes from the file box, which holds only a file name. ImportCSV finds the file
        ' by joining pAdresar with this FileInfo's Name, so the file is read from the chosen
        ' folder.
        Dim filePopis As New IO.FileInfo(pSubor)
        Dim adresar As New IO.DirectoryInfo(pAdresar)
        Dim adresarZaloha As New IO.DirectoryInfo(IO.Path.Combine(adresar.FullName, "Zaloha"))
        Dim pocetNaimportovanychSuborov As Integer

        'Skontrolujeme, či existuje adresár
        If Fw.Base.Subory.AdresarKontrola(adresar.FullName) = False Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", adresar.FullName)
            Return False
        End If
        'Skontrolujeme, či adresár pre zálohu CSV existuje, ak nie, tak vytvoríme
        If Fw.Base.Subory.AdresarKontrolaVytvor(adresarZaloha.FullName, True) = False Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", adresarZaloha.FullName)
            Return False
        End If

        ' Same accumulation and trimming rule as ImportSpusti. Example: success gives "Počet
        ' naimportovaných súborov: 1." after the leading CRLF is trimmed.
        textImport = String.Empty
        If ImportCSV(filePopis, adresar, adresarZaloha, textImport) = False Then
            pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, textImport, vbCrLf)
            mOK = False
        Else
            pocetNaimportovanychSuborov += 1
        End If
        pTextNavrat = String.Format("{0}{1}Počet naimportovaných súborov: {2}.", pTextNavrat, vbCrLf, pocetNaimportovanychSuborov)
        pTextNavrat = pTextNavrat.Trim(vbCrLf.ToCharArray)

        Return mOK
    End Function

    ''' <summary>
    ''' Imports one file. It rebuilds the source path as pAdresar + pSubor.Name, reads the whole
    ''' text, processes it according to lodkial, and finally moves the file into pZaloha under the
    ''' same name. Returns False with a message when the file is missing, empty or unreadable
    ''' (nothing processed), or when the move fails (rows already processed). Exceptions thrown
    ''' while rows are processed are not caught here and leave the file in place.
    ''' </summary>
    Private Function ImportCSV(ByVal pSubor As IO.FileInfo, ByVal pAdresar As IO.DirectoryInfo, ByVal pZaloha As IO.DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        Dim mOK As Boolean = True

        pTextNavrat = String.Empty

        ' Backup target has the same name as the source. A re-import of an equally named file
        ' therefore targets the same backup path.
        Dim suborVZalohe As New IO.FileInfo(IO.Path.Combine(pZaloha.FullName, pSubor.Name))
        Dim CSVSubor As New IO.FileInfo(IO.Path.Combine(pAdresar.FullName, pSubor.Name))

        Dim CSVSuborObsah As String = String.Empty
        Dim pocetRiadkovImport As Integer
        Dim pol As Integer

        'Kontrola či existuje CSVSubor, ak áno tak načítame jeho obsah
        If CSVSubor.Exists = False Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", CSVSubor.FullName)
            Return False
        Else
            'Načítame súbor
            Try
                ' Any read exception is swallowed and turned into empty content, so an unreadable
                ' file and an empty file both get the same "cannot read or zero content" message.
                CSVSuborObsah = Fw.Base.Subory.FileToStr(CSVSubor.FullName)
            Catch ex As Exception
                CSVSuborObsah = String.Empty
            End Try

            If CSVSuborObsah.IsEmpty() Then
                pTextNavrat = String.Format("Súbor ""{0}"" nie je možné načítať, alebo má nulový obsah!", CSVSubor.FullName)
                Return False
            End If
        End If
        ' Counts CR characters and subtracts one for the header. Example: a header plus three data
        ' rows, each ending in CRLF, contains 4 CRs, giving 3. This figure is only used as the
        ' progress total.
        pocetRiadkovImport = Fw.Base.Retazce.PocetVyskytov(CSVSuborObsah, vbCr) - 1

        ' Select Case follows Option Compare Text, so any casing of "pol" takes the first branch.
        ' Every other value, including Nothing, takes the per-row branch.
        Select Case lodkial
            ' In this mode the whole file text becomes items of the single document in
            ' lObjektImportu, and the file name is recorded on that document.
            Case "pol"
                VytvorDokladPOL(CSVSuborObsah, lObjektImportu, pSubor.Name)
            Case Else
                ' Starts the progress display, with the full file path as caption and the expected
                ' row count as text. The loop then reports each row and the final call with -3
                ' ends the sequence.
                Fw.Win.AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, pocetRiadkovImport.ToString, -1, True, False)

                'zoradenie riadkov
                For Each subor As String In CSVSuborObsah.Split(vbCr)
                    ' Splitting on CR leaves the LF of each CRLF at the start of the next piece.
                    ' Trimming CR/LF removes it, and the piece after the final CRLF becomes an
                    ' empty string.
                    subor = subor.Trim(vbCrLf.ToCharArray)
                    pol = pol + 1

                    'aktualizujeme progresbar
                    Fw.Win.AplikaciaWin.AktualizujProgress($"{subor.Split(";")(0)}: {pol}/{pocetRiadkovImport}", String.Empty, String.Empty, pol, False, False)

                    ' A row whose first column is "Meno" is treated as the header and skipped.
                    If subor.Split(";")(0) = "Meno" Then
                    Else
                        If subor <> "" Then
                            ' Rows whose first column is empty (starting with ';') are skipped as
                            ' blank separator rows. The Substring call is safe here because empty
                            ' strings were filtered one line above.
                            If subor.Substring(0, 1) <> ";" Then 'prázdny riadok
                                ' Each accepted row creates and commits its own document in a
                                ' fresh unit of work. Rows committed before a later exception or a
                                ' failed move stay saved.
                                VytvorDoklad(subor)
                            End If
                        End If
                    End If

                Next

                'aktualizujeme progresbar
                Fw.Win.AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
        End Select


        'Súbor presunieme do zálohy
        Fw.Base.Subory.SuborVymaz(suborVZalohe.FullName)

        ' SuborVymaz is called on the backup path just before this. FileInfo.MoveTo throws when a
        ' file already exists at the destination, and any exception from the move is turned into a
        ' False result with a message naming both paths.
        Try
            CSVSubor.MoveTo(suborVZalohe.FullName)
        Catch ex As Exception
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné presunúť do ""{1}""!", CSVSubor.FullName, suborVZalohe.FullName)
            mOK = False
        End Try

        ' A False result here can come only from the move. All earlier failures returned directly.
        Return mOK
    End Function

    ''' <summary>
    ''' Adds one item to pedoklad for every data row of pObsah. Prices and quantities come from
    ''' fixed columns, and the document's currency and kind select which columns are used. Items are
    ''' added to the document's own unit of work and recalculated with Prepocet, but nothing is
    ''' committed here: saving is left to whoever owns pedoklad.Uow.
    ''' </summary>
    Private Sub VytvorDokladPOL(ByVal pObsah As String, ByVal pedoklad As Fw.Data.XPObjectObneDor, suborName As String)
        ' Implicit conversion. pedoklad must be a tDokladFS, or this line throws before any row is
        ' read.
        Dim doklad As EcoSun.Data.tDokladFS = pedoklad
        ' The CSV file name is stored as the original invoice number of the whole document.
        ' Individual items may later get their own number from column 9.
        doklad.CisloPovodnejFA = suborName
        Dim polozka As EcoSun.Data.tPolFS
        Dim uow As EcoSun.Data.UnitOfWorkEcoSun = pedoklad.Uow
        Dim uowSun As Fw.Data.UnitOfWorkSun = pedoklad.Uow
        Dim Karta As EcoSun.Data.tKarta
        Dim cenaDecimal As Decimal
        Dim cenaString As String
        ' Cards are always searched in warehouse "00" in this mode. No per-user setting is read
        ' here, unlike the per-row import.
        Dim sklad As String = "00"
        Dim DoklKod As String
        Dim cisloPovodnejFaAmaz As String = ""
        'načítanie hlavného nazvu
        If TypeOf pedoklad Is EcoSun.Data.tDokladPE Then
            ' A tDokladPE target makes the rows receipts (Prijem). Any other document type makes
            ' them issues (Vydaj).
            DoklKod = "PE"
        Else
            DoklKod = "VE"
        End If
        ' Default kind "7" applies when no header row is seen. The header's column 8 switches it
        ' to "8" for any value other than "Faktura", and this changes which columns hold quantity
        ' and price for receipts.
        Dim DruhDokl As String = "7"
        Dim polCount As Integer
        ' Number of CR-separated pieces minus one. Example: header plus three rows with CRLF
        ' endings gives 5 pieces, so 4. It is only the progress total.
        Dim pocetRiadkov As Integer = pObsah.Split(vbCr).Length - 1

        Dim cennikMeno As EcoSun.Data.tCennik = Nothing
        Dim cennikMenoOrg As EcoSun.Data.tCennikOrganizacia = Nothing
        Dim cennikMenoPol As EcoSun.Data.tCennikPolozka = Nothing
        Dim cennikNakup As EcoSun.Data.tCennik = Nothing
        Dim cennikNakupOrg As EcoSun.Data.tCennikOrganizacia = Nothing
        Dim cennikNakupNakPol As EcoSun.Data.tCennikPolozka = Nothing


        ' Progress is captioned with the file name and the row total. Each item row then reports
        ' column 5 with its running position.
        Fw.Win.AplikaciaWin.AktualizujProgress(suborName, String.Empty, pocetRiadkov.ToString, -1, True, False)

        'vytvorenie hlavičky dokladu
        For Each polozky As String In pObsah.Split(vbCr)
            polozky = polozky.Trim(vbCrLf.ToCharArray)
            If polozky.Split(";")(0) = "Meno" Then
                ' The trimmed piece contains no CR, so the inner Split(vbCr)(0) is the row itself.
                ' Column 8 of the header must exist, or this throws.
                If polozky.Split(vbCr)(0).Split(";")(8) = "Faktura" Then
                    DruhDokl = "7"
                Else
                    DruhDokl = "8"
                End If
            Else
                If polozky <> "" Then 'prázdny riadok
                    ' Rows starting with seven semicolons (first seven columns empty) are skipped.
                    ' Any non-empty row shorter than seven characters makes Substring throw.
                    If polozky.Substring(0, 7) <> ";;;;;;;" Then
                        polCount = polCount + 1

                        'aktualizujeme progresbar
                        Fw.Win.AplikaciaWin.AktualizujProgress($"{polozky.Split(";")(5)}: {polCount}/{pocetRiadkov}", String.Empty, String.Empty, polCount, False, False)

                        ' Each item is created in pedoklad's unit of work and linked to the
                        ' document before the card and prices are set.
                        polozka = New EcoSun.Data.tPolFS(uow)
                        polozka.SetDokladFenrevel(doklad)

                        ' The customer price list is searched only until one is found, then reused
                        ' for every later row. Rows whose first three columns are empty never
                        ' trigger the search.
                        If cennikMenoOrg Is Nothing Then
                            If Not polozky.Substring(0, 3) = ";;;" Then
                                ' Matches a price list link by the document organisation's name,
                                ' with list type "Na_zákazníka" and validity "Platný" or
                                ' "Platný_Od_Do". The same value is bound to both validity
                                ' placeholders.
                                cennikMenoOrg = uow.FindObject(Of EcoSun.Data.tCennikOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                                                                              String.Format("({0}.{1} = ?) And ({2}.{3} = ?) And (({4}.{5} = ?) Or ({6}.{7} = ?) )",
                                                                                              NameOf(EcoSun.Data.tCennikOrganizacia.Organizacia), NameOf(EcoSun.Data.tOrganizacia.Nazov),
                                                                                              NameOf(EcoSun.Data.tCennikOrganizacia.Cennik), NameOf(EcoSun.Data.tCennik.Typ),
                                                                                              NameOf(EcoSun.Data.tCennikOrganizacia.Cennik), NameOf(EcoSun.Data.tCennik.Platnost),
                                                                                              NameOf(EcoSun.Data.tCennikOrganizacia.Cennik), NameOf(EcoSun.Data.tCennik.Platnost)
                                                                                              ),
                                                                                              doklad.Organizacia.Nazov, "Na_zákazníka", "Platný", "Platný_Od_Do"))
                                If cennikMenoOrg IsNot Nothing Then
                                    cennikMeno = cennikMenoOrg.Cennik
                                End If
                            End If
                        End If

                        ' The purchase price list is cached in the same way as the customer one:
                        ' searched until found, skipped for rows starting with ";;;".
                        If cennikNakupOrg Is Nothing Then
                            If Not polozky.Substring(0, 3) = ";;;" Then
                                ' Three queries run in a row and each result replaces the previous
                                ' one. The value kept is from the third query, which matches only
                                ' organisation Oid and type "Nakupny", with no validity condition.
                                cennikNakupOrg = uow.FindObject(Of EcoSun.Data.tCennikOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                                                                              String.Format("({0}.{1} = ?) And ({2}.{3} = ?) And (({4}.{5} = ?) Or ({6}.{7} = ?) )",
                                                                                              NameOf(EcoSun.Data.tCennikOrganizacia.Organizacia), NameOf(EcoSun.Data.tOrganizacia.Nazov),
                                                                                              NameOf(EcoSun.Data.tCennikOrganizacia.Cennik), NameOf(EcoSun.Data.tCennik.Typ),
                                                                                              NameOf(EcoSun.Data.tCennikOrganizacia.Cennik), NameOf(EcoSun.Data.tCennik.Platnost),
                                                                                              NameOf(EcoSun.Data.tCennikOrganizacia.Cennik), NameOf(EcoSun.Data.tCennik.Platnost)
                                                                                              ),
                                                                                              doklad.Organizacia.Nazov, "Nakupny", "Platný", "Platný_Od_Do"))

                                cennikNakupOrg = uow.FindObject(Of EcoSun.Data.tCennikOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                                                                              String.Format("({0}.{1} = ?) And ({2}.{3} = ?) And (({4}.{5} = ?) Or ({6}.{7} = ?) )",
                                                                                              NameOf(EcoSun.Data.tCennikOrganizacia.Organizacia), NameOf(EcoSun.Data.tOrganizacia.Oid),
                                                                                              NameOf(EcoSun.Data.tCennikOrganizacia.Cennik), NameOf(EcoSun.Data.tCennik.Typ),
                                                                                              NameOf(EcoSun.Data.tCennikOrganizacia.Cennik), NameOf(EcoSun.Data.tCennik.Platnost),
                                                                                              NameOf(EcoSun.Data.tCennikOrganizacia.Cennik), NameOf(EcoSun.Data.tCennik.Platnost)
                                                                                              ),
                                                                                              doklad.Organizacia.Oid, "Nakupny", "Platný", "Platný_Od_Do"))


                                cennikNakupOrg = uow.FindObject(Of EcoSun.Data.tCennikOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                                                                              String.Format("({0}.{1} = ?) And ({2}.{3} = ?) ",
                                                                                              NameOf(EcoSun.Data.tCennikOrganizacia.Organizacia), NameOf(EcoSun.Data.tOrganizacia.Oid),
                                                                                              NameOf(EcoSun.Data.tCennikOrganizacia.Cennik), NameOf(EcoSun.Data.tCennik.Typ)),
                                                                                              doklad.Organizacia.Oid, "Nakupny"))

                                ' cennikNakup stays Nothing when no link was found, which disables
                                ' the purchase price override further down.
                                If cennikNakupOrg IsNot Nothing Then
                                    cennikNakup = cennikNakupOrg.Cennik
                                End If
                            End If
                        End If

                        ' Looks for a card in the warehouse whose catalogue number starts with
                        ' column 5. With several matches, FindObject returns one of them, so a
                        ' short code can pick an unexpected card.
                        Karta = uow.FindObject(Of EcoSun.Data.tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                                                      String.Format("StartsWith({0}.{1}, ?) And ({2}.{3} = ?)",
                                                                      NameOf(EcoSun.Data.tKarta.Katalog), NameOf(EcoSun.Data.tKatalog.Cislo),
                                                                      NameOf(EcoSun.Data.tKarta.Sklad), NameOf(EcoSun.Data.tSklad.Cislo)),
                                                                      polozky.Split(";")(5), sklad))

                        ' Unknown codes fall back to the card whose catalogue number is ".". The
                        ' item name then carries the original code from column 5, so it stays
                        ' visible on the document.
                        If Karta Is Nothing Then
                            Karta = uow.FindObject(Of EcoSun.Data.tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                                                      String.Format("{0}.{1} = ? And ({2}.{3} = ?)",
                                                                      NameOf(EcoSun.Data.tKarta.Katalog), NameOf(EcoSun.Data.tKatalog.Cislo),
                                                                      NameOf(EcoSun.Data.tKarta.Sklad), NameOf(EcoSun.Data.tSklad.Cislo)),
                                                                      ".", sklad))
                            polozka.SkladKarta = Karta
                            polozka.Nazov = polozky.Split(";")(5)
                        Else
                            'ak je karta nájdená, tak prirad Karta polozky
                            polozka.SkladKarta = Karta
                        End If

                        ''ak je karta neplatná, uprav názov  tym ,ze pridame Neplatná. + Rukopis
                        If Karta.PlatnostKarty = EcoSun.Data.ePlatnostKarty.PlatnaKarta Then
                        Else
                            ' Any card not marked PlatnaKarta is also replaced by the "." card,
                            ' and its name is prefixed with "Neplatna." followed by the code. This
                            ' check also runs on the "." fallback card itself.
                            Karta = uow.FindObject(Of EcoSun.Data.tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                  String.Format("{0}.{1} = ? And ({2}.{3} = ?)",
                                  NameOf(EcoSun.Data.tKarta.Katalog), NameOf(EcoSun.Data.tKatalog.Cislo),
                                  NameOf(EcoSun.Data.tKarta.Sklad), NameOf(EcoSun.Data.tSklad.Cislo)),
                                  ".", sklad))
                            polozka.SkladKarta = Karta
                            polozka.Nazov = "Neplatna." + polozky.Split(";")(5)
                        End If

                        'pridanie ceny
                        If DoklKod = "VE" Then
                            ' Issue documents take the quantity from column 7. Convert.ToDecimal
                            ' parses with the current culture, and quantities get no dot-to-comma
                            ' swap, unlike the prices below.
                            polozka.Vydaj = Convert.ToDecimal(polozky.Split(";")(7))
                        Else
                            ' For receipts the kind from the header matters. Kind "8" reads the
                            ' quantity from column 8, because column 7 then carries a gross price;
                            ' kind "7" reads column 7.
                            If DruhDokl = "8" Then
                                polozka.Prijem = Convert.ToDecimal(polozky.Split(";")(8))
                            Else
                                polozka.Prijem = Convert.ToDecimal(polozky.Split(";")(7))
                            End If

                        End If

                        ' A document currency other than EUR fills the currency-price fields
                        ' (Cm...). EUR, or no currency at all, fills the home-price fields in the
                        ' Else branch.
                        If doklad.Mena IsNot Nothing AndAlso Not doklad.Mena.KodMeny = "EUR" Then
                            ' Column 6 is the net price. A dot is swapped for a comma through
                            ' ChrTran before parsing, so values such as 12.50 and 12,50 end up as
                            ' the same decimal text.
                            If polozky.Split(";")(6).Contains(".") = True Then
                                cenaString = Fw.Base.Retazce.ChrTran(polozky.Split(";")(6), ".", ",")
                            Else
                                cenaString = polozky.Split(";")(6)
                            End If
                            cenaDecimal = Convert.ToDecimal(cenaString)
                            polozka.CmCenaBezDph = cenaDecimal

                            If DoklKod = "VE" Then
                                If polozka.DphSadzba IsNot Nothing Then
                                    ' Gross = net × (100 + rate) / 100. Example: net 10.00 at 20 %
                                    ' gives 10.00 × 120 / 100 = 12.00.
                                    polozka.CmCenaDph = cenaDecimal * (100 + polozka.DphSadzba.Percento) / 100
                                Else
                                    ' Without an item VAT rate, the catalogue's rate is used, and
                                    ' 20 % when the catalogue has none.
                                    polozka.CmCenaDph = cenaDecimal * (100 + If(Karta.Katalog.DphSadzba Is Nothing, 20, Karta.Katalog.DphSadzba.Percento)) / 100
                                End If
                            Else
                                ' Foreign-currency receipts of kind "8" take the gross price
                                ' directly from column 7. For kind "7" the gross currency price is
                                ' left as the item computes it, since both branches below are
                                ' empty.
                                If DruhDokl = "8" Then
                                    If polozky.Split(";")(7).Contains(".") = True Then
                                        cenaString = Fw.Base.Retazce.ChrTran(polozky.Split(";")(7), ".", ",")
                                    Else
                                        cenaString = polozky.Split(";")(7)
                                    End If
                                    cenaDecimal = Convert.ToDecimal(cenaString)
                                    polozka.CmCenaDph = cenaDecimal
                                Else
                                    If polozka.DphSadzba IsNot Nothing Then
                                    Else
                                    End If
                                End If
                            End If

                        Else
                            ' Same column-6 parsing as the currency branch, but stored as
                            ' CenaBezDph in the home currency.
                            If polozky.Split(";")(6).Contains(".") = True Then
                                cenaString = Fw.Base.Retazce.ChrTran(polozky.Split(";")(6), ".", ",")
                            Else
                                cenaString = polozky.Split(";")(6)
                            End If
                            cenaDecimal = Convert.ToDecimal(cenaString)
                            polozka.CenaBezDph = cenaDecimal

                            If DoklKod = "VE" Then
                                If polozka.DphSadzba IsNot Nothing Then
                                    ' Same gross formula. Example: net 8.50 at 20 % gives 10.20.
                                    polozka.CenaDph = cenaDecimal * (100 + polozka.DphSadzba.Percento) / 100
                                Else
                                    polozka.CenaDph = cenaDecimal * (100 + If(Karta.Katalog.DphSadzba Is Nothing, 20, Karta.Katalog.DphSadzba.Percento)) / 100
                                End If
                                ' When a customer price list was found, its entry for the card's
                                ' catalogue replaces both computed prices. Without an entry, the
                                ' CSV-based prices stay.
                                If cennikMeno IsNot Nothing Then
                                    cennikMenoPol = uow.FindObject(Of EcoSun.Data.tCennikPolozka)(DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                                                        String.Format("({0} = ?) And ({1} = ?)",
                                                                        NameOf(EcoSun.Data.tCennikPolozka.Cennik), NameOf(EcoSun.Data.tCennikPolozka.Katalog)),
                                                                        cennikMeno, Karta.Katalog))
                                    If cennikMenoPol IsNot Nothing Then
                                        polozka.CenaBezDph = cennikMenoPol.CenaBezDph
                                        polozka.CenaDph = cennikMenoPol.CenaDph
                                    End If
                                End If
                                ' Column 9 is read only when the row has exactly ten columns and
                                ' that column is not empty.
                                If polozky.Split(";").Count = 10 Then

                                    If polozky.Split(";")(9).IsEmpty Then
                                    Else
                                        ' The variable lives outside the loop, so a number read
                                        ' here is kept for every following item until another
                                        ' ten-column row supplies a new one.
                                        cisloPovodnejFaAmaz = polozky.Split(";")(9)
                                    End If
                                End If
                            Else
                                ' Home-currency receipts of kind "8" take the gross price straight
                                ' from column 7 and keep the net price from column 6.
                                If DruhDokl = "8" Then
                                    If polozky.Split(";")(7).Contains(".") = True Then
                                        cenaString = Fw.Base.Retazce.ChrTran(polozky.Split(";")(7), ".", ",")
                                    Else
                                        cenaString = polozky.Split(";")(7)
                                    End If
                                    cenaDecimal = Convert.ToDecimal(cenaString)
                                    polozka.CenaDph = cenaDecimal
                                Else
                                    ' Kind "7" receipts compute gross from net with the same rate
                                    ' fallback to the catalogue and then 20 %.
                                    If polozka.DphSadzba IsNot Nothing Then
                                        polozka.CenaDph = cenaDecimal * (100 + polozka.DphSadzba.Percento) / 100
                                    Else
                                        polozka.CenaDph = cenaDecimal * (100 + If(Karta.Katalog.DphSadzba Is Nothing, 20, Karta.Katalog.DphSadzba.Percento)) / 100
                                    End If
                                    ' The purchase price list entry for the card's catalogue, when
                                    ' present, replaces both computed prices.
                                    If cennikNakup IsNot Nothing Then
                                        cennikNakupNakPol = uow.FindObject(Of EcoSun.Data.tCennikPolozka)(DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                                                       String.Format("({0} = ?) And ({1} = ?)",
                                                                       NameOf(EcoSun.Data.tCennikPolozka.Cennik), NameOf(EcoSun.Data.tCennikPolozka.Katalog)),
                                                                       cennikNakup, Karta.Katalog))
                                        If cennikNakupNakPol IsNot Nothing Then
                                            polozka.CenaBezDph = cennikNakupNakPol.CenaBezDph
                                            polozka.CenaDph = cennikNakupNakPol.CenaDph
                                        End If
                                    End If
                                End If

                            End If

                        End If
                        ' Always assigned, possibly as an empty string. Rows in the
                        ' foreign-currency branch get whatever value was read from an earlier
                        ' home-currency issue row.
                        polozka.CisloPovodnejFA = cisloPovodnejFaAmaz

                        ' Items are added in file order. Prepocet after the loop recalculates the
                        ' document from them.
                        doklad.Polozky.Add(polozka)
                    End If
                End If
            End If
        Next
        ' Recalculates totals after all items are added. The progress text reports the full row
        ' total even though nothing is saved in this method.
        doklad.Prepocet()
        Fw.Win.AplikaciaWin.AktualizujProgress($"Ukladám doklad ... {pocetRiadkov}/{pocetRiadkov}", String.Empty, String.Empty, pocetRiadkov, False, False)

        'aktualizujeme progresbar
        Fw.Win.AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

    End Sub

    ''' <summary>
    ''' Builds one document from a whole file in a new unit of work and commits it at the end. The
    ''' second line of the file supplies the customer and the type selector, and every other
    ''' non-blank row becomes an item. Column 8 of that line decides the class: empty gives an issue
    ''' document (tDokladVE), anything else a receipt document (tDokladPE).
    ''' </summary>
    Private Sub VytvorDokladVEPE(ByVal pObsah As String)
        Dim doklad As EcoSun.Data.tDokladFS
        Dim polozka As EcoSun.Data.tPolFS
        Dim uow As EcoSun.Data.UnitOfWorkEcoSun
        Dim Karta As EcoSun.Data.tKarta
        Dim org As EcoSun.Data.tOrganizacia
        Dim adresa As EcoSun.Data.tAdresa
        Dim stat As EcoSun.Data.tStat
        Dim polCenaBezDPH As Decimal
        Dim polCenaDPHstring As String
        Dim nastaveniaOasisUzivatel As EcoSun.Data.tNastaveniaOasisUzivatel
        Dim sklad As String = "00"
        Dim DoklKod As String

        Dim nazov As String
        ' Index 1 is the line after the header. Its leading LF, left by splitting on CR, is
        ' trimmed away here. Index 1 throws if the file has no second line.
        nazov = pObsah.Split(vbCr)(1)
        nazov = nazov.Trim(vbCrLf.ToCharArray)

        ' A private unit of work for this document. Nothing is visible to other sessions until
        ' CommitChanges at the end.
        uow = New EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)

        Dim user As Fw.Data.tUzivatel = AplikaciaData.AktualnyUzivatelFromUnit(uow)
        ' The warehouse comes from the current user's settings record, with "00" when that record
        ' has no warehouse. The settings record itself must exist, since it is dereferenced
        ' directly.
        nastaveniaOasisUzivatel = uow.FindObject(Of EcoSun.Data.tNastaveniaOasisUzivatel)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Uzivatel = ?", user))
        If nastaveniaOasisUzivatel.Sklad Is Nothing Then
            sklad = "00"
        Else
            sklad = nastaveniaOasisUzivatel.Sklad.Cislo
        End If
        ' Reads column 8 from the untrimmed line. This is the same field that later chooses the
        ' document type.
        If pObsah.Split(vbCr)(1).Split(";")(8) = "" Then
            doklad = New EcoSun.Data.tDokladVE(uow)
            DoklKod = "VE"
        Else
            doklad = New EcoSun.Data.tDokladPE(uow)
            DoklKod = "PE"
        End If
        ' A fresh Guid is assigned as Oid right away, so the new document has its key before
        ' anything refers to it.
        doklad.Oid = Guid.NewGuid
        'načítanie hlavného nazvu

        org = uow.FindObject(Of EcoSun.Data.tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tOrganizacia.Nazov)}= ?", nazov.Split(";")(0)))
        ' Customers are matched by exact name only. A match reuses that organisation and its
        ' invoice address unchanged.
        If org IsNot Nothing Then
            doklad.Organizacia = org
            doklad.FakturacnaAdresa = doklad.Organizacia.FakturacnaAdresa
        Else
            org = New EcoSun.Data.tOrganizacia(uow)
            ' IdOrganizacie keeps at most the first 18 characters of the name, while Nazov keeps
            ' the full name.
            If nazov.Split(";")(0).Length > 18 Then
                org.IdOrganizacie = nazov.Split(";")(0).Substring(0, 18)
            Else
                org.IdOrganizacie = nazov.Split(";")(0)
            End If

            org.Nazov = nazov.Split(";")(0)
            adresa = New EcoSun.Data.tAdresa(uow)
            adresa.Ulica = nazov.Split(";")(1)
            adresa.Mesto = nazov.Split(";")(2)
            ' PSC is cut to 8 characters and left-padded with zeros to 8. Example: "811 01" (6
            ' characters) becomes "00811 01". Longer codes lose everything after the 8th
            ' character.
            If nazov.Split(";")(3).Length > 8 Then
                adresa.PSC = nazov.Split(";")(3).Substring(0, 8).PadLeft(8, "0")
            Else
                adresa.PSC = nazov.Split(";")(3).Substring(0, nazov.Split(";")(3).Length).PadLeft(8, "0")
            End If
            adresa.Popis = nazov.Split(";")(4)

            ' Known country names in column 4 map to two-letter codes. Every other name, including
            ' an empty one, falls to "SK".
            Select Case nazov.Split(";")(4).Trim
                Case "Slovensko"
                    stat = uow.FindObject(Of EcoSun.Data.tStat)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "SK"))
                Case "Polsko"
                    stat = uow.FindObject(Of EcoSun.Data.tStat)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "PL"))
                Case "Russia"
                    stat = uow.FindObject(Of EcoSun.Data.tStat)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "RU"))
                Case "Spojené kráľovstvo"
                    stat = uow.FindObject(Of EcoSun.Data.tStat)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "GB"))

                Case Else
                    stat = uow.FindObject(Of EcoSun.Data.tStat)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "SK"))
            End Select

            ' A second "SK" lookup covers a mapped code that has no tStat record.
            If stat Is Nothing Then
                stat = uow.FindObject(Of EcoSun.Data.tStat)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "SK"))
            End If
            adresa.Stat = stat
            org.FakturacnaAdresa = adresa
            org.Adresy.Add(adresa)

        End If
        doklad.Organizacia = org
        doklad.FakturacnaAdresa = org.FakturacnaAdresa

        'doklad typ
        Dim dokladTyp As EcoSun.Data.tDokladTyp

        ' Column 8 selects the document type code by exact (case-insensitive) match. Unmapped
        ' values are tried as a type code themselves.
        Select Case nazov.Split(";")(8).Trim
            Case "1"
                dokladTyp = uow.FindObject(Of EcoSun.Data.tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "100-SK"))
            Case "8"
                dokladTyp = uow.FindObject(Of EcoSun.Data.tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "117-00"))
            Case "08E"
                dokladTyp = uow.FindObject(Of EcoSun.Data.tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "115-00"))
            Case ""
                dokladTyp = uow.FindObject(Of EcoSun.Data.tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "215-00"))
            Case Else
                dokladTyp = uow.FindObject(Of EcoSun.Data.tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", nazov.Split(";")(8).Trim))
        End Select

        ' The type falls back to code "100-00" when neither the mapping nor the raw value finds a
        ' tDokladTyp.
        If dokladTyp Is Nothing Then
            dokladTyp = uow.FindObject(Of EcoSun.Data.tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "100-00"))
        End If
        doklad.Typ = dokladTyp

        ' The document is marked as both invoice (FA) and delivery note (DL).
        doklad.FA = True
        doklad.DL = True


        ' All three dates take the current clock time at import, not any date from the file.
        doklad.Datum = Now()
        doklad.DatumDanPln = Now()
        doklad.DatumV = Now()
        ''polozky doklady
        Dim Poc, PocetVFa, PocetEl As Integer
        ' Number of CR-separated pieces minus one, used only as the progress total.
        Poc = pObsah.Split(vbCr).Length - 1
        Fw.Win.AplikaciaWin.AktualizujProgress($"{org.Nazov}", String.Empty, Poc.ToString, -1, True, False)

        For Each polozky As String In pObsah.Split(vbCr)
            polozky = polozky.Trim(vbCrLf.ToCharArray)
            If polozky.Split(";")(0) = "Meno" Then
            Else
                ' Skips empty rows and rows of exactly nine semicolons. Other blank-looking rows,
                ' for example with a different number of semicolons, are processed as items.
                If polozky <> "" And polozky <> ";;;;;;;;;" Then
                    PocetEl = PocetEl + 1
                    'aktualizujeme progresbar
                    Fw.Win.AplikaciaWin.AktualizujProgress($"{polozky.Split(";")(5)}: {PocetEl}/{Poc}", String.Empty, String.Empty, PocetEl, False, False)

                    polozka = New EcoSun.Data.tPolFS(uow)
                    polozka.SetDokladFenrevel(doklad)
                    ' Card lookup, "." fallback and invalid-card handling work exactly as in
                    ' VytvorDokladPOL, but in the user's warehouse.
                    Karta = uow.FindObject(Of EcoSun.Data.tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                                                   String.Format("StartsWith({0}.{1}, ?) And ({2}.{3} = ?)",
                                                                   NameOf(EcoSun.Data.tKarta.Katalog), NameOf(EcoSun.Data.tKatalog.Cislo),
                                                                   NameOf(EcoSun.Data.tKarta.Sklad), NameOf(EcoSun.Data.tSklad.Cislo)),
                                                                   polozky.Split(";")(5), sklad))
                    If Karta Is Nothing Then
                        Karta = uow.FindObject(Of EcoSun.Data.tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                                               String.Format("{0}.{1} = ? And ({2}.{3} = ?)",
                                                               NameOf(EcoSun.Data.tKarta.Katalog), NameOf(EcoSun.Data.tKatalog.Cislo),
                                                               NameOf(EcoSun.Data.tKarta.Sklad), NameOf(EcoSun.Data.tSklad.Cislo)),
                                                               ".", sklad))
                        polozka.SkladKarta = Karta
                        polozka.Nazov = polozky.Split(";")(5)
                    Else
                        polozka.SkladKarta = Karta

                    End If
                    ''ak je karta neplatná, uprav názov  tym ,ze pridame Neplatná. + Rukopis
                    If Karta.PlatnostKarty = EcoSun.Data.ePlatnostKarty.PlatnaKarta Then
                    Else
                        Karta = uow.FindObject(Of EcoSun.Data.tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                          String.Format("{0}.{1} = ? And ({2}.{3} = ?)",
                                          NameOf(EcoSun.Data.tKarta.Katalog), NameOf(EcoSun.Data.tKatalog.Cislo),
                                          NameOf(EcoSun.Data.tKarta.Sklad), NameOf(EcoSun.Data.tSklad.Cislo)),
                                          ".", sklad))
                        polozka.SkladKarta = Karta
                        polozka.Nazov = "Neplatna." + polozky.Split(";")(5)
                    End If

                    'pridanie ceny
                    If DoklKod = "VE" Then
                        ' Quantity always comes from column 7: issued for VE, received for PE.
                        polozka.Vydaj = Convert.ToDecimal(polozky.Split(";")(7))
                    Else
                        polozka.Prijem = Convert.ToDecimal(polozky.Split(";")(7))
                    End If

                    ' Column 6 is the net price, with a dot swapped for a comma before parsing.
                    If polozky.Split(";")(6).Contains(".") = True Then
                        polCenaDPHstring = Fw.Base.Retazce.ChrTran(polozky.Split(";")(6), ".", ",")
                    Else
                        polCenaDPHstring = polozky.Split(";")(6)
                    End If
                    polCenaBezDPH = Convert.ToDecimal(polCenaDPHstring)
                    polozka.CenaBezDph = polCenaBezDPH
                    If polozka.DphSadzba IsNot Nothing Then
                        ' Gross = net × (100 + rate) / 100, using the item rate, then the
                        ' catalogue rate, then 20 %. Example: 5.00 at 10 % gives 5.50.
                        polozka.CenaDph = polCenaBezDPH * (100 + polozka.DphSadzba.Percento) / 100
                    Else
                        polozka.CenaDph = polCenaBezDPH * (100 + If(Karta.Katalog.DphSadzba Is Nothing, 20, Karta.Katalog.DphSadzba.Percento)) / 100
                    End If

                    doklad.Polozky.Add(polozka)
                End If
            End If
        Next
        doklad.Prepocet()
        Fw.Win.AplikaciaWin.AktualizujProgress($"Ukladám doklad ... {Poc}/{Poc}", String.Empty, String.Empty, Poc, False, False)

        ' Single commit for the whole file. An exception in any row leaves nothing saved from this
        ' document.
        uow.CommitChanges()
        'aktualizujeme progresbar
        Fw.Win.AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
    End Sub

    ''' <summary>
    ''' Turns one CSV row into one committed issue document. The row supplies the customer with
    ''' address and country, the document type, a main item, an optional second item, and the
    ''' account for a payment line. Expected columns: 0 name, 1 street, 2 city, 3 PSC, 4 country, 5
    ''' catalogue code, 6 gross price, 7 second gross amount, 9 quantity, 10 type code. Column 11 is
    ''' read only in 12- or 14-column rows, 12 when a saldo exists, and 13 only in 14-column rows.
    ''' Two commits happen: one for the document, one for the payment line.
    ''' </summary>
    Private Sub VytvorDoklad(ByVal pRiadok As String)
        Dim doklad As EcoSun.Data.tDokladVE
        Dim polozka As EcoSun.Data.tPolFS
        Dim Poc, PocetVFa, PocetEl As Integer
        ' Each row gets its own unit of work, so one row's document is saved independently of the
        ' others.
        Dim uow As New EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)
        Dim Karta As EcoSun.Data.tKarta
        Dim org As EcoSun.Data.tOrganizacia
        Dim adresa As EcoSun.Data.tAdresa
        Dim stat As EcoSun.Data.tStat
        Dim polCenaBezDPH As Decimal
        Dim polCenaDPHstring As String
        Dim nastaveniaOasisUzivatel As EcoSun.Data.tNastaveniaOasisUzivatel
        Dim sklad As String = "00"
        ' Warehouse resolution is the same as in VytvorDokladVEPE: the user's settings warehouse,
        ' or "00" when none is set.
        Dim user As Fw.Data.tUzivatel = AplikaciaData.AktualnyUzivatelFromUnit(uow)
        nastaveniaOasisUzivatel = uow.FindObject(Of EcoSun.Data.tNastaveniaOasisUzivatel)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Uzivatel = ?", user))
        If nastaveniaOasisUzivatel.Sklad Is Nothing Then
            sklad = "00"
        Else
            sklad = nastaveniaOasisUzivatel.Sklad.Cislo
        End If
        ' Always an issue document, unlike the file-level import, which can also create receipts.
        doklad = New EcoSun.Data.tDokladVE(uow)
        doklad.Oid = Guid.NewGuid
        'načítanie hlavného nazvu
        Dim suborSplit() As String
        suborSplit = pRiadok.Split(";")

        ' The main bank account of the own organisation from the global settings. When it is
        ' missing, a message is shown and the row is abandoned before any commit, and ImportCSV
        ' continues with the next row, showing the message again.
        Dim bankaf As EcoSun.Data.tBankovyUcet = uow.AplikaciaDataEcoSun.Nastavenia.Global.VlastnaOrganizacia.HlavnyUcet
        If bankaf Is Nothing Then Info.Zakaz("Nie je zadaný HLAVNÝ bankový účet vlastnej organizácie ...") : Exit Sub
        ' Re-read by key into this unit of work, because XPO persistent objects may only reference
        ' objects loaded in the same session.
        doklad.VlastnyBU = uow.GetObjectByKey(Of EcoSun.Data.tBankovyUcet)(bankaf.Oid)
        ' The city and the postal code below feed the customer lookup together with the name.
        Dim MestoOrg As String = pRiadok.Split(";")(2)
        Dim PSCOrg As String = "gggg"
        ' Codes longer than 10 characters are cut to 10. PadLeft(10) cannot add anything to a
        ' 10-character string, so shorter codes are used exactly as written.
        If pRiadok.Split(";")(3).Length > 10 Then
            PSCOrg = pRiadok.Split(";")(3).Substring(0, 10).PadLeft(10, "0")
        Else
            PSCOrg = pRiadok.Split(";")(3).Substring(0, pRiadok.Split(";")(3).Length)
        End If
        ' A customer matches only when name, invoice-address PSC and invoice-address city are all
        ' equal. The same name with a different address creates a new organisation.
        org = uow.FindObject(Of EcoSun.Data.tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tOrganizacia.Nazov)}= ? and FakturacnaAdresa.PSC=? and FakturacnaAdresa.Mesto=?", pRiadok.Split(";")(0), PSCOrg, MestoOrg))
        If org IsNot Nothing Then
            doklad.Organizacia = org
            doklad.FakturacnaAdresa = doklad.Organizacia.FakturacnaAdresa
            ' Only 12- and 14-column rows carry column 11. An "o" there sets the legal-subject
            ' kind to OsobaPODA, and any other value leaves the kind unchanged.
            If suborSplit.Count = 12 Or suborSplit.Count = 14 Then
                If pRiadok.Split(";")(11) = "o" Or pRiadok.Split(";")(11) = "O" Then org.PravnySubjekt = EcoSun.Data.EnumPravnySubjekt.OsobaPODA

            End If
            ' Country names in German, French, Italian, English and Slovak spellings map to DE, FR
            ' and IT. Other values are tried first as a two-letter code, then as a full country
            ' name.
            Select Case pRiadok.Split(";")(4)
                Case "Nemecko"
                    stat = uow.FindObject(Of EcoSun.Data.tStat)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "DE"))
                Case "Deutschland"
                    stat = uow.FindObject(Of EcoSun.Data.tStat)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "DE"))
                Case "France"
                    stat = uow.FindObject(Of EcoSun.Data.tStat)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "FR"))
                Case "Francia"
                    stat = uow.FindObject(Of EcoSun.Data.tStat)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "FR"))
                Case "Francúzsko"
                    stat = uow.FindObject(Of EcoSun.Data.tStat)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "FR"))
                Case "Italy"
                    stat = uow.FindObject(Of EcoSun.Data.tStat)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "IT"))
                Case "Italia"
                    stat = uow.FindObject(Of EcoSun.Data.tStat)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "IT"))
                Case "Taliansko"
                    stat = uow.FindObject(Of EcoSun.Data.tStat)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "IT"))
                Case Else
                    ' Example: column 4 "AT" matches through Skratka2 directly. A full name such
                    ' as "Rakúsko" falls through to the Stat-name lookup below.
                    stat = uow.FindObject(Of EcoSun.Data.tStat)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", pRiadok.Split(";")(4)))
            End Select
            If stat Is Nothing Then
                stat = uow.FindObject(Of EcoSun.Data.tStat)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tStat.Stat)} = ?", pRiadok.Split(";")(4)))
            End If
            ' For an existing customer, the country on its stored invoice address is overwritten
            ' on every row, and cleared when no country matches.
            If stat Is Nothing Then
                org.FakturacnaAdresa.Stat = Nothing
            Else
                org.FakturacnaAdresa.Stat = stat
            End If
        Else
            ' New customers follow the VytvorDokladVEPE pattern: an 18-character IdOrganizacie and
            ' the full name as Nazov.
            org = New EcoSun.Data.tOrganizacia(uow)
            If pRiadok.Split(";")(0).Length > 18 Then
                org.IdOrganizacie = pRiadok.Split(";")(0).Substring(0, 18)
            Else
                org.IdOrganizacie = pRiadok.Split(";")(0)
            End If

            org.Nazov = pRiadok.Split(";")(0)
            If suborSplit.Count = 12 Or suborSplit.Count = 14 Then
                If pRiadok.Split(";")(11) = "o" Or pRiadok.Split(";")(11) = "O" Then org.PravnySubjekt = EcoSun.Data.EnumPravnySubjekt.OsobaPODA

            End If
            adresa = New EcoSun.Data.tAdresa(uow)
            adresa.Ulica = pRiadok.Split(";")(1)
            adresa.Mesto = pRiadok.Split(";")(2)
            ' A new address stores at most 8 characters of PSC, zero-padded only when cut. Shorter
            ' codes are kept unpadded, unlike in VytvorDokladVEPE.
            If pRiadok.Split(";")(3).Length > 8 Then
                adresa.PSC = pRiadok.Split(";")(3).Substring(0, 8).PadLeft(8, "0")
            Else
                adresa.PSC = pRiadok.Split(";")(3)
            End If
            adresa.Popis = pRiadok.Split(";")(4)

            ' Same country resolution as for an existing customer. Here the result goes on the
            ' newly created address.
            Select Case pRiadok.Split(";")(4)
                Case "Nemecko"
                    stat = uow.FindObject(Of EcoSun.Data.tStat)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "DE"))
                Case "Deutschland"
                    stat = uow.FindObject(Of EcoSun.Data.tStat)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "DE"))
                Case "France"
                    stat = uow.FindObject(Of EcoSun.Data.tStat)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "FR"))
                Case "Francia"
                    stat = uow.FindObject(Of EcoSun.Data.tStat)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "FR"))
                Case "Francúzsko"
                    stat = uow.FindObject(Of EcoSun.Data.tStat)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "FR"))
                Case "Italy"
                    stat = uow.FindObject(Of EcoSun.Data.tStat)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "IT"))
                Case "Italia"
                    stat = uow.FindObject(Of EcoSun.Data.tStat)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "IT"))
                Case "Taliansko"
                    stat = uow.FindObject(Of EcoSun.Data.tStat)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "IT"))
                Case Else
                    stat = uow.FindObject(Of EcoSun.Data.tStat)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", pRiadok.Split(";")(4)))

            End Select
            If stat Is Nothing Then
                stat = uow.FindObject(Of EcoSun.Data.tStat)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tStat.Stat)} = ?", pRiadok.Split(";")(4)))
            End If
            If stat Is Nothing Then
                adresa.Stat = Nothing
            Else
                adresa.Stat = stat
            End If
            org.FakturacnaAdresa = adresa
            org.Adresy.Add(adresa)

        End If
        ' Set again after both branches, so the document always points at the matched or newly
        ' built organisation and its invoice address.
        doklad.Organizacia = org
        doklad.FakturacnaAdresa = org.FakturacnaAdresa

        'doklad typ
        Dim dokladTyp As EcoSun.Data.tDokladTyp
        ' Column 10 chooses the type: three selector values map to country-specific codes, and any
        ' other value is tried as a type code itself, with "200-00" as the final fallback.
        Select Case pRiadok.Split(";")(10).Trim
            Case "11DE"
                dokladTyp = uow.FindObject(Of EcoSun.Data.tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "200-DE"))
            Case "1806"
                dokladTyp = uow.FindObject(Of EcoSun.Data.tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "200-FR"))
            Case "1814"
                dokladTyp = uow.FindObject(Of EcoSun.Data.tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "200-IT"))
            Case Else
                dokladTyp = uow.FindObject(Of EcoSun.Data.tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", pRiadok.Split(";")(10).Trim))
        End Select

        If dokladTyp Is Nothing Then
            dokladTyp = uow.FindObject(Of EcoSun.Data.tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "200-00"))
        End If
        doklad.Typ = dokladTyp

        doklad.FA = True
        doklad.DL = True


        doklad.Datum = Now
        doklad.DatumDanPln = Now()
        doklad.DatumV = Now()
        ' Only 14-column rows carry an external order number, in column 13.
        If suborSplit.Count = 14 Then
            doklad.CisloExternejOBJ = pRiadok.Split(";")(13)
        End If
        ' Main item. Card lookup by the prefix in column 5, then the "." fallback and the
        ' invalid-card replacement, as in the other builders.
        polozka = New EcoSun.Data.tPolFS(uow)
        polozka.SetDokladFenrevel(doklad)
        Karta = uow.FindObject(Of EcoSun.Data.tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                                     String.Format("StartsWith({0}.{1}, ?) And ({2}.{3} = ?)",
                                                                   NameOf(EcoSun.Data.tKarta.Katalog), NameOf(EcoSun.Data.tKatalog.Cislo),
                                                                   NameOf(EcoSun.Data.tKarta.Sklad), NameOf(EcoSun.Data.tSklad.Cislo)),
                                                                   pRiadok.Split(";")(5), sklad))
        If Karta Is Nothing Then
            Karta = uow.FindObject(Of EcoSun.Data.tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                                           String.Format("{0}.{1} = ? And ({2}.{3} = ?)",
                                                           NameOf(EcoSun.Data.tKarta.Katalog), NameOf(EcoSun.Data.tKatalog.Cislo),
                                                           NameOf(EcoSun.Data.tKarta.Sklad), NameOf(EcoSun.Data.tSklad.Cislo)),
                                                           ".", sklad))
            polozka.SkladKarta = Karta
            polozka.Nazov = pRiadok.Split(";")(5)
        Else
            polozka.SkladKarta = Karta
        End If

        ''ak je karta neplatná, uprav názov  tym ,ze pridame Neplatná. + Rukopis
        If Karta.PlatnostKarty = EcoSun.Data.ePlatnostKarty.PlatnaKarta Then
        Else
            Karta = uow.FindObject(Of EcoSun.Data.tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                 String.Format("{0}.{1} = ? And ({2}.{3} = ?)",
                                 NameOf(EcoSun.Data.tKarta.Katalog), NameOf(EcoSun.Data.tKatalog.Cislo),
                                 NameOf(EcoSun.Data.tKarta.Sklad), NameOf(EcoSun.Data.tSklad.Cislo)),
                                 ".", sklad))
            polozka.SkladKarta = Karta
            polozka.Nazov = "Neplatna." + pRiadok.Split(";")(5)
        End If

        ' The document type's base VAT rate, when the type defines one, is given to the main item
        ' before its prices are computed.
        If Not doklad.Typ.DphSadzbaZakladna Is Nothing Then
            polozka.DphSadzba = doklad.Typ.DphSadzbaZakladna
        End If
        ' Quantity issued comes from column 9, parsed with the current culture and without the dot
        ' swap.
        polozka.Vydaj = Convert.ToDecimal(pRiadok.Split(";")(9))

        If pRiadok.Split(";")(6).Contains(".") = True Then
            polCenaDPHstring = Fw.Base.Retazce.ChrTran(pRiadok.Split(";")(6), ".", ",")
        Else
            polCenaDPHstring = pRiadok.Split(";")(6)
        End If
        polCenaBezDPH = Convert.ToDecimal(polCenaDPHstring)
        ' In this row format column 6 is a gross price. It is stored as CenaDph, and the net price
        ' is derived from it.
        polozka.CenaDph = polCenaBezDPH
        If Not polozka.DphSadzba Is Nothing Then
            ' Net = gross × 100 / (100 + rate). Example: 24.00 at 20 % gives 2400 / 120 = 20.00.
            polozka.CenaBezDph = polCenaBezDPH * 100 / (100 + polozka.DphSadzba.Percento)
        Else
            polozka.CenaBezDph = polCenaBezDPH * 100 / (100 + If(Karta.Katalog.DphSadzba Is Nothing, 20, Karta.Katalog.DphSadzba.Percento))
        End If
        doklad.Polozky.Add(polozka)
        ' Column 7 is a second gross amount that may produce an extra item. It is parsed with the
        ' same dot-to-comma swap.
        If pRiadok.Split(";")(7).Contains(".") = True Then
            polCenaDPHstring = Fw.Base.Retazce.ChrTran(pRiadok.Split(";")(7), ".", ",")
        Else
            polCenaDPHstring = pRiadok.Split(";")(7)
        End If
        polCenaBezDPH = Convert.ToDecimal(polCenaDPHstring)
        ' Zero in column 7 adds no second item. Any other value, including a negative one, adds
        ' it.
        If polCenaBezDPH <> 0 Then
            polozka = New EcoSun.Data.tPolFS(uow)
            polozka.SetDokladFenrevel(doklad)
            ' The extra item uses the card whose catalogue number starts with "POSTV", or the "."
            ' card. It gets no invalid-card check and no name override.
            Karta = uow.FindObject(Of EcoSun.Data.tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                                  String.Format("StartsWith({0}.{1}, ?) And ({2}.{3} = ?)",
                                                                NameOf(EcoSun.Data.tKarta.Katalog), NameOf(EcoSun.Data.tKatalog.Cislo),
                                                                NameOf(EcoSun.Data.tKarta.Sklad), NameOf(EcoSun.Data.tSklad.Cislo)),
                                                                "POSTV", sklad))
            If Karta Is Nothing Then
                Karta = uow.FindObject(Of EcoSun.Data.tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                                          String.Format("{0}.{1} = ? And ({2}.{3} = ?)",
                                                          NameOf(EcoSun.Data.tKarta.Katalog), NameOf(EcoSun.Data.tKatalog.Cislo),
                                                          NameOf(EcoSun.Data.tKarta.Sklad), NameOf(EcoSun.Data.tSklad.Cislo)),
                                                          ".", sklad))
            End If
            ' Quantity is fixed at 1, so the whole column-7 amount is the item's gross price.
            polozka.SkladKarta = Karta
            polozka.Vydaj = 1
            polozka.CenaDph = polCenaBezDPH
            ' The document type's base rate is not assigned to this item, so its net price uses
            ' the rate the item already holds, else the catalogue rate, else 20 %.
            If Not polozka.DphSadzba Is Nothing Then
                polozka.CenaBezDph = polCenaBezDPH * 100 / (100 + polozka.DphSadzba.Percento)
            Else
                polozka.CenaBezDph = polCenaBezDPH * 100 / (100 + If(Karta.Katalog.DphSadzba Is Nothing, 20, Karta.Katalog.DphSadzba.Percento))
            End If

            doklad.Polozky.Add(polozka)
        End If
        ' The first commit saves the document and its items. The saldo lookup that follows runs
        ' only after this save.
        doklad.Prepocet()
        uow.CommitChanges()

        Dim saldo As EcoSun.Data.tSaldo
        ' Searches the ledger record whose source Oid is this document and whose table is the full
        ' type name of tDokladVE. When none exists, no payment line is created and the final
        ' commit only repeats the recalculation.
        saldo = uow.FindObject(Of EcoSun.Data.tSaldo)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"({NameOf(EcoSun.Data.tSaldo.OidZdroj)} = ?) And ({NameOf(EcoSun.Data.tSaldo.Tabulka)} = ?)", doklad.Oid, GetType(EcoSun.Data.tDokladVE).FullName))
        If saldo IsNot Nothing Then
            ' A payment line tied to the saldo record. It copies its source, year and table, and
            ' uses the document date.
            Dim saldoPol As New EcoSun.Data.tSaldoPol(uow)
            saldoPol.OidZdroj = saldo.OidZdroj
            saldoPol.Saldo = saldo
            saldoPol.Datum = doklad.Datum
            saldoPol.RokZdroja = saldo.RokZdroja
            saldoPol.Tabulka = saldo.Tabulka
            ' Payment and credit are both set to the prescribed amount, so the line records the
            ' whole document amount as settled.
            saldoPol.Uhrada = saldo.Predpis
            saldoPol.Dal = saldo.Predpis

            ' The document number is taken from the saldo here and replaced by the document's
            ' invoice number further down.
            saldoPol.DruhDokladu = doklad.DruhUctDokladu
            saldoPol.CisloDokladu = saldo.CisloDokladu
            saldoPol.Poznamka = "import Northwind"
            Dim PoznamkaUcet As String = ""
            Dim uzID As EcoSun.Data.tUcetAnalytika

            ' Column 12 chooses the analytic account by its Ucet code, and also a note suffix for
            ' most choices. Matching is case-insensitive. Unlisted values look up Ucet "315" and
            ' add no suffix.
            Select Case pRiadok.Split(";")(12).Trim()
                Case "a"
                    uzID = uow.FindObject(Of EcoSun.Data.tUcetAnalytika)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tUcetAnalytika.Ucet)} = ?", "315100"))
                    PoznamkaUcet = "Amazon"
                Case "e"
                    uzID = uow.FindObject(Of EcoSun.Data.tUcetAnalytika)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tUcetAnalytika.Ucet)} = ?", "315200"))
                    PoznamkaUcet = "eBay"
                Case "c"
                    uzID = uow.FindObject(Of EcoSun.Data.tUcetAnalytika)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tUcetAnalytika.Ucet)} = ?", "315300"))
                    PoznamkaUcet = "Cdiscont"
                Case "k"
                    uzID = uow.FindObject(Of EcoSun.Data.tUcetAnalytika)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tUcetAnalytika.Ucet)} = ?", "315500"))
                    PoznamkaUcet = "Kaufland"
                Case "l"
                    uzID = uow.FindObject(Of EcoSun.Data.tUcetAnalytika)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tUcetAnalytika.Ucet)} = ?", "315400"))
                    PoznamkaUcet = "315400"
                Case "s"
                    uzID = uow.FindObject(Of EcoSun.Data.tUcetAnalytika)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tUcetAnalytika.Ucet)} = ?", "315350"))
                    PoznamkaUcet = "CDON SEK"
                Case "r"
                    uzID = uow.FindObject(Of EcoSun.Data.tUcetAnalytika)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tUcetAnalytika.Ucet)} = ?", "315700"))
                    PoznamkaUcet = "Rakuten"
                Case "fd"
                    uzID = uow.FindObject(Of EcoSun.Data.tUcetAnalytika)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tUcetAnalytika.Ucet)} = ?", "315760"))
                    PoznamkaUcet = "FYNDIQ DKK (AKCENTA)"
                Case "j"
                    uzID = uow.FindObject(Of EcoSun.Data.tUcetAnalytika)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tUcetAnalytika.Ucet)} = ?", "315750"))
                    PoznamkaUcet = "JOOM EUR"
                Case "ff"
                    uzID = uow.FindObject(Of EcoSun.Data.tUcetAnalytika)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tUcetAnalytika.Ucet)} = ?", "315770"))
                    PoznamkaUcet = "FYNDIQ FI EUR"
                Case "fs"
                    uzID = uow.FindObject(Of EcoSun.Data.tUcetAnalytika)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tUcetAnalytika.Ucet)} = ?", "315780"))
                    PoznamkaUcet = "FYNDIQ SE SEK (AKCENTA)"
                Case Else
                    uzID = uow.FindObject(Of EcoSun.Data.tUcetAnalytika)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tUcetAnalytika.Ucet)} = ?", "315"))
            End Select
            ' When no account record matches, Ucet stays unset and the payment line is still
            ' saved.
            If uzID IsNot Nothing Then
                saldoPol.Ucet = uzID
            Else
            End If

            ' Replaces the note set above, adding the suffix chosen with the account.
            saldoPol.Poznamka = "import Northwind " & PoznamkaUcet

            ' The final document number on the payment line is the invoice number from the
            ' committed document.
            saldoPol.CisloDokladu = doklad.CisloFa

        End If
        ' The second commit saves the payment line created after the first commit.
        doklad.Prepocet()
        uow.CommitChanges()
    End Sub

#Region "Button"
    ''' <summary>
    ''' Folder picker for the folder box. It starts at the folder already typed there and writes
    ''' back only when the user confirms.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim dialog As New FolderBrowserDialog
        dialog.RootFolder = Environment.SpecialFolder.MyComputer
        dialog.ShowNewFolderButton = True
        dialog.Description = "Adresár pre import"
        ' An empty or non-existent path here simply opens the dialog at its root.
        dialog.SelectedPath = BButtonEditAdresar.Text
        If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            BButtonEditAdresar.Text = dialog.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Runs the single-file import from the folder box and the file name box. On success it shows
    ''' the summary and closes the form. On failure it shows the collected messages and keeps the
    ''' form open for another attempt.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        Dim textProgress As String = String.Empty

        ' Validator checks only the folder. The file name is passed on as typed or picked.
        If Not Validator() Then Exit Sub
        ' Only one file is imported per click, through ImportSpusti1. The result text also carries
        ' the count line used by the summary.
        If ImportSpusti1(BButtonEditAdresar.Text, BButtonEditSubor.Text, textProgress) Then
            Info.Oznam(textProgress)
            Me.Close()
        Else
            Info.Zakaz(textProgress)
        End If
    End Sub


    ''' <summary>
    ''' Closes without importing, discarding nothing because no import has started.
    ''' </summary>
    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub
#End Region

#End Region

    ''' <summary>
    ''' File picker for the file box. It starts in the folder box's directory, or in My Documents
    ''' when that box is empty, and accepts a single CSV file.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        Dim dialog As New OpenFileDialog

        Dim path As String
        Dim dir As String
        ' Only the starting directory comes from the folder box. Picking a file elsewhere does not
        ' change the folder box, and the import still looks for the chosen name inside the folder
        ' box's directory.
        If BButtonEditAdresar.Text <> "" Then
            dir = BButtonEditAdresar.Text
        Else
            dir = Fw.Base.Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If
        dialog.InitialDirectory = dir
        dialog.Filter = "CSV súbor (*.csv)|*.csv"
        dialog.FilterIndex = 1
        dialog.RestoreDirectory = True
        ' Single selection keeps FileNames at one entry after OK, which is the only case the
        ' Select Case below handles.
        dialog.Multiselect() = False
        If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim pathInfo As IO.FileInfo = Nothing
            Dim pocet As Integer = dialog.FileNames.Length
            Select Case pocet
                Case 1
                    Dim myStream As IO.Stream
                    ' Trial open of the picked file. An exception from OpenFile is taken to mean
                    ' the file is locked, and a message is shown instead of filling the box.
                    Try
                        myStream = dialog.OpenFile
                    Catch
                        myStream = Nothing
                    End Try


                    If Not myStream Is Nothing Then
                        path = dialog.FileName
                        pathInfo = New IO.FileInfo(path)
                        ' Only the bare file name is stored. ImportSpusti1 and ImportCSV later
                        ' join it with the folder box's path.
                        BButtonEditSubor.Text = pathInfo.Name
                        myStream.Close()
                        myStream.Dispose()

                    Else
                        MsgBox("Súbor má niekto otvorený ...")
                    End If
            End Select

        End If

    End Sub


End Class
End Namespace
