' Imports a delivery-receipt EDI file, a text of apostrophe-separated segments tagged UNB, BGM,
' NAD, LIN, QTY, UNT and others, into receipt documents with items, creating missing suppliers and
' EAN codes and linking each receipt to a matching purchase order. The Import button calls
' Validator, then ImportSpusti1, which prepares the "nacitane" backup folder and hands the file to
' ImportCSV. ImportCSV parses the file, commits each receipt, writes a protocol file, opens it and
' moves the source file to the backup folder. The context string set in the constructor decides
' whether parsing runs at all. Option Compare Text makes every string "=" and Select Case
' comparison here case-insensitive, including segment tags and qualifiers.
Option Compare Text

Imports System.IO

Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Form with a directory picker, an EDI file picker, a document-type lookup and a warehouse lookup.
''' Its Import button runs the whole import for one file.
''' </summary>
Public Class ImportIneTXT_LIRA
    Inherits bXtraForm

    ''' <summary>
    ''' Set to the import directory before the protocol is created, so the protocol file is written
    ''' next to the source file.
    ''' </summary>
    Private tempUserDirectory As String
    ''' <summary>
    ''' Caller's context string. "pol" makes ImportCSV skip segment parsing and makes ImportSpusti1
    ''' report files instead of items.
    ''' </summary>
    Private lodkial As String
    Private lObjektImportu As XPObjectObneDor
    ''' <summary>
    ''' Protocol writer, opened per file inside ImportCSV and closed at its end. Every segment
    ''' handler in the parsing loop writes through it.
    ''' </summary>
    Private writerTXT As System.IO.StreamWriter
    ''' <summary>
    ''' Passing False to the constructor leaves the byte order mark out of the protocol file.
    ''' </summary>
    Private utf8WithoutBom As New System.Text.UTF8Encoding(False)
    ''' <summary>
    ''' Default name only. ImportCSV replaces it with a full, timestamped path before opening the
    ''' writer, and the same path is later opened in the shell.
    ''' </summary>
    Private resultFileName As String = "LIRA_protokol.txt"

    Public Sub New()
        ' Volanie metódy InitializeComponent je vyžadované dizajnérom. Nepridávajte k nej ďalší kód.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Inicializácia formulára kvôli použitiu polymorfizmu (pozri bElektronickyObchod01Vymen)
    ''' </summary>
    ''' <param name="lAplikaciaWin"></param>
    ''' <param name="odkial"></param>
    ''' <param name="objektImportu"></param>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal odkial As String, Optional ByVal objektImportu As XPObjectObneDor = Nothing)
        ' Volanie metódy InitializeComponent je vyžadované dizajnérom. Nepridávajte k nej ďalší kód.
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        ' Inicializácia ľubovoľných inicializovaných premenných až po volaní funkcie InitializeComponent()
        lodkial = odkial
        ' Both fields must be set before InitValues runs, so that everything the form holds is
        ' ready when the lookups bind.
        lObjektImportu = objektImportu
        ' The lookups are bound once, at construction. The user's choices are read later, when the
        ' import runs.
        InitValues()

        ' Ikona
        Icon = AplikaciaWin.MainForm.Icon

    End Sub

    ''' <summary>
    ''' Loads the lookup data in its own unit of work. ImportCSV opens a different one, which is why
    ''' it looks the chosen document type and warehouse up again by Oid and Cislo instead of using
    ''' these objects directly.
    ''' </summary>
    Private Sub InitValues()
        Dim lUnitOfWork As New UnitOfWorkEcoSun(AplikaciaData)

        ' Only document types whose movement type has code 100 are offered.
        Dim lCollPlatidla As New XPCollectionSun(lUnitOfWork, GetType(EcoSun.Data.tDokladTyp),
                                                 CriteriaOperator.Parse("TypPohybu.Kod = 100"))
        ' Shows Kod and Nazov, keyed by Oid. ImportCSV casts the EditValue to tDokladTyp, so the
        ' lookup has to yield the object itself.
        BindXpoLookup(BLookUpEditTypDokladu, NameOf(tDokladTyp.Kod), lCollPlatidla, NameOf(XPObjectObneDor.Oid), {NameOf(tDokladTyp.Kod), NameOf(tDokladTyp.Nazov)})

        ' Warehouse lookup displaying Cislo. ImportCSV reads its Text, the warehouse number,
        ' rather than its value.
        BindXpoLookupView(Me.BLookUpEditSklad, NameOf(tSklad.Cislo),
                          DataSpolFun.GetView(Of tSklad)(lUnitOfWork, Nothing, Nothing),
                          NameOf(tSklad.Oid),
                          {NameOf(tSklad.Cislo), NameOf(tSklad.Nazov)}, Nothing, 0, -1, "EditValueObject")


    End Sub


    ''' <summary>
    ''' Checks only the directory field. An empty or wrong file name is caught later, when ImportCSV
    ''' finds that the file does not exist.
    ''' </summary>
    Private Function Validator() As Boolean

        ' IsEmpty here guards the existence check below from an empty path.
        If IsEmpty(BButtonEditAdresar.Text) Then
            Info.Zakaz("Nie je zadaný adresár pre import!")
            BButtonEditAdresar.Select()
            Return False
        End If
        ' The directory must already exist. ImportSpusti1 creates only the backup subfolder
        ' beneath it.
        If Not My.Computer.FileSystem.DirectoryExists(BButtonEditAdresar.Text) Then
            Info.Zakaz("Zadaný adresár neexistuje!")
            BButtonEditAdresar.Select()
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Batch variant: imports every *.edi file at the top level of the directory and backs them up
    ''' to "Zaloha". A failed file does not stop the loop. Its message is collected and the result
    ''' becomes False. Example: with three files of which one fails, the text holds that file's
    ''' error plus "Počet spracovaných súborov: 2", and the function returns False.
    ''' </summary>
    Private Function ImportSpusti(ByVal pAdresar As String, ByRef pTextNavrat As String) As Boolean

        Dim vsetkyOK As Boolean = True
        Dim lTextNavrat As String = String.Empty
        pTextNavrat = String.Empty

        Dim lAdresar = New System.IO.DirectoryInfo(pAdresar)
        Dim lZaloha = New System.IO.DirectoryInfo(System.IO.Path.Combine(lAdresar.FullName, "Zaloha"))

        If Not AdresarKontrola(lAdresar.FullName) Then
            pTextNavrat = $"Adresár ""{lAdresar.FullName}"" neexistuje!"
            Return False
        End If

        If Not AdresarKontrolaVytvor(lZaloha.FullName) Then
            pTextNavrat = $"Nie je možné vytvoriť adresár ""{lZaloha.FullName}""!"
            Return False
        End If

        ' SearchOption.TopDirectoryOnly keeps files already moved into the backup subfolder out of
        ' the list.
        Dim lSuborInArr() As FileInfo = lAdresar.GetFiles("*.edi", SearchOption.TopDirectoryOnly)
        If lSuborInArr.Count = 0 Then
            pTextNavrat = $"Adresár ""{lAdresar.FullName}"" neobsahuje žiadne TXT súbory!"
            Return False
        End If

        Dim lPocetImportov As Integer
        For Each lSuborImport As FileInfo In lSuborInArr
            lTextNavrat = String.Empty
            If Not ImportCSV(lSuborImport, lAdresar, lZaloha, lTextNavrat) Then
                ' Each failure message is followed by CR/LF, so several failures end up on
                ' separate lines.
                pTextNavrat = $"{pTextNavrat}{lTextNavrat}{vbCrLf}"
                vsetkyOK = False
            Else
                lPocetImportov += 1
            End If
        Next

        pTextNavrat = $"{pTextNavrat}{vbCrLf}Počet spracovaných súborov: {lPocetImportov}."
        ' Trims CR/LF from both ends, which removes the blank line left at the start when no file
        ' failed.
        pTextNavrat = pTextNavrat.Trim(vbCrLf.ToCharArray)

        Return vsetkyOK
    End Function

    ''' <summary>
    ''' Import jedného súboru - Katalog, EAN, Karta
    ''' </summary>
    ''' <param name="pSubor"></param>
    ''' <param name="pTextNavrat"></param>
    ''' <returns></returns>
    Private Function ImportSpusti1(ByVal pAdresar As String, ByVal pSubor As String, ByRef pTextNavrat As String) As Boolean

        ' Single-file variant used by the Import button. The counter can only reach 0 or 1.
        Dim vsetkyOK As Boolean = True
        Dim lTextNavrat As String = String.Empty
        pTextNavrat = String.Empty

        ' The file name is only carried through. ImportCSV rebuilds the real path from the
        ' directory and this FileInfo's Name, so the file must lie directly in pAdresar.
        Dim lSubor = New FileInfo(pSubor)
        Dim lAdresar = New System.IO.DirectoryInfo(pAdresar)
        ' Imported files are moved into this subfolder. It is created if it is missing.
        Dim lZaloha = New System.IO.DirectoryInfo(System.IO.Path.Combine(lAdresar.FullName, "nacitane"))

        If Not AdresarKontrola(lAdresar.FullName) Then
            pTextNavrat = $"Adresár ""{lAdresar.FullName}"" neexistuje!"
            Return False
        End If

        If Not AdresarKontrolaVytvor(lZaloha.FullName) Then
            pTextNavrat = $"Nie je možné vytvoriť adresár ""{lZaloha.FullName}""!"
            Return False
        End If

        Dim lPocetImportov As Integer
        lTextNavrat = String.Empty
        If Not ImportCSV(lSubor, lAdresar, lZaloha, lTextNavrat) Then
            pTextNavrat = $"{pTextNavrat}{lTextNavrat}{vbCrLf}"
            vsetkyOK = False
        Else
            lPocetImportov += 1
        End If

        ' In the "pol" context the count is reported as files, otherwise as items. The number is
        ' still 0 or 1 either way.
        If lodkial = "pol" Then
            pTextNavrat = $"{pTextNavrat}{vbCrLf}Počet spracovaných súborov: {lPocetImportov}."
        Else
            pTextNavrat = $"{pTextNavrat}{vbCrLf}Počet spracovaných položiek: {lPocetImportov}."
        End If

        ' Same CR/LF trim as the batch variant, so a successful run shows only the count line.
        pTextNavrat = pTextNavrat.Trim(vbCrLf.ToCharArray)

        Return vsetkyOK
    End Function

    ''' <summary>
    ''' Parses one EDI file and, unless called in the "pol" context, turns it into receipts in one
    ''' unit of work. Each receipt runs from BGM to UNT and is committed at UNT. Afterwards the
    ''' protocol is closed and opened, and the source file is moved to the backup folder. A False
    ''' result means the file was not read, had the wrong structure or could not be moved.
    ''' </summary>
    Private Function ImportCSV(ByVal pSubor As FileInfo, ByVal pAdresar As DirectoryInfo, ByVal pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean

        Dim vsetkyOK As Boolean = True

        Dim lTextNavrat As String = String.Empty
        pTextNavrat = String.Empty

        ' The backup and import paths are both rebuilt from the file name alone, under the backup
        ' and import directories.
        Dim lSuborZaloha As New FileInfo(System.IO.Path.Combine(pZaloha.FullName, pSubor.Name))
        Dim lSuborImport As New FileInfo(System.IO.Path.Combine(pAdresar.FullName, pSubor.Name))

        If Not lSuborImport.Exists Then
            pTextNavrat = $"Súbor ""{lSuborImport.FullName}"" neexistuje!"
            Return False
        End If

        Dim lTextImport As String
        Try
            ' Any read failure is treated as empty content, so both cases give the same message
            ' below.
            lTextImport = FileToStr(lSuborImport.FullName)
        Catch ex As Exception
            lTextImport = String.Empty
        End Try

        If lTextImport.IsEmpty Then
            pTextNavrat = $"Súbor ""{lSuborImport.FullName}"" nie je možné načítať, alebo má nulový obsah!"
            Return False
        End If
        Dim lPocetZaznamov As Integer

        ' Record count for the progress bar only: CR count minus one. A one-line file has no CR
        ' and falls back to apostrophes minus one. Example: 10 CRs give 9. A single line with 25
        ' apostrophes gives 24. A file with neither is rejected.
        lPocetZaznamov = Retazce.PocetVyskytov(lTextImport, vbCr) - 1
        If lPocetZaznamov < 0 Then
            lPocetZaznamov = Retazce.PocetVyskytov(lTextImport, "'") - 1
            If lPocetZaznamov < 0 Then
                pTextNavrat = $"Súbor ""{lSuborImport.FullName}"" neobsahuje zaznamy s oddelovacom ' !"
                Return False
            End If
        End If

        ' The file must start with a UNB or UNA segment. Because of Option Compare Text, "unb"
        ' passes as well.
        If lTextImport.Substring(0, 3) = "UNB" Or lTextImport.Substring(0, 3) = "UNA" Then
        Else
            pTextNavrat = $"Súbor ""{lSuborImport.FullName}"" neobsahuje UNB - štruktúru !"
            Return False
        End If

        ' In the "pol" context no segment is parsed, yet the protocol is still closed and the file
        ' still moved below.
        If lodkial = "pol" Then

        Else
            ' Starts the progress display with the file path as caption and the estimated record
            ' count as total.
            AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, lPocetZaznamov.ToString, -1, True)
            Dim lPocitadlo As Integer

            ' Parser state carried across segments: the current receipt and item, the cards found
            ' by PIA, and the running row number.
            Dim lDoklad As tDokladPE = Nothing
            Dim lPostovyKod As String = ""
            Dim lPolFS As tPolFS = Nothing
            Dim lKarta1 As tKarta = Nothing
            Dim lKarta2 As tKarta = Nothing
            Dim lRiadok As Integer = 1
            ' "ano" means the current BGM named a receipt that already exists. Every later segment
            ' up to the next BGM is then skipped, because BGM is the only place that resets this
            ' flag.
            Dim lPreskoc As String = "nie"
            Dim lDokladOBJFS As tDokladOVPFD = Nothing
            Dim lEANKarty1 As tEANKarty = Nothing
            ' Becomes False as soon as one item's card is not found. Only a BGM for a new receipt
            ' resets it, and UNT then discards the receipt.
            Dim lExistujePolozka As Boolean = True
            Dim lHlavickaSpravy As Boolean

            ' One unit of work serves the whole file. The UNT handler commits it once per receipt.
            Dim uow As New UnitOfWorkEcoSun(AplikaciaData)
            Dim lTypDokladu As tDokladTyp
            ' Uses the chosen document type, fetched again inside this unit of work. With nothing
            ' chosen it falls back to the type with Kod "100-00".
            If BLookUpEditTypDokladu.EditValue IsNot Nothing Then
                lTypDokladu = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Oid)} = ?", CType(BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid))
            Else
                lTypDokladu = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", "100-00"))
            End If

            Dim lSkladDokladu As tSklad
            ' The warehouse is taken from the lookup's displayed number, or "01" when none is
            ' chosen. A later NAD+DP segment may replace it.
            If Not String.IsNullOrEmpty(BLookUpEditSklad.Text) Then
                lSkladDokladu = uow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)}= ? ", BLookUpEditSklad.Text))
            Else
                lSkladDokladu = uow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)}= ? ", "01"))
            End If

            Dim lSkladDokladuOld As tSklad
            lSkladDokladuOld = lSkladDokladu

            Me.tempUserDirectory = pAdresar.FullName
            ' Builds the protocol name from the file name minus its last four characters. Example:
            ' "abc.edi" becomes "LIRA_protokol_abc_" followed by year, two-digit month, day, hour
            ' and minute, then ".txt".
            Me.resultFileName = "LIRA_protokol_" & pSubor.Name.Substring(0, pSubor.Name.Length - 4) & "_" & Now.Year.ToString & "_" & Now.Month.ToString("00") & "_" & Now.Day.ToString("00") & "_" & Now.Hour.ToString("00") & "_" & Now.Minute.ToString("00") & ".txt"
            Me.resultFileName = System.IO.Path.Combine(Me.tempUserDirectory, Me.resultFileName)
            ' The False append flag overwrites any protocol written for the same file within the
            ' same minute.
            writerTXT = My.Computer.FileSystem.OpenTextFileWriter(Me.resultFileName, False, utf8WithoutBom)
            writerTXT.Write("Import prijemiek : " & uow.AplikaciaData.AktualnyUzivatel.LoginMeno)
            writerTXT.WriteLine()
            writerTXT.WriteLine()
            writerTXT.Write("*** Importovaný súbor : " & pSubor.FullName)
            writerTXT.WriteLine()
            ' Segments are split on apostrophes. Line breaks left around each piece are trimmed
            ' off before the tag is examined.
            Dim arrTemp() As String = lTextImport.Split("'"c)
            For Each lZaznamTemp As String In arrTemp
                lZaznamTemp = lZaznamTemp.Trim(vbCrLf.ToCharArray)
                lPocitadlo += 1
                ' The progress caption uses the text before the first ";", which is normally the
                ' whole segment.
                AplikaciaWin.AktualizujProgress($"{(lZaznamTemp.Split(";"c))(0)}: {lPocitadlo}/{lPocetZaznamov}", String.Empty, String.Empty, lPocitadlo)

                ' Pieces of four characters or fewer, such as empty trailing ones, are ignored.
                If lZaznamTemp.Length > 4 Then
                    ' The segment tag is the text before the first "+". For example,
                    ' "QTY+12:5:PCE" gives "QTY".
                    Dim lElementZaznamu As String = lZaznamTemp.Split("+"c)(0)
                    Select Case lElementZaznamu
                        Case "UNA"
                        Case "UNB"

                        Case "UNH"
                            lHlavickaSpravy = False
                        Case "BGM"
                            ' The receipt number is the third "+" field, cut at the first
                            ' ChrW(136) and stripped of "Ë". Example: "BGM+351+12345+9" gives
                            ' "12345". A receipt with that VS_DL already in the database switches
                            ' the parser into skip mode.
                            If uow.FindObject(Of tDokladPE)(CriteriaOperator.Parse($"{NameOf(tDokladPE.VS_DL)}= ? ", Retazce.ChrTran(lZaznamTemp.Split("+"c)(2).Split(ChrW(136))(0), "Ë", ""))) Is Nothing Then
                                lExistujePolozka = True
                                lDoklad = New tDokladPE(uow)
                                lDoklad.Oid = Guid.NewGuid
                                ' DL marks the new document as a receipt with a delivery-note
                                ' number, VS_DL, which the duplicate check above relies on.
                                lDoklad.DL = True
                                lDoklad.VS_DL = lZaznamTemp.Split("+"c)(2).Split(ChrW(136))(0)
                                lDoklad.VS_DL = Retazce.ChrTran(lDoklad.VS_DL, "Ë", "")
                                lDoklad.CisloKV = lDoklad.VS
                                lDoklad.Typ = lTypDokladu
                                lPreskoc = "nie"
                                writerTXT.Write("Spracujem príjemku :" & Retazce.ChrTran(lZaznamTemp.Split("+"c)(2).Split(ChrW(136))(0), "Ë", ""))
                                writerTXT.WriteLine()
                                ' Clears card matches left over from the previous receipt.
                                lKarta1 = Nothing
                                lKarta2 = Nothing
                            Else
                                lPreskoc = "ano"
                                writerTXT.Write("Príjemka existuje VS_DL:" & Retazce.ChrTran(lZaznamTemp.Split("+"c)(2).Split(ChrW(136))(0), "Ë", ""))
                                writerTXT.WriteLine()
                            End If
                        Case "DTM"
                            If lPreskoc = "ano" Then
                                Continue For
                            Else
                                ' The date qualifier is the text before the first ":", and the
                                ' value that follows must be exactly yyyyMMdd. DTM+94 goes to the
                                ' current item, so it must follow a LIN. Any other qualifier
                                ' stamps DatumP with the current time.
                                Select Case lZaznamTemp.Split(":"c)(0)
                                    Case "DTM+137"
                                        lDoklad.DatumV = Date.ParseExact(lZaznamTemp.Split(":"c)(1), "yyyyMMdd", Nothing)
                                    Case "DTM+17"
                                        lDoklad.Datum = Date.ParseExact(lZaznamTemp.Split(":"c)(1), "yyyyMMdd", Nothing)
                                    Case "DTM+11"
                                        lDoklad.DatumSplatnosti = Date.ParseExact(lZaznamTemp.Split(":"c)(1), "yyyyMMdd", Nothing)
                                    Case "DTM+171"
                                        lDoklad.DatumDanPln = Date.ParseExact(lZaznamTemp.Split(":"c)(1), "yyyyMMdd", Nothing)
                                    Case "DTM+94"
                                        lPolFS.Datum1 = Date.ParseExact(lZaznamTemp.Split(":"c)(1), "yyyyMMdd", Nothing)
                                    Case Else
                                        lDoklad.DatumP = Date.Now
                                End Select
                            End If
                        Case "RFF"
                            If lPreskoc = "ano" Then
                                Continue For
                            End If
                            ' RFF+ON gives both VS and CisloOP. UNT later uses CisloOP to find the
                            ' purchase order this receipt belongs to.
                            Select Case lZaznamTemp.Split(":"c)(0)
                                Case "RFF+ON"
                                    lDoklad.VS = lZaznamTemp.Split(":"c)(1).Split(ChrW(136))(0)
                                    lDoklad.CisloOP = lZaznamTemp.Split(":"c)(1).Split(ChrW(136))(0)
                                Case "RFF+DQ" 'neviem čo to je 
                                Case "RFF+VN" 'číslo objednávky
                                    lDoklad.CisloExternejOBJ = lZaznamTemp.Split(":"c)(1).Split(ChrW(136))(0)
                                    lDoklad.CisloExternejOBJ = Retazce.ChrTran(lDoklad.CisloExternejOBJ, "Ë", "")
                                Case "RFF+LO"
                                    lDoklad.Poznamka2 = lZaznamTemp.Split(":"c)(1).Split(ChrW(136))(0)
                                    lDoklad.Poznamka2 = Retazce.ChrTran(lDoklad.Poznamka2, "Ë", "")
                                Case "RFF+LI"
                                    lDoklad.Poznamka = Retazce.Text2Rtf(lZaznamTemp.Split(":"c)(1).Split(ChrW(136))(0))
                                    lDoklad.Poznamka = Retazce.Text2Rtf(Retazce.ChrTran(lDoklad.Poznamka, "Ë", ""))
                            End Select
                        Case "NAD"
                            If lPreskoc = "ano" Then
                                Continue For
                            End If
                            ' The party qualifier is the second "+" field. BY is ignored, SU sets
                            ' the supplier, and DP may switch the warehouse.
                            Select Case lZaznamTemp.Split("+"c)(1)
                                Case "BY"
                                Case "SU"
                                    ' Supplier match is by EAN, the part of the third field before
                                    ' ":". In
                                    ' "NAD+SU+1234567890123::9++Name+Street+City++12345+SK",
                                    ' fields 4, 5 and 6 give name, street and city, field 8 the
                                    ' postcode, and the first two letters of field 9 the country
                                    ' code. A missing supplier is created with these values.
                                    Dim lOrganizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.EAN)}= ?", lZaznamTemp.Split("+"c)(2).Split(":"c)(0)))
                                    If lOrganizacia Is Nothing Then
                                        lOrganizacia = New tOrganizacia(uow)
                                        lOrganizacia.Oid = Guid.NewGuid
                                        lOrganizacia.Nazov = lZaznamTemp.Split("+"c)(4)
                                        lOrganizacia.EAN = lZaznamTemp.Split("+"c)(2).Split(":"c)(0)
                                        lOrganizacia.PravnySubjekt = EnumPravnySubjekt.Fyzický
                                        Dim lAdresa As New tAdresa(uow)
                                        lAdresa.Ulica = lZaznamTemp.Split("+"c)(5)
                                        lAdresa.Mesto = lZaznamTemp.Split("+"c)(6)
                                        lAdresa.PSC = lZaznamTemp.Split("+"c)(8)
                                        lPostovyKod = lZaznamTemp.Split("+"c)(9).Substring(0, 2)
                                        Dim lNewStat As tStat
                                        lNewStat = uow.FindObject(Of tStat)(CriteriaOperator.Parse($"{NameOf(tStat.Skratka2)}= ?", lPostovyKod))
                                        lAdresa.Stat = lNewStat
                                        lOrganizacia.Adresy.Add(lAdresa)
                                        lOrganizacia.FakturacnaAdresa = lAdresa
                                    Else
                                        ' ICDPH is copied only from an existing supplier. A newly
                                        ' created one has none to copy.
                                        lDoklad.ICDPH = lOrganizacia.ICDPH
                                    End If
                                    lDoklad.Organizacia = lOrganizacia
                                    lDoklad.FakturacnaAdresa = lOrganizacia.FakturacnaAdresa
                                Case "DP"
                                    Dim lSkladDokladu1 As tSklad
                                    ' Finds the warehouse whose premises organisation has the
                                    ' delivery party's EAN. If one is found, it replaces the
                                    ' warehouse for all later cards in this file, not just for
                                    ' this receipt.
                                    lSkladDokladu1 = uow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.HS)}.{NameOf(tHS.Prevadzka)}.{NameOf(tOrganizacia.EAN)}= ?", lZaznamTemp.Split("+"c)(2).Split(":"c)(0)))
                                    If lSkladDokladu1 IsNot Nothing Then lSkladDokladu = lSkladDokladu1
                            End Select


                        Case "LIN"
                            If lPreskoc = "ano" Then
                                Continue For
                            End If
                            ' Each LIN starts a new item numbered by the running counter. The item
                            ' is attached to the receipt only when its QTY or GIN segment arrives.
                            lPolFS = New tPolFS(uow)
                            lPolFS.Oid = Guid.NewGuid
                            lPolFS.PoradieRiadku = lRiadok
                            lRiadok += 1

                        Case "PIA"
                            If lPreskoc = "ano" Then
                                Continue For
                            End If
                            ' The qualifier after ":" picks the lookup. For example,
                            ' "PIA+5+ABC123:SA" searches for "ABC123". BP searches Katalog.Cislo,
                            ' and SA searches KatalogoveCislo and then JKPOV, always in the
                            ' current warehouse. If both match, the BP card wins.
                            If lZaznamTemp.Split(":"c)(1).Substring(0, 2) = "BP" Then 'je dodávatelský kOd
                                'hlada kartu podľa čísla karty, alebo jkpov podľa jeho čísla
                                lKarta1 = uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)}= ? and {NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)}= ?", lZaznamTemp.Split("+"c)(2).Split(":"c)(0), lSkladDokladu.Cislo))
                            ElseIf lZaznamTemp.Split(":"c)(1).Substring(0, 2) = "SA" Then ' alebo je zakaznicky kOd
                                lKarta2 = uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.KatalogoveCislo)}= ? and {NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)}= ?", lZaznamTemp.Split("+"c)(2).Split(":"c)(0), lSkladDokladu.Cislo))
                                If lKarta2 Is Nothing Then
                                    lKarta2 = uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.JKPOV)}= ? and {NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)}= ?", lZaznamTemp.Split("+"c)(2).Split(":"c)(0), lSkladDokladu.Cislo))
                                End If
                            End If
                            ' When nothing matches, the item gets the placeholder card with
                            ' catalogue number "." in warehouse "00", and the receipt is marked so
                            ' that UNT discards it.
                            If lKarta1 Is Nothing And lKarta2 Is Nothing Then
                                lKarta1 = uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)}= ? and {NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)}= ?", ".", "00"))
                                lExistujePolozka = False
                                writerTXT.Write("   NENÁJDENÁ POLOŽKA :" & lZaznamTemp.Split("+"c)(2).Split(":"c)(0) & ". Vyhľadajte ručne skladovú kartu a toto číslo zapíšte do JKPOV. Potom import opakujte.")
                                writerTXT.WriteLine()
                            ElseIf lKarta1 Is Nothing And lKarta2 IsNot Nothing Then
                                lKarta1 = lKarta2
                            ElseIf lKarta1 IsNot Nothing And lKarta2 IsNot Nothing Then

                            End If
                            lPolFS.SkladKarta = lKarta1
                            ' The VAT rate is taken from the chosen card, so a card must be set
                            ' before this line.
                            lPolFS.DphSadzba = lKarta1.DphSadzba

                        Case "IMD"
                            If lPreskoc = "ano" Then
                                Continue For
                            End If
                            ' Name built from components 3 and 4 of the fourth field. Example:
                            ' "IMD+F++:::Popis:Doplnok" gives "Popis..Doplnok".
                            lPolFS.Nazov = lZaznamTemp.Split("+"c)(3).Split(":"c)(3) & ".." & lZaznamTemp.Split("+"c)(3).Split(":"c)(4) 'popis

                        Case "QTY"
                            If lPreskoc = "ano" Then
                                Continue For
                            End If
                            ' Only QTY+12 sets the quantity. The "." is replaced by "," because
                            ' Convert.ToDecimal reads the current culture, so "2.5" is parsed as
                            ' 2.5 under a decimal-comma culture. PCE maps to "ks", MTK to "m2",
                            ' and any other unit to "m".
                            Select Case lZaznamTemp.Split(":"c)(0)
                                Case "QTY+12"
                                    lPolFS.Prijem_mj = Convert.ToDecimal(Retazce.ChrTran(lZaznamTemp.Split(":"c)(1), ".", ","))
                                    lPolFS.Prijem = Convert.ToDecimal(Retazce.ChrTran(lZaznamTemp.Split(":"c)(1), ".", ","))
                                    If (lZaznamTemp.Split(":"c))(2).Contains("PCE") Then
                                        lPolFS.MJ = uow.FindObject(Of tMJ)(CriteriaOperator.Parse($"{NameOf(tMJ.Kod)}= ?", "ks"))
                                    ElseIf lZaznamTemp.Split(":"c)(2).Contains("MTK") Then
                                        lPolFS.MJ = uow.FindObject(Of tMJ)(CriteriaOperator.Parse($"{NameOf(tMJ.Kod)}= ?", "m2"))
                                    Else
                                        lPolFS.MJ = uow.FindObject(Of tMJ)(CriteriaOperator.Parse($"{NameOf(tMJ.Kod)}= ?", "m"))
                                    End If
                                Case Else
                            End Select
                            ' Every QTY attaches the current item, whatever its qualifier.
                            lDoklad.Polozky.Add(lPolFS)

                            ' Needs both the card and the unit to be set. The card matches are
                            ' cleared after this, so the next item's PIA starts fresh.
                            writerTXT.Write($"   Sklad:{lPolFS.SkladKarta.Sklad.Cislo} položka:{lPolFS.SkladKarta.Katalog.Cislo} Prijem:{lPolFS.Prijem.ToString("#0.000")} {lPolFS.MJ.Kod} {lPolFS.Nazov}.")
                            writerTXT.WriteLine()
                            lKarta1 = Nothing
                            lKarta2 = Nothing

                        Case "PCI"
                            If lPreskoc = "ano" Then
                                Continue For
                            End If
                            ' Items on the placeholder card only keep the PCI text as a note. For
                            ' real cards, field 2 is registered as an EAN on the card's catalogue,
                            ' unless that EAN already exists anywhere, in which case it is left
                            ' alone and only logged.
                            If lPolFS.SkladKarta.Katalog.Cislo = "." Then
                                lPolFS.PoznamkaText = lZaznamTemp.Split("+"c)(2)
                            Else
                                lEANKarty1 = uow.FindObject(Of tEANKarty)(CriteriaOperator.Parse($"{NameOf(tEANKarty.Ean)}= ? ", lZaznamTemp.Split("+"c)(2)))
                                If lEANKarty1 Is Nothing Then
                                    lEANKarty1 = New tEANKarty(uow)
                                    lEANKarty1.Oid = Guid.NewGuid
                                    lEANKarty1.Ean = lZaznamTemp.Split("+"c)(2)
                                    lEANKarty1.Katalog = lPolFS.SkladKarta.Katalog
                                    writerTXT.Write("   Zapisujem EAN:" & lEANKarty1.Ean & " ku katalogu " & lEANKarty1.Katalog.Cislo & ", polozka dokladu " & lPolFS.Nazov & ".")
                                    writerTXT.WriteLine()
                                Else
                                    writerTXT.Write("   Existuje EAN:" & lEANKarty1.Ean & " na katalogu " & lEANKarty1.Katalog.Cislo & ", nezapisem ku polozke dokladu " & lPolFS.SkladKarta.Katalog.Cislo & " " & lPolFS.Nazov & ".")
                                    writerTXT.WriteLine()
                                End If
                            End If

                        Case "GIN"
                            If lPreskoc = "ano" Then
                                Continue For
                            End If
                            ' Attaches the current item to the receipt, just as QTY does.
                            lDoklad.Polozky.Add(lPolFS)

                        Case "CNT"
                            If lPreskoc = "ano" Then
                                Continue For
                            End If


                        Case "UNT"
                            If lPreskoc = "ano" Then
                                Continue For
                            End If
                            ' A receipt with any unknown item is deleted before commit, so nothing
                            ' of it is saved. The skip flag is cleared, but the unknown-item flag
                            ' stays False until the next new BGM.
                            If lExistujePolozka = False Then
                                writerTXT.Write("Príjemka NEZAPÍSANÁ:" & lDoklad.VS_DL & ", nepoznáme položky. ")
                                writerTXT.WriteLine()
                                writerTXT.WriteLine()
                                lPreskoc = "nie"
                                lDoklad.Delete()
                                Continue For
                            End If
                            ' Recalculates the receipt totals before the first commit. The row
                            ' counter restarts for the next receipt.
                            lDoklad.Prepocet()
                            lRiadok = 1


                            uow.CommitChanges()
                            lKarta1 = Nothing
                            lKarta2 = Nothing
                            ' The purchase order is found by the order number from RFF+ON. Without
                            ' a match the receipt is flagged "Q" and saved as it is.
                            lDokladOBJFS = uow.FindObject(Of tDokladOVPFD)(CriteriaOperator.Parse($"{NameOf(tDokladOVPFD.CisloOBJ)}= ? ", lDoklad.CisloOP))
                            If lDokladOBJFS Is Nothing Then
                                lDoklad.OznacX = "Q"
                                writerTXT.Write("   Objednávka nenájdená:" & lDoklad.CisloOP)
                                writerTXT.WriteLine()
                                uow.CommitChanges()
                            Else
                                writerTXT.Write("   Ku objednávke vystavenej:" & lDokladOBJFS.CisloOBJ.ToString & ", typ :" & lDokladOBJFS.Typ.Kod & ", vystavena :" & lDokladOBJFS.DatumV.ToShortDateString)
                                writerTXT.WriteLine()


                                ' Application logic is switched off while the receipt is retyped
                                ' and linked to the order, then switched back on after the commit.
                                lDoklad.AplikacnaLogikaVypnuta = True

                                ' When the order's type defines a counter type, the receipt takes
                                ' that type instead of the chosen one.
                                If lDokladOBJFS.Typ.ProtiTypObjFa IsNot Nothing Then
                                    lDoklad.Typ = lDokladOBJFS.Typ.ProtiTypObjFa
                                End If
                                lDoklad.OznacX = "L"
                                For Each lPolozkaVykazu As tPolFS In lDoklad.Polozky
                                    If lPolozkaVykazu.SkladKarta?.Katalog IsNot Nothing Then

                                    Else
                                    End If
                                    lPolozkaVykazu.DokladOPF = lDokladOBJFS
                                    ' Each receipt item is linked to the first order item with the
                                    ' same card, provided the receipt item has no link yet. That
                                    ' order item's delivered quantity is then overwritten with the
                                    ' received amount, not added to it.
                                    For Each polOPF As tPolOPF In lDokladOBJFS.Polozky
                                        If polOPF.SkladKarta.Oid = lPolozkaVykazu.SkladKarta.Oid And IsEmpty(lPolozkaVykazu.PolozkaPFOid) Then
                                            lPolozkaVykazu.PolozkaPFOid = polOPF.Oid
                                            lPolozkaVykazu.PolozkaOPF = polOPF.Oid
                                            polOPF.Dodane = lPolozkaVykazu.Prijem
                                            polOPF.Dodane_mj = lPolozkaVykazu.Prijem
                                            writerTXT.Write("   Položka objednávky:" & polOPF.Nazov.Trim & ", objednane " & polOPF.Objednane.ToString("#0.000") & ". Položka príjemky:" & lPolozkaVykazu.Nazov.Trim & ", prijate " & lPolozkaVykazu.Prijem.ToString("#0.000") & ".")
                                            writerTXT.WriteLine()
                                            Exit For
                                        End If
                                    Next
                                Next

                                ' This record joins the receipt to its order and is added to the
                                ' receipt's order collection.
                                Dim lPF_OP As New tDokladOPF2FS(uow)
                                lPF_OP.DokladFS = lDoklad
                                lPF_OP.Objednavka = lDokladOBJFS
                                lDoklad.Objednavky.Add(lPF_OP)


                                Dim lObjednane As Decimal = 0
                                Dim lDodane As Decimal = 0
                                ' Compares total ordered with total delivered over all order
                                ' lines. "V" means equal, "+" means over-delivered, and "-" means
                                ' short. Example: ordered 10 + 5 = 15, delivered 10 + 3 = 13,
                                ' giving "-".
                                For Each lPolozkaykazTemp As tPolOPF In lDokladOBJFS.Polozky
                                    lObjednane = lObjednane + lPolozkaykazTemp.Objednane
                                    lDodane = lDodane + lPolozkaykazTemp.Dodane
                                Next
                                If lObjednane = lDodane Then
                                    lDokladOBJFS.Vybavena = "V"
                                ElseIf lObjednane < lDodane Then
                                    lDokladOBJFS.Vybavena = "+"
                                ElseIf lObjednane > lDodane Then
                                    lDokladOBJFS.Vybavena = "-"
                                End If

                                uow.CommitChanges()
                                lDoklad.AplikacnaLogikaVypnuta = False

                            End If

                            ' Logged for every receipt that reached this point, flagged either "Q"
                            ' or "L".
                            writerTXT.Write("Príjemka zapísaná:" & lDoklad.VS_DL & ", označenie " & lDoklad.OznacX)
                            writerTXT.WriteLine()
                            writerTXT.WriteLine()
                            lPreskoc = "nie"

                        Case Else

                    End Select
                End If
            Next
            ' Ends the progress display started before the loop.
            AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3)

        End If

        ' The closing line goes into the protocol, the writer is closed to flush it, and the file
        ' is then opened with its associated program.
        writerTXT.WriteLine()
        writerTXT.Write("Koniec. Dátum importu " & Now.Date.ToString & ".")
        writerTXT.Close()

        Dim proc = New System.Diagnostics.Process()
        ' UseShellExecute lets the text file itself be started, so the system's default viewer
        ' opens it.
        proc.StartInfo.UseShellExecute = True
        proc.StartInfo.FileName = Me.resultFileName
        proc.Start()


        'presun do zálohy  
        SuborVymaz(lSuborZaloha.FullName)

        Try
            ' A copy already in the backup folder was deleted just before, because MoveTo fails
            ' when the target exists. A failed move is reported, but the receipts are already
            ' committed by then.
            lSuborImport.MoveTo(lSuborZaloha.FullName)
        Catch ex As Exception
            pTextNavrat = $"Súbor ""{lSuborImport.FullName}"" nie je možné presunúť do ""{lSuborZaloha.FullName}""!"
            vsetkyOK = False
        End Try

        Return vsetkyOK

    End Function

    ''' <summary>
    ''' The folder dialog opens at the path typed in the field and writes the chosen folder back
    ''' only on OK.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick

        Dim lFolderDlg = New FolderBrowserDialog
        lFolderDlg.RootFolder = Environment.SpecialFolder.MyComputer
        lFolderDlg.ShowNewFolderButton = True
        lFolderDlg.Description = "Adresár pre import"
        lFolderDlg.SelectedPath = BButtonEditAdresar.Text

        Dim lResult As System.Windows.Forms.DialogResult = lFolderDlg.ShowDialog()

        If lResult = System.Windows.Forms.DialogResult.OK Then
            BButtonEditAdresar.Text = lFolderDlg.SelectedPath
        End If

    End Sub

    ''' <summary>
    ''' Imports the single file named in the file field from the chosen directory. Success shows the
    ''' summary and closes the form. Failure shows the messages and keeps the form open so the user
    ''' can retry.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click

        Dim lTextNavrat As String = String.Empty

        If Not Validator() Then
            Exit Sub
        End If

        If ImportSpusti1(BButtonEditAdresar.Text, BButtonEditSubor.Text, lTextNavrat) Then
            Info.Oznam(lTextNavrat)
            Me.Close()
        Else
            Info.Zakaz(lTextNavrat)
        End If

    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Offers only .edi files, starting in the chosen directory or in Documents. Only the file name
    ''' is stored, so the file must lie in the directory field's folder for the import to find it.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick

        Dim lSrcName As String
        Dim lPath As String

        Dim lFiledlg As New OpenFileDialog()
        ' Set options for the OpenFileDialog control.

        If BButtonEditAdresar.Text <> "" Then
            lPath = BButtonEditAdresar.Text
        Else
            lPath = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        lFiledlg.InitialDirectory = lPath

        lFiledlg.Filter = "EDI súbor (*.edi)|*.edi"
        lFiledlg.FilterIndex = 1
        lFiledlg.RestoreDirectory = True
        lFiledlg.Multiselect = False

        If lFiledlg.ShowDialog() = DialogResult.OK Then

            Dim lSuborTXT As FileInfo = Nothing
            ' Multiselect is off, so after OK the count is 1.
            Dim pocet As Integer = lFiledlg.FileNames.Length()

            If pocet = 1 Then
                Dim lSubor As System.IO.Stream
                Try
                    ' Opening the stream checks that the file can be read. A failure is reported
                    ' as the file being open elsewhere, and the field is left unchanged.
                    lSubor = lFiledlg.OpenFile()
                Catch ex As Exception
                    lSubor = Nothing
                End Try
                If lSubor IsNot Nothing Then
                    lSrcName = lFiledlg.FileName()
                    lSuborTXT = New System.IO.FileInfo(lSrcName)
                    BButtonEditSubor.Text = lSuborTXT.Name
                    lSubor.Close()
                    lSubor.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If

            End If
        End If

    End Sub

End Class
End Namespace
