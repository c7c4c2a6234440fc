' Imports invoices from a pair of fixed-width text files: a header file and an item file whose
' records are linked by a numeric key in their first eight characters. The import button validates
' the chosen folder, and ImportSpusti1 then passes both file names to ImportTXT. ImportTXT creates
' or updates one tDokladVE per header line through VytvorHlavickuTxtFaktura and attaches that
' document's items through VytvorPolozkuTxtFaktura, which uses ZalozKartu to create missing cards.
' Each document is committed separately, so a failure partway through leaves earlier documents
' saved. Afterwards both files are moved into a Zaloha subfolder of the import folder. Option
' Compare Text makes string comparisons in this file case-insensitive.
Option Compare Text

Imports System.ComponentModel
Imports System.IO
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class ImportIneTxtWelvaTor
    Inherits bXtraForm
    Private lSklad As String
    ''' <summary>
    ''' The caller's origin tag and optional import object are kept from the constructor; the import
    ''' path shown here does not read them.
    ''' </summary>
    Private lodkial As String
    Private lObjektImportu As XPObjectObneDor

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Stores the caller's arguments and fills both lookups before the form is shown, then copies
    ''' the main window's icon.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal odkial As String, Optional ByVal objektImportu As XPObjectObneDor = Nothing)

        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()

        lodkial = odkial
        lObjektImportu = objektImportu
        InitValues()
        Icon = AplikaciaWin.MainForm.Icon
    End Sub

    ''' <summary>
    ''' The unit of work created here stays alive as the data source for both lookup lists; document
    ''' types are limited to those whose movement type has code 200.
    ''' </summary>
    Private Sub InitValues()
        Dim uow As New UnitOfWorkEcoSun(AplikaciaData)
        Dim coll As XPCollectionSun

        ' Sklad
        SpolFun.BindXpoLookupView(BLookUpEditSklad, "Cislo", DataSpolFun.GetView(Of tSklad)(uow, Nothing, Nothing), "Typ!", {"Cislo", "Nazov"}, Nothing, 0, -1, "EditValueObject")

        ' tDokladTyp
        coll = New XPCollectionSun(uow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 200"))
        SpolFun.BindXpoLookup(BLookUpEditTypDokladu, "Kod", coll, "Oid", {"Kod", "Nazov"}, Nothing, 0)
    End Sub


    ''' <summary>
    ''' Returns False after showing a message and focusing the folder editor, so the import never
    ''' starts on an empty or missing folder.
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
    ''' Imports every top-level *.csv file in the folder, passing each file as both the header and
    ''' the item file. Returns True only when every file imported. The message collects one line per
    ''' failed file and ends with the count of imported files. Before any file is touched, it
    ''' requires an organization whose IdOrganizacie matches the configured Oasis setting.
    ''' </summary>
    Private Function ImportSpusti(ByVal pAdresar As String, ByRef pTextNavrat As String) As Boolean
        Dim DirInfo As DirectoryInfo
        Dim DirInfoZaloha As DirectoryInfo
        Dim arrFiles() As FileInfo
        Dim textNavrat As String = String.Empty
        Dim blnError As Boolean = True
        Dim cntPocet As Integer

        pTextNavrat = String.Empty
        DirInfo = New DirectoryInfo(pAdresar)

        DirInfoZaloha = New DirectoryInfo(Path.Combine(DirInfo.FullName, "Zaloha"))
        If Not Subory.AdresarKontrola(DirInfo.FullName) Then
            pTextNavrat = $"Adresár ""{DirInfo.FullName}"" neexistuje!"
            Return False
        End If
        ' The backup folder must exist before any import, because ImportTXT moves finished files
        ' into it.
        If Not Subory.AdresarKontrolaVytvor(DirInfoZaloha.FullName, True) Then
            pTextNavrat = $"Nie je možné vytvoriť adresár ""{DirInfoZaloha.FullName}""!"
            Return False
        End If

        arrFiles = DirInfo.GetFiles("*.csv", SearchOption.TopDirectoryOnly)
        If arrFiles.Count = 0 Then
            pTextNavrat = $"Adresár ""{DirInfo.FullName}"" neobsahuje žiadne CSV súbory!"
            Return False
        End If
        Dim Uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)
        Dim ObsaliaIdOrganizacie As String = Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ObsaliaIdOrganizacie
        Dim tOrganizacia As tOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.IdOrganizacie)}= ? ", ObsaliaIdOrganizacie))
        If tOrganizacia Is Nothing Then
            pTextNavrat = $"Chýba ID dodávateľa: Systém - Nastavenia - Oasis - Zákaznícke nastavenia."
            Return False
        End If
        For Each farrFiles In arrFiles
            textNavrat = String.Empty
            ' A failed file does not stop the loop; its message is appended and the remaining
            ' files are still processed.
            If Not ImportTXT(farrFiles, farrFiles, DirInfo, DirInfoZaloha, textNavrat) Then
                pTextNavrat = $"{pTextNavrat}{textNavrat}{vbCrLf}"
                blnError = False
            Else
                cntPocet += 1
            End If
        Next
        pTextNavrat = $"{pTextNavrat}{vbCrLf}Počet naimportovaných súborov: {cntPocet}."
        ' Trim strips leading and trailing CR and LF characters. With no errors, the text starts
        ' with vbCrLf before the count line, and that prefix is removed, leaving only "Počet
        ' naimportovaných súborov: n.".
        pTextNavrat = pTextNavrat.Trim(vbCrLf.ToCharArray)
        Return blnError
    End Function
    ''' <summary>
    ''' Single-pair variant used by the import button. The file arguments hold only file names from
    ''' the pickers, and ImportTXT uses only their Name parts, combined with pAdresar. The count in
    ''' the message is therefore 0 or 1.
    ''' </summary>
    Private Function ImportSpusti1(ByVal pAdresar As String, pSubor As String, pSuborPol As String, ByRef pTextNavrat As String) As Boolean
        Dim DirInfo As DirectoryInfo
        Dim DirInfoZaloha As DirectoryInfo
        Dim FileInfo As FileInfo
        Dim FileInfoPol As FileInfo
        Dim textNavrat As String = String.Empty
        Dim blnError As Boolean = True
        Dim cntPocet As Integer

        pTextNavrat = String.Empty
        FileInfo = New FileInfo(pSubor)
        FileInfoPol = New FileInfo(pSuborPol)
        DirInfo = New DirectoryInfo(pAdresar)

        DirInfoZaloha = New DirectoryInfo(Path.Combine(DirInfo.FullName, "Zaloha"))
        If Not Subory.AdresarKontrola(DirInfo.FullName) Then
            pTextNavrat = $"Adresár ""{DirInfo.FullName}"" neexistuje!"
            Return False
        End If
        If Not Subory.AdresarKontrolaVytvor(DirInfoZaloha.FullName, True) Then
            pTextNavrat = $"Nie je možné vytvoriť adresár ""{DirInfoZaloha.FullName}""!"
            Return False
        End If


        Dim Uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)

        textNavrat = String.Empty
        If Not ImportTXT(FileInfo, FileInfoPol, DirInfo, DirInfoZaloha, textNavrat) Then
            pTextNavrat = $"{pTextNavrat}{textNavrat}{vbCrLf}"
            blnError = False
        Else
            cntPocet += 1
        End If

        pTextNavrat = $"{pTextNavrat}{vbCrLf}Počet naimportovaných súborov: {cntPocet}."
        pTextNavrat = pTextNavrat.Trim(vbCrLf.ToCharArray)
        Return blnError
    End Function

    ''' <summary>
    ''' Imports one header/item file pair and returns False with a message when a file is missing,
    ''' unreadable or empty, or cannot be moved to backup. Parse errors in the data, such as a
    ''' non-numeric key, a short line or a bad date, are not caught and propagate to the caller.
    ''' </summary>
    Private Function ImportTXT(pSubor As FileInfo, pSuborPol As FileInfo, pAdresar As DirectoryInfo, pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        Dim success As Boolean = True
        Dim FileInfoZaloha As FileInfo
        Dim FileInfoBody As FileInfo
        Dim FileInfoZalohaPol As FileInfo
        Dim FileInfoBodyPol As FileInfo
        Dim obsahCSV As String
        Dim obsahCSVPol As String
        Dim ppoetRec As Integer
        Dim pdatarow As Integer
        Dim poetPolozRec As Integer = 0
        Dim dictNew As New Dictionary(Of Integer, String)
        Dim vetPolRec As Integer = 0


        pTextNavrat = String.Empty

        ' Both source and backup paths are rebuilt from the file name alone, so a file chosen
        ' outside pAdresar is reported as not existing.
        FileInfoZaloha = New FileInfo(Path.Combine(pZaloha.FullName, pSubor.Name))
        FileInfoBody = New FileInfo(Path.Combine(pAdresar.FullName, pSubor.Name))

        FileInfoZalohaPol = New FileInfo(Path.Combine(pZaloha.FullName, pSuborPol.Name))
        FileInfoBodyPol = New FileInfo(Path.Combine(pAdresar.FullName, pSuborPol.Name))

        If Not FileInfoBody.Exists Then
            pTextNavrat = $"Súbor ""{FileInfoBody.FullName}"" neexistuje!"
            Return False
        End If

        If Not FileInfoBodyPol.Exists Then
            pTextNavrat = $"Súbor ""{FileInfoBodyPol.FullName}"" neexistuje!"
            Return False
        End If

        ' The encoding is detected per file, so the header and item files may use different
        ' encodings. A read failure becomes empty content and is reported by the emptiness checks
        ' below.
        Dim encd1 As Text.Encoding = KodoveStranky.ZistiKodovanieSuboru(FileInfoBody.FullName)
        Try
            obsahCSV = Subory.FileToStr(FileInfoBody.FullName, encd1)
        Catch ex As Exception
            obsahCSV = String.Empty
        End Try

        Dim encd2 As Text.Encoding = KodoveStranky.ZistiKodovanieSuboru(FileInfoBodyPol.FullName)
        Try
            obsahCSVPol = Subory.FileToStr(FileInfoBodyPol.FullName, encd2)
        Catch ex As Exception
            obsahCSVPol = String.Empty
        End Try

        ' Maps each item key to the first line of each run of consecutive lines with that key. A
        ' key that reappears after a different key makes Dictionary.Add throw, and a line whose
        ' first eight characters are not numeric makes CInt throw.
        For Each kk In obsahCSVPol.Split(vbLf)
            If kk = "" Then
                Continue For
            End If

            If vetPolRec <> CInt(kk.Substring(0, 8)) Then
                dictNew.Add(CInt(kk.Substring(0, 8)), kk)
            End If

            vetPolRec = CInt(kk.Substring(0, 8))
        Next


        If ExtensionsString.IsEmpty(obsahCSV) Then
            pTextNavrat = $"Súbor ""{FileInfoBody.FullName}"" nie je možné načítať, alebo má nulový obsah!"
            Return False
        End If
        If ExtensionsString.IsEmpty(obsahCSVPol) Then
            pTextNavrat = $"Súbor ""{FileInfoBodyPol.FullName}"" nie je možné načítať, alebo má nulový obsah!"
            Return False
        End If

        ' Counts header records for the progress bar. CRLF files are counted by CR; LF-only files
        ' use the LF count minus one. Example: "A\nB\n" gives 2 LFs, so 1 record.
        ppoetRec = Retazce.PocetVyskytov(obsahCSV, vbCr)
        If ppoetRec = 0 Then
            ppoetRec = Retazce.PocetVyskytov(obsahCSV, vbLf) - 1
        End If

        poetPolozRec = Retazce.PocetVyskytov(obsahCSVPol, vbCr)
        If poetPolozRec = 0 Then
            poetPolozRec = Retazce.PocetVyskytov(obsahCSVPol, vbLf) - 1
        End If


        AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, ppoetRec.ToString, -1, True, False)

        Dim uow As UnitOfWorkEcoSun
        uow = New UnitOfWorkEcoSun(AplikaciaData)

        Dim VE As tDokladVE = Nothing
        Dim vetOID As Integer = 0
        Dim vetOIDPol As Integer = 0
        Dim firstpol As Boolean = False
        ' Splitting on LF leaves the trailing CR on CRLF lines. That CR is counted by the length
        ' check below and lies beyond every fixed field read.
        For Each line As String In obsahCSV.Split(vbLf)

            line = line.Trim(vbLf)
            pdatarow = pdatarow + 1
            If line = "" Then
                Continue For
            End If

            ' The key is parsed before the length check, so even a short non-empty line must start
            ' with eight digits.
            vetOID = CInt(line.Substring(0, 8))
            AplikaciaWin.AktualizujProgress($"{line.Split(";"c)(0)}: {pdatarow}/{ppoetRec}", String.Empty, String.Empty, pdatarow, False, False)

            ' Header lines shorter than 180 characters are skipped without creating a document,
            ' but they still advance the progress counter.
            If line.Length < 180 Then
                Continue For
            End If

            VE = VytvorHlavickuTxtFaktura(line, uow)

            ' Rescans the whole item file for every header. Items matching the header key are
            ' added, and the first non-matching line after a matching run ends the scan, so each
            ' header's items must be contiguous in the item file.
            For Each linePol As String In obsahCSVPol.Split(vbLf)

                linePol = linePol.Trim(vbLf)

                If linePol = "" Then
                    Continue For
                End If

                vetOIDPol = CInt(linePol.Substring(0, 8))

                If vetOID = vetOIDPol Then
                    VytvorPolozkuTxtFaktura(linePol, VE)
                    firstpol = True
                Else
                    If firstpol Then
                        firstpol = False
                        Exit For
                    End If
                End If

            Next
            ' The first recalculation and commit persist the totals. Application logic is then
            ' switched off so the fields below can be overwritten without being recomputed.
            VE.Prepocet()
            uow.CommitChanges()
            VE.AplikacnaLogikaVypnuta = True
            ' A negative total after recalculation marks the document as a credit note.
            If VE.Celkom < 0 Then
                VE.Dobropis = True
            End If

            ' All three identifiers come from the eight-character key. Example: "00012345" gives
            ' CisloFa 12345, VS "00012345" and CisloKV "0000012345".
            VE.CisloFa = CInt(line.Substring(0, 8))
            VE.VS = line.Substring(0, 8)
            VE.CisloKV = $"00{line.Substring(0, 8)}"

            ' The dates use fixed columns: position 213 holds the issue and tax date, and 221
            ' holds the due date, both as yyyyMMdd. ParseExact throws on any other form.
            VE.DatumSplatnosti = DateTime.ParseExact(line.Substring(221, 8), "yyyyMMdd", Nothing)
            VE.Datum = DateTime.ParseExact(line.Substring(213, 8), "yyyyMMdd", Nothing)
            VE.DatumDanPln = DateTime.ParseExact(line.Substring(213, 8), "yyyyMMdd", Nothing)

            VE.DatumSplatnosti = DateTime.ParseExact(line.Substring(221, 8), "yyyyMMdd", Nothing)
            VE.DatumV = DateTime.ParseExact(line.Substring(213, 8), "yyyyMMdd", Nothing)

            ' The receivables account 31110 and cost centre 0001 are fixed for every imported
            ' document. If either is missing, FindObject leaves Nothing assigned.
            Dim ucet As Data.tUcetAnalytika = uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse($"{NameOf(tUcetAnalytika.Ucet)}= ? ", "31110"))
            VE.Ucet = ucet

            Dim HS As Data.tHS = uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}= ? ", "0001"))
            VE.HS = HS

            ' Application logic is switched back on before the final recalculation and second
            ' commit of this document.
            VE.AplikacnaLogikaVypnuta = False

            VE.Prepocet()
            uow.CommitChanges()


        Next
        ' Progress mode -3 closes the progress display once every header line has been processed.
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
        ' Old backup copies are deleted first so MoveTo does not fail on an existing target name.
        Subory.SuborVymaz(FileInfoZaloha.FullName)
        Subory.SuborVymaz(FileInfoZalohaPol.FullName)

        ' A failed move does not undo the already committed documents. If both moves fail, the
        ' second message replaces the first.
        Try
            FileInfoBody.MoveTo(FileInfoZaloha.FullName)
        Catch ex As Exception
            pTextNavrat = $"Súbor ""{FileInfoBody.FullName}"" nie je možné presunúť do ""{FileInfoZaloha.FullName}""!"
            success = False
        End Try
        Try
            FileInfoBodyPol.MoveTo(FileInfoZalohaPol.FullName)
        Catch ex As Exception
            pTextNavrat = $"Súbor ""{FileInfoBodyPol.FullName}"" nie je možné presunúť do ""{FileInfoZalohaPol.FullName}""!"
            success = False
        End Try

        Return success
    End Function

    ''' <summary>
    ''' Header layout by zero-based position: 0-7 key, 8-37 name, 38-67 street, 68-97 city, 128-137
    ''' ICO, 138-152 DIC, 213-220 date, 221-228 due date. An existing document with the same number
    ''' is reused, so a re-import updates it instead of creating a duplicate.
    ''' </summary>
    Private Function VytvorHlavickuTxtFaktura(ria As String, Uow As UnitOfWorkEcoSun) As tDokladVE
        Dim tUzivatel As tUzivatel = AplikaciaData.AktualnyUzivatelFromUnit(Uow)
        Dim VE As tDokladVE = Uow.FindObject(Of tDokladVE)(CriteriaOperator.Parse($"{NameOf(tDokladFS.CisloFa)}= ? ", CInt(ria.Substring(0, 8))))
        If VE Is Nothing Then
            VE = New tDokladVE(Uow)
            VE.CisloFa = CInt(ria.Substring(0, 8))
            VE.Oid = Guid.NewGuid()
        End If

        Dim Organizacia As tOrganizacia

        Dim adresalasy As tAdresa
        ' Spaces are removed only to test which identifier is present.
        Dim strDic = Retazce.ChrTran(ria.Substring(138, 15).Trim, " ", "")
        Dim strIco = Retazce.ChrTran(ria.Substring(128, 10).Trim, " ", "")
        ' The organization is looked up by ICO when present, otherwise by DIC, and only when both
        ' are blank by name. The name and DIC are matched with their raw, space-padded field text.
        If ExtensionsString.IsEmpty(strDic) And ExtensionsString.IsEmpty(strIco) Then
            Organizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.Nazov)}= ? ", ria.Substring(8, 30)))
        ElseIf ExtensionsString.IsEmpty(strIco) Then
            Organizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.DIC)}= ? ", ria.Substring(138, 15)))
        Else
            Organizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.ICO)}= ? ", Retazce.ChrTran(ria.Substring(128, 10).Trim, " ", "")))
        End If

        ' A new organization gets one billing address built from the street and city fields and is
        ' marked as created by the text import.
        If Organizacia Is Nothing Then
            Organizacia = New tOrganizacia(Uow)
            Organizacia.Nazov = ria.Substring(8, 30)
            adresalasy = New tAdresa(Uow)
            adresalasy.Ulica = ria.Substring(38, 30)
            adresalasy.Mesto = ria.Substring(68, 30)
            Organizacia.FakturacnaAdresa = adresalasy
            Organizacia.Adresy.Add(adresalasy)
            Organizacia.DIC = ria.Substring(138, 15)
            Organizacia.ICDPH = If((ria.Substring(138, 15).Trim.Length = 0), "", $"SK{ria.Substring(138, 15)}")
            Organizacia.ICO = Retazce.ChrTran(ria.Substring(128, 10).Trim, " ", "")
            Organizacia.SkratenyNazov = ria.Substring(128, 10)
            Organizacia.EDIFakturacneMiesto = "import TXT"
        End If
        ' IČ DPH is recomputed for existing organizations too, overwriting any stored value: "SK"
        ' is prefixed to the raw DIC field, or it is left empty when that field is blank.
        Organizacia.ICDPH = If((ria.Substring(138, 15).Trim.Length = 0), "", $"SK{ria.Substring(138, 15)}")
        VE.Organizacia = Organizacia
        VE.ICDPH = Organizacia.ICDPH
        VE.FakturacnaAdresa = Organizacia.FakturacnaAdresa
        VE.Datum = DateTime.ParseExact(ria.Substring(213, 8), "yyyyMMdd", Nothing)
        VE.DatumDanPln = DateTime.ParseExact(ria.Substring(213, 8), "yyyyMMdd", Nothing)
        VE.DatumSplatnosti = DateTime.ParseExact(ria.Substring(221, 8), "yyyyMMdd", Nothing)

        VE.DatumV = DateTime.ParseExact(ria.Substring(213, 8), "yyyyMMdd", Nothing)
        ' TryCast gives Nothing when the editor value is not a tDokladTyp object. When the Oid
        ' lookup then finds no type, the type with Kod "200-00" is used.
        Dim VybranyTyp As tDokladTyp = TryCast(BLookUpEditTypDokladu.EditValue, tDokladTyp)
        Dim Id As Guid = If(VybranyTyp Is Nothing, Guid.Empty, VybranyTyp.Oid)
        Dim DokladTyp = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(XPObjectObneDor.Oid)} = ?", Id))
        If DokladTyp Is Nothing Then
            DokladTyp = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", "200-00"))
        End If
        VE.Typ = DokladTyp
        VE.FA = True
        VE.DL = False
        Return VE
    End Function
    ''' <summary>
    ''' Item layout by zero-based position: 0-7 key, 8-24 model, 25-54 name, 55-56 warehouse, 58-59
    ''' VAT percent, 60-70 quantity, 74-84 price without VAT, 86-96 price with VAT. A line whose
    ''' warehouse is not found is dropped silently.
    ''' </summary>
    Private Sub VytvorPolozkuTxtFaktura(pRiadok As String, pOasisHlavicka As tDokladVE)
        Dim uow As UnitOfWorkEcoSun = pOasisHlavicka.Uow
        Dim pol As tPolFS
        Dim Karta As tKarta
        Dim DphSads As tDphSadzba
        Dim strModel As String = ""

        ' The model is kept untrimmed as the catalog number. Under Option Compare Text, "Z" or "z"
        ' after trimming becomes "MZ".
        strModel = pRiadok.Substring(8, 17)
        If strModel.Trim = "Z" Then
            strModel = "MZ"
        End If
        Dim Sklad As Data.tSklad = uow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)}= ? ", pRiadok.Substring(55, 2)))
        If Sklad Is Nothing Then
            Return
        End If

        ' The item is created and linked to the document before the card lookup, so it already
        ' exists in the unit of work when card creation commits a separate unit.
        pol = New tPolFS(uow)
        pol.SetDokladFenrevel(pOasisHlavicka)


        ' Cards are matched by catalog number together with warehouse, so the same model in
        ' another warehouse gets its own card.
        Karta = uow.FindObject(Of Data.tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", strModel, Sklad.Cislo))
        If Karta Is Nothing Then
            Karta = ZalozKartu(pRiadok, uow, strModel, Sklad)
        End If

        pol.Nazov = pRiadok.Substring(25, 30)

        pol.SkladKarta = Karta

        ' The item's cost centre is "00" followed by the warehouse number; warehouse "05" gives
        ' "0005". If no such centre exists, the item keeps its default.
        Dim strHS = $"00{Sklad.Cislo}"

        Dim HS As Data.tHS = uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}= ? ", strHS))
        If Not HS Is Nothing Then
            pol.HsFaPol = HS
        End If
        If Not Karta Is Nothing Then
            pol.DphSadzba = pol.SkladKarta.Katalog.DphSadzba
            pol.MJ = pol.SkladKarta.Katalog.MJ
        End If

        ' The VAT rate in the line overrides the catalog's rate when a matching percent exists.
        ' The base rate is used only when the line's rate and the card are both missing.
        DphSads = uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)}= ? ", Convert.ToDecimal(Retazce.ChrTran(pRiadok.Substring(58, 2), ".", ","))))
        If Not DphSads Is Nothing Then
            pol.DphSadzba = DphSads
        Else
            If Karta Is Nothing Then
                DphSads = uow.FindObject(Of tDphSadzba) _
                (CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)}= ? ",
                 uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))
                pol.DphSadzba = DphSads
            End If
        End If

        ' Amounts are converted with the current culture after "." is replaced by ",", so "12.50"
        ' reads as 12.5 only where comma is the decimal separator.
        pol.Vydaj = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Substring(60, 11), ".", ","))
        pol.CenaBezDph = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Substring(74, 11), ".", ","))
        pol.CenaDph = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Substring(86, 11), ".", ","))
        ' A negative net price moves the sign to the quantity and keeps both prices positive.
        ' Example: quantity 2 and price -10.00 become quantity -2 and price 10.00.
        If pol.CenaBezDph < 0 Then
            pol.Vydaj = pol.Vydaj * -1
            pol.CenaBezDph = Math.Abs(pol.CenaBezDph)
            pol.CenaDph = Math.Abs(pol.CenaDph)
        End If
        pOasisHlavicka.Polozky.Add(pol)

    End Sub

    ''' <summary>
    ''' Creates a non-stock card in its own unit of work and commits it at once, so the card and any
    ''' new catalog entry persist even if the surrounding import later fails. An existing catalog
    ''' entry with the same number is reused. A new entry takes 21 characters of the item name, the
    ''' base VAT rate and unit "ks".
    ''' </summary>
    Private Function ZalozKartu(pRiadok As String, ByVal Uow As UnitOfWorkEcoSun, iEAN As String, contiSklad As tSklad) As tKarta
        Dim newKatalog As tKatalog
        Dim newKarta As tKarta
        Dim newKartaId As Guid

        Using UowInsert As New UnitOfWorkEcoSun(Uow.AplikaciaData)

            newKatalog = UowInsert.FindObject(Of tKatalog)(CriteriaOperator.Parse($"{NameOf(tKatalog.Cislo)} = ? ", iEAN))
            If newKatalog Is Nothing Then
                newKatalog = New tKatalog(UowInsert)
                newKatalog.Cislo = iEAN
                newKatalog.Nazov = pRiadok.Substring(25, 21)
                newKatalog.DphSadzba = UowInsert.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} = ?", Uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))
                newKatalog.MJ = UowInsert.FindObject(Of tMJ)(CriteriaOperator.Parse($"{NameOf(tMJ.Kod)} = ?", "ks"))
            End If

            newKarta = New tKartaNeskladova(UowInsert)
            newKarta.Katalog = newKatalog
            newKarta.Typ = eTypKarty.Neskladová
            Dim Ucet As tUcetAnalytika = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse($"{NameOf(tUcetAnalytika.Ucet)}= ? ", "60499"))
            newKarta.UcetNeskladovy = Ucet
            ' The warehouse is reloaded into UowInsert, because an object from the caller's unit
            ' cannot be assigned to an object in another unit.
            newKarta.Sklad = UowInsert.GetObjectByOid(Of tSklad)(contiSklad)
            UowInsert.CommitChanges()
            newKartaId = newKarta.Oid
        End Using

        ' The committed card is fetched again by key into the caller's unit, so the returned
        ' object belongs to the same unit as the item it is assigned to.
        Dim noveKartaFound As Data.tKarta = Uow.GetObjectByKey(Of Data.tKarta)(newKartaId)
        Return noveKartaFound

    End Function

    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim browserD As New FolderBrowserDialog
        browserD.RootFolder = Environment.SpecialFolder.MyComputer
        browserD.ShowNewFolderButton = True
        browserD.Description = "Adresár pre import"

        ' The dialog opens at the folder already typed, if there is one.
        browserD.SelectedPath = BButtonEditAdresar.Text

        If browserD.ShowDialog = DialogResult.OK Then
            BButtonEditAdresar.Text = browserD.SelectedPath
        End If
    End Sub

    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        Dim textNavrat As String = String.Empty

        If Not Validator() Then Return

        ' On success the summary is shown and the form closes. On failure the message is shown as
        ' an error and the form stays open for another attempt.
        If ImportSpusti1(BButtonEditAdresar.Text, BButtonEditSubor.Text, BButtonEditSuborPol.Text, textNavrat) = True Then
            Info.Oznam(textNavrat)
            Close()
        Else
            Info.Zakaz(textNavrat)
        End If
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Lets the user pick the header file and stores only its name, so the file must lie in the
    ''' chosen import folder. The file is opened briefly to check that it is not locked by another
    ''' program.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        Dim fd As OpenFileDialog = New OpenFileDialog
        Dim fname, InitPath As String

        If BButtonEditAdresar.Text <> "" Then
            InitPath = BButtonEditAdresar.Text
        Else
            InitPath = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If
        fd.InitialDirectory = InitPath
        fd.Filter = "TXT súbor (*.txt)|*.txt"
        fd.FilterIndex = 1
        fd.RestoreDirectory = True
        fd.Multiselect = False
        If fd.ShowDialog() = DialogResult.OK Then
            Dim fi As IO.FileInfo = Nothing
            Dim Zabezpecenie As Integer = fd.FileNames.Length
            If Zabezpecenie = 1 Then
                Dim s As IO.Stream
                Try
                    s = fd.OpenFile()
                Catch
                    s = Nothing
                End Try
                If s IsNot Nothing Then
                    fname = fd.FileName
                    fi = New FileInfo(fname)
                    ' Only the name is kept; ImportTXT recombines it with the folder text.
                    BButtonEditSubor.Text = fi.Name
                    s.Close()
                    s.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same picker as for the header file, writing the item file's name into its own editor.
    ''' </summary>
    Private Sub BButtonEditSuborPol_ButtonClick_1(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSuborPol.ButtonClick
        Dim fd As OpenFileDialog = New OpenFileDialog
        Dim fname, InitPath As String

        If BButtonEditAdresar.Text <> "" Then
            InitPath = BButtonEditAdresar.Text
        Else
            InitPath = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If
        fd.InitialDirectory = InitPath
        fd.Filter = "TXT súbor (*.txt)|*.txt"
        fd.FilterIndex = 1
        fd.RestoreDirectory = True
        fd.Multiselect = False
        If fd.ShowDialog() = DialogResult.OK Then
            Dim fi As IO.FileInfo = Nothing
            Dim Zabezpecenie As Integer = fd.FileNames.Length
            If Zabezpecenie = 1 Then
                Dim s As IO.Stream
                Try
                    s = fd.OpenFile()
                Catch
                    s = Nothing
                End Try
                If s IsNot Nothing Then
                    fname = fd.FileName
                    fi = New FileInfo(fname)
                    BButtonEditSuborPol.Text = fi.Name
                    s.Close()
                    s.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If
            End If
        End If
    End Sub

End Class
End Namespace
