' Imports semicolon-separated CSV files from a chosen folder into invoice documents (tDokladVE)
' with items (tPolFS), or, in a second mode, only rewrites due dates of documents that already
' exist. Each button sets opravaSplatnost, runs Validator, then ImportSpusti, which sends every
' CSV file to ImportCSV or ImportSplatnost; each file is read row by row, committed, then moved
' into the Zaloha subfolder. ImportCSV calls VytvorHlavicku when the invoice number changes and
' VytvorPolozku for each item row, and VytvorPolozku calls ZalozKartu for missing cards. The
' opakovane field is written by VytvorHlavicku and read by VytvorPolozku, so a row's header must
' be resolved before its item. Option Compare Text makes the string comparisons below, such as
' "Doklad" and "stary", case-insensitive.
Option Compare Text
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Namespace EcoSun.Win.Fenrevel
Public Class ImportInePelvino
    Inherits bXtraForm
    ''' <summary>
    ''' Starts as the constructor's odkial argument, then VytvorHlavicku overwrites it with "novy"
    ''' or "stary"; VytvorPolozku reuses matching items only when it is "stary".
    ''' </summary>
    Dim opakovane As String
    ''' <summary>
    ''' Optional object given to the constructor; Nothing when the argument is omitted.
    ''' </summary>
    Dim lObjektImportu As XPObjectObneDor

    Dim ParZatazenkaP As String
    Dim ZatazenkyCisla As String

    ''' <summary>
    ''' Chooses the mode in ImportSpusti: True only rewrites due dates through ImportSplatnost,
    ''' False runs the full ImportCSV. Each button handler sets it before starting, so a previous
    ''' click never decides the mode.
    ''' </summary>
    Dim opravaSplatnost As Boolean = False

    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Keeps odkial in opakovane, takes the main form's icon when a main form exists, and pre-fills
    ''' the folder editor with the configured path followed by "\out".
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal odkial As String, Optional ByVal objektImportu As XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        opakovane = odkial
        ZatazenkyCisla = ""
        lObjektImportu = objektImportu
        If AplikaciaWin.MainForm IsNot Nothing Then Me.Icon = CType(AplikaciaWin.MainForm, DevExpress.XtraEditors.XtraForm).Icon
        ' This unit of work is used only to read the configured path.
        Dim Uow As New UnitOfWorkEcoSun(Me.AplikaciaData)
        Me.BButtonEditAdresar.Text = Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZatazenkaCesta & "\out"
    End Sub

    ''' <summary>
    ''' Called by both import buttons before ImportSpusti; on an empty or nonexistent folder it
    ''' shows a message, puts focus back on the folder editor and returns False so nothing is
    ''' imported.
    ''' </summary>
    Private Function Validator() As Boolean
        If Me.BButtonEditAdresar.Text.IsEmpty Then
            Info.Zakaz("Nie je zadaný adresár pre import!")
            Me.BButtonEditAdresar.Select()
            Return False
        End If

        If Not My.Computer.FileSystem.DirectoryExists(Me.BButtonEditAdresar.Text) Then
            Info.Zakaz("Zadaný adresár neexistuje!")
            Me.BButtonEditAdresar.Select()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Returns False at once if the folder is missing, Zaloha cannot be created, or there is no CSV
    ''' file; otherwise every file is processed even after another fails. Error texts pile up in
    ''' pTextNavrat, one per failed file with CRLF after each, then the success count is appended
    ''' and outer CR/LF characters trimmed. Example: three files, one failing, give "error", a blank
    ''' line, and "Počet naimportovaných súborov: 2."; with no failures only the count line remains.
    ''' The result is True only if every file succeeded.
    ''' </summary>
    Public Function ImportSpusti(ByVal pAdresar As String, ByRef pTextNavrat As String) As Boolean
        Dim lTextNavrat As String = String.Empty
        Dim lImportOk As Boolean = True
        pTextNavrat = String.Empty
        Dim lIoAdresar As New System.IO.DirectoryInfo(pAdresar)
        ' The backup folder sits inside the import folder; because GetFiles below reads only the
        ' top level, files moved there are not picked up again.
        Dim lIoAdresarZaloha As New System.IO.DirectoryInfo(System.IO.Path.Combine(lIoAdresar.FullName, "Zaloha"))
        Dim lIoSubory() As System.IO.FileInfo
        Dim lNaimportovaneSuborov As Int32

        'Kotrola adresára
        If Not Subory.AdresarKontrola(lIoAdresar.FullName) Then
            pTextNavrat = $"Adresár ""{lIoAdresar.FullName}"" neexistuje!"
            Return False
        End If

        'Kontrola/vytvorenie adresára pre zazálohovanie súborov
        If Not Subory.AdresarKontrolaVytvor(lIoAdresarZaloha.FullName, True) Then
            pTextNavrat = $"Nie je možné vytvoriť adresár ""{lIoAdresarZaloha.FullName}""!"
            Return False
        End If

        'Obsah
        lIoSubory = lIoAdresar.GetFiles("*.csv", IO.SearchOption.TopDirectoryOnly)
        If lIoSubory.Count = 0 Then
            pTextNavrat = $"Adresár ""{lIoAdresar.FullName}"" neobsahuje žiadne CSV súbory!"
            Return False
        End If

        'Spracovanie súborov
        For Each lSubor In lIoSubory
            ' Cleared per file so one file's message never carries into the next.
            lTextNavrat = String.Empty
            If Me.opravaSplatnost = True Then
                If Not ImportSplatnost(lSubor, lIoAdresar, lIoAdresarZaloha, lTextNavrat) Then
                    pTextNavrat = $"{pTextNavrat}{lTextNavrat}{vbCrLf}"
                    lImportOk = False
                Else
                    lNaimportovaneSuborov += 1
                End If
            Else


                If Not ImportCSV(lSubor, lIoAdresar, lIoAdresarZaloha, lTextNavrat) Then
                    pTextNavrat = $"{pTextNavrat}{lTextNavrat}{vbCrLf}"
                    lImportOk = False
                Else
                    lNaimportovaneSuborov += 1
                End If

            End If
        Next

        pTextNavrat = $"{pTextNavrat}{vbCrLf}Počet naimportovaných súborov: {lNaimportovaneSuborov}."
        ' Trim removes CR and LF characters only at the ends, so when nothing failed the leading
        ' CRLF before the count disappears.
        pTextNavrat = pTextNavrat.Trim((vbCrLf).ToCharArray)
        Return lImportOk
    End Function

    ''' <summary>
    ''' Builds or extends documents from one file. Columns used: 0 "Doklad" marks a header row that
    ''' is skipped, 1 invoice number, 2 date, 3 amount, 7 and 8 organisation id and name, 11 item
    ''' code, 13 due date, 14 amount that triggers saving, 15 optional quantity field, 17 optional
    ''' operation id. Rows of one invoice must be adjacent, because the header is resolved again
    ''' only when column 1 differs from the previous row. Whatever has been committed stays saved
    ''' even if the file later fails to move.
    ''' </summary>
    Private Function ImportCSV(ByVal pSubor As System.IO.FileInfo, ByVal pAdresar As System.IO.DirectoryInfo, ByVal pZaloha As System.IO.DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        'Premenné
        Dim lImportOk As Boolean = True
        Dim lSuborZaloha As System.IO.FileInfo
        Dim lSuborImport As System.IO.FileInfo
        Dim lObsahSuboru As String
        Dim lPocetRiadkov As Int32
        Dim lActualProgres As Int32 = 0

        'nastavenie návratovej hodnoty
        pTextNavrat = String.Empty

        'kompletizácia triedy pre import
        lSuborZaloha = New System.IO.FileInfo(System.IO.Path.Combine(pZaloha.FullName, pSubor.Name))
        lSuborImport = New System.IO.FileInfo(System.IO.Path.Combine(pAdresar.FullName, pSubor.Name))

        'načítanie súboru
        If Not lSuborImport.Exists Then
            pTextNavrat = $"Súbor ""{lSuborImport.FullName}"" neexistuje!"
            Return False
        End If

        ' A read exception is turned into empty content so it ends in the same "cannot read or
        ' empty" message below instead of escaping.
        Try
            lObsahSuboru = Subory.FileToStr(lSuborImport.FullName)
        Catch ex As Exception
            lObsahSuboru = String.Empty
        End Try
        If lObsahSuboru.IsEmpty Then
            pTextNavrat = $"Súbor ""{lSuborImport.FullName}"" nie je možné načítať, alebo má nulový obsah!"
            Return False
        End If

        ' This count is only the progress total; it is never used to stop reading.
        lPocetRiadkov = Retazce.PocetVyskytov(lObsahSuboru, vbCr)
        AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, lPocetRiadkov.ToString, -1, True, False)

        'načítavam súbor
        Dim lUow As New UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim lDokladOasis As tDokladVE = Nothing
        Dim lPolozkaOasis As tPolFS = Nothing
        Dim lPolozkaOasis2 As tPolFS = Nothing
        Dim lDokladOasisCisloFaOld As String = ""

        ' Splitting on CR alone leaves the LF of a CRLF at the start of the next piece; the Trim
        ' removes it. Example: "a;b" CRLF "c;d" CRLF splits into "a;b", LF+"c;d", LF, which become
        ' "a;b", "c;d" and an empty row that is skipped.
        For Each riadok In lObsahSuboru.Split(vbCr)
            riadok = riadok.Trim((vbCrLf).ToCharArray)

            If riadok <> "" Then
                lActualProgres += 1
                ' Keeps the shown position inside the total; with a total of 10, an eleventh row
                ' shows 9.
                If lActualProgres > lPocetRiadkov Then lActualProgres = lPocetRiadkov - 1
                ' Every non-empty row, header rows included, needs at least 12 fields here, or an
                ' IndexOutOfRangeException leaves the import.
                AplikaciaWin.AktualizujProgress($"Pelvino {lActualProgres }/{lPocetRiadkov}: FV {riadok.Split(";")(1)}/{riadok.Split(";")(11)}: ", String.Empty, String.Empty, lActualProgres, False, False)

                If riadok.Split(";")(0) = "Doklad" Then
                Else
                    'overenie ci hlavicka existuje
                    If lDokladOasisCisloFaOld <> riadok.Split(";")(1) Then
                        lDokladOasis = VytvorHlavicku(lUow, pSubor.Name, riadok)
                    End If

                    ' Rows with code 34306 add no item but can still trigger the save below.
                    If riadok.Split(";")(11) <> "34306" Then
                        'vytvára polozky
                        lPolozkaOasis = VytvorPolozku(lUow, riadok, lDokladOasis)
                        lDokladOasis.Polozky.Add(lPolozkaOasis)
                    Else

                    End If

                    ' A non-zero column 14 closes the current step: totals are recomputed, number
                    ' and due date taken from this row, saldo recomputed and everything pending in
                    ' lUow committed. Rows with zero here stay unsaved until a later row of the
                    ' file commits.
                    If CDec(riadok.Split(";")(14)) <> 0 Then
                        If riadok.Split(";")(11) = "34306" Then
                        Else
                        End If

                        lDokladOasis.Prepocet()

                        lDokladOasis.AplikacnaLogikaVypnuta = True
                        lDokladOasis.CisloFa = Convert.ToInt64(riadok.Split(";")(1))
                        lDokladOasis.DatumSplatnosti = Convert.ToDateTime(riadok.Split(";")(13))
                        lDokladOasis.SaldoPrepocet()
                        lUow.CommitChanges()
                    End If
                    ' Stored after processing so the next row can tell whether it still belongs to
                    ' the same invoice.
                    lDokladOasisCisloFaOld = riadok.Split(";")(1)
                End If
            End If
        Next

        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

        'Rieš zalohovanie súboru
        Subory.SuborVymaz(lSuborZaloha.FullName)

        Try
            ' A failed move only turns the result False; the data already committed for this file
            ' stays saved.
            lSuborImport.MoveTo(lSuborZaloha.FullName)
        Catch ex As Exception
            pTextNavrat = $"Súbor ""{lSuborImport.FullName}"" nie je možné presunúť do ""{lSuborZaloha.FullName}""!"
            lImportOk = False
        End Try

        Return lImportOk
    End Function

    ''' <summary>
    ''' Finds the document whose CisloFa equals column 1 as Int64 (a non-numeric value throws
    ''' FormatException) and returns it unchanged with opakovane "stary". Otherwise it builds a new
    ''' document with opakovane "novy": type code "200-00", invoice flag set, VS and CisloOP from
    ''' column 1, the three dates from column 2, due date from column 13, the file name as
    ''' description, and organisation, addresses and responsible person from the organisation and,
    ''' when given, the operation. The new object lives only in Uow until the caller commits.
    ''' </summary>
    Private Function VytvorHlavicku(ByVal Uow As UnitOfWorkEcoSun, ByVal pSuborMeno As String, ByVal pRiadok As String) As tDokladVE
        Dim OasisHlavicka As tDokladVE = Nothing

        'prebiehajúce zatazenkyCisla
        Dim prebiehajuceZatazenkyCisla = ""

        'zaradenie do prebiehajucich zatazenkyCisla
        prebiehajuceZatazenkyCisla = pRiadok.Split(";")(1)

        OasisHlavicka = Uow.FindObject(Of tDokladVE)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDokladVE.CisloFa)} = ?", Convert.ToInt64(prebiehajuceZatazenkyCisla)))
        If OasisHlavicka Is Nothing Then
            opakovane = "novy"
            OasisHlavicka = New tDokladVE(Uow)
            OasisHlavicka.Oid = Guid.NewGuid
            'tu nastavujem všetky hodnoty do pôvodného objektu podľa hlavičky z importu
            Dim lTypDokla As tDokladTyp = Nothing
            Dim Kod = "200-00"
            ' FindObject returns Nothing when no type has this code, and Typ is then left Nothing.
            lTypDokla = Uow.FindObject(Of tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", Kod))
            OasisHlavicka.Typ = lTypDokla
            OasisHlavicka.FA = True
            OasisHlavicka.DL = False
            OasisHlavicka.VS = prebiehajuceZatazenkyCisla
            OasisHlavicka.CisloOP = prebiehajuceZatazenkyCisla
            OasisHlavicka.Datum = Convert.ToDateTime(pRiadok.Split(";")(2))
            OasisHlavicka.DatumDanPln = Convert.ToDateTime(pRiadok.Split(";")(2))
            OasisHlavicka.DatumV = Convert.ToDateTime(pRiadok.Split(";")(2))
            OasisHlavicka.DatumSplatnosti = Convert.ToDateTime(pRiadok.Split(";")(13))
            OasisHlavicka.Popis = pSuborMeno
            Dim lOrganizacia As tOrganizacia = Uow.FindObject(Of tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tOrganizacia.IdOrganizacie)}= ? ", pRiadok.Split(";")(7)))
            ' A missing organisation is created with only the id from column 7 and the name from
            ' column 8.
            If lOrganizacia Is Nothing Then
                lOrganizacia = New tOrganizacia(Uow)
                lOrganizacia.IdOrganizacie = pRiadok.Split(";")(7)
                lOrganizacia.Nazov = pRiadok.Split(";")(8)
            End If
            OasisHlavicka.Organizacia = lOrganizacia

            If lOrganizacia.FakturacnaAdresa IsNot Nothing Then
                OasisHlavicka.FakturacnaAdresa = OasisHlavicka.Organizacia.FakturacnaAdresa
            End If
            OasisHlavicka.ICDPH = lOrganizacia.ICDPH
            If lOrganizacia.Priradeny IsNot Nothing Then
                OasisHlavicka.Zodpovedny = lOrganizacia.Priradeny
            End If
            ' More than 17 fields means index 17 exists; shorter rows simply get no operation.
            If pRiadok.Split(";").Length > 17 Then
                If pRiadok.Split(";")(17) <> "" Then
                    Dim lPrevadzka As tPrevadzka = Uow.FindObject(Of tPrevadzka)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tPrevadzka.IdPrevadzky)}= ? ", pRiadok.Split(";")(17)))
                    If lPrevadzka IsNot Nothing Then
                        OasisHlavicka.Prevadzka = lPrevadzka
                        If lPrevadzka.FakturacnaAdresa IsNot Nothing Then
                            OasisHlavicka.AdresaDorucenia = lPrevadzka.FakturacnaAdresa
                        End If
                        ' The operation's assigned person replaces the organisation's one set
                        ' above.
                        If lPrevadzka.Priradeny IsNot Nothing Then
                            OasisHlavicka.Zodpovedny = lPrevadzka.Priradeny
                        End If
                    End If
                Else

                End If
            End If
        Else
            opakovane = "stary"
        End If
        Return OasisHlavicka
    End Function

    ''' <summary>
    ''' Builds or reuses the item for one row. Column 11 picks the catalog number, the card is found
    ''' or created for it in warehouse "00", and quantity and unit price come from columns 15 and 3.
    ''' A negative amount turns the whole document into a credit note, and nothing later turns it
    ''' back for the document's other rows.
    ''' </summary>
    Private Function VytvorPolozku(ByVal Uow As UnitOfWorkEcoSun, ByVal pRiadok As String, ByVal OasisHlavicka As tDokladVE) As tPolFS
        Dim OasisPolozka As tPolFS = Nothing
        Dim pelvino As String
        Dim contiSklad = "00"
        Dim katName = "."
        Dim cirNum As String = ""
        Dim pocet As Decimal = 1.0

        ' Dots become commas before Convert.ToDecimal, which parses with the current culture.
        pelvino = Retazce.ChrTran(pRiadok.Split(";")(3), ".", ",")
        If pRiadok.Split(";")(15) <> "" Then
            ' Column 15 needs at least 13 characters, or Substring throws. Example:
            ' "ab1234cde5.00" gives cirNum " 1234" and pocet 5 from "5.00".
            cirNum = " " & pRiadok.Split(";")(15).Substring(2, 4)
            pocet = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Split(";")(15).Substring(9, 4), ".", ","))
        Else
        End If

        ' Codes other than these three keep the catalog number ".". For 60401 cirNum is appended,
        ' so each different value gets its own catalog number and card.
        Select Case pRiadok.Split(";")(11)
            Case "60201" 'úhrada za nákup, bez inventárnych čísiel mesačný (automatický) impor poplatku (služby).
                katName = "služby"
            Case "64806" '9 predaj čekokníh (permanent-,žiacka-, družinová-, detská čtenářská, "Chci m.knihu č.1", družinová)
                katName = "poukážky"
            Case "60401" 'úhrada 34, voda, úhrada 8, sirup, úhrada 14, taška (predaj tovaru)
                katName = "predaj tovaru" & cirNum
        End Select

        Dim Karta As tKarta = Nothing
        ' Both lookups use "00", so a warehouse numbered "00" must exist or SkladIm.Cislo below
        ' throws NullReferenceException.
        Dim SkladIm = Uow.FindObject(Of tSklad)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)}= ? ", contiSklad))
        If SkladIm Is Nothing Then
            SkladIm = Uow.FindObject(Of tSklad)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)}= ? ", "00"))
        End If

        Karta = Uow.FindObject(Of tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"({NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)}= ?) And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", katName, SkladIm.Cislo))
        ' A missing card is created and committed at once by ZalozKartu, outside Uow.
        If Karta Is Nothing Then
            Karta = ZalozKartu(pRiadok, Uow, katName, SkladIm)
        Else
        End If
        Dim zalozenaKartaOid = Karta.Oid

        Dim OasisHlavickaOid = OasisHlavicka.Oid
        Dim NovaPolozka As Boolean = True

        ' opakovane is "stary" only when VytvorHlavicku found an existing document. Then an item
        ' with the same card is reused and its quantity and price are overwritten below, otherwise
        ' a new item is added with its own note. Rows of a newly created document always get new
        ' items.
        If opakovane = "stary" Then
            For Each polozka As tPolFS In OasisHlavicka.Polozky
                If polozka.SkladKarta.Oid = zalozenaKartaOid Then
                    NovaPolozka = False
                    OasisPolozka = polozka
                    Exit For
                End If
            Next
            If NovaPolozka = True Then
                OasisPolozka = New tPolFS(Uow)
                OasisPolozka.SetDokladFenrevel(OasisHlavicka)
                OasisPolozka.SkladKarta = Karta
                OasisPolozka.Poznamka = Retazce.Text2Rtf("Dopísaná nová.")
            Else

            End If
        Else
            OasisPolozka = New tPolFS(Uow)
            OasisPolozka.SetDokladFenrevel(OasisHlavicka)
            OasisPolozka.Poznamka = Retazce.Text2Rtf("Prvý import")
            OasisPolozka.SkladKarta = Karta
        End If

        ' Unit and VAT rate come from the card's catalog when set; the check just below can still
        ' replace the VAT rate.
        If Karta IsNot Nothing Then
            'preverit ci ma Katalog nastaveny MJ
            If Karta.Katalog.MJ IsNot Nothing Then
                OasisPolozka.MJ = Karta.Katalog.MJ
            Else

            End If
            If Karta.Katalog.DphSadzba IsNot Nothing Then
                OasisPolozka.DphSadzba = Karta.Katalog.DphSadzba
            Else

            End If
        Else
        End If

        ' Compares the raw texts of columns 3 and 14, so "12.50" and "12.50" match but "12.5" and
        ' "12.50" do not; a match sets the rate whose Percento is "0".
        If pRiadok.Split(";")(3) = pRiadok.Split(";")(14) Then
            OasisPolozka.DphSadzba = Uow.FindObject(Of tDphSadzba)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} = ?", "0"))
        End If

        'importujeme údaje z tekboru
        OasisPolozka.Vydaj = Convert.ToDecimal(pocet)
        OasisPolozka.Vydaj_mj = Convert.ToDecimal(pocet)
        ' Unit price is the amount divided by the quantity, rounded to 4 places: amount 10.00 with
        ' quantity 3 gives 3.3333. A quantity of 0 throws DivideByZeroException.
        OasisPolozka.CenaBezDph = Math.Round(Convert.ToDecimal(pelvino) / pocet, 4)
        'v tconebore je v stĺpi stav zaporné číslo - nutnost otočiť
        If OasisPolozka.CenaBezDph < 0 Then
            OasisPolozka.CenaBezDph = OasisPolozka.CenaBezDph * -1
            OasisPolozka.Vydaj = OasisPolozka.Vydaj * -1
            OasisPolozka.Vydaj_mj = OasisPolozka.Vydaj_mj * -1
            OasisPolozka.CisloPovodnejFA = "0"
            OasisHlavicka.Dobropis = True
            Dim Kod = "200-dbp"
            OasisHlavicka.Typ = Uow.FindObject(Of tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", Kod))
        End If
        Return OasisPolozka
    End Function

    ''' <summary>
    ''' Sets CenaDph of the given item to its CenaBezDph plus the column 3 amount and returns the
    ''' same object; Uow is not read.
    ''' </summary>
    Private Function PrepisPolozku(ByVal Uow As UnitOfWorkEcoSun, ByVal pRiadok As String, ByVal oasisPolozka As tPolFS) As tPolFS
        Dim lOasisPolozka = oasisPolozka
        Dim pelvino As String
        pelvino = Retazce.ChrTran(pRiadok.Split(";")(3), ".", ",")
        lOasisPolozka.CenaDph = lOasisPolozka.CenaBezDph + Convert.ToDecimal(pelvino)
        Return lOasisPolozka
    End Function

    'Založenie novej karty ak ešte neexistuje
    Private Function ZalozKartu(ByVal pRiadok As String, ByVal Uow As UnitOfWorkEcoSun, ByVal iCislo As String, ByVal contiSklad As tSklad) As tKarta
        ' A separate unit of work on the same data lets the new catalog and card be committed at
        ' once, independent of the caller's pending changes.
        Dim pomUow As New UnitOfWorkEcoSun(Uow.AplikaciaData)
        Dim pomKartaOid As Guid
        Dim lkatalog As tKatalog
        Dim lKartaSkl As tKarta
        Try
            lkatalog = pomUow.FindObject(Of tKatalog)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tKatalog.Cislo)} = ? ", iCislo))
            ' A new catalog uses iCislo as both number and name, the rate whose Percento is "0"
            ' and the unit "ks"; an existing catalog is used as it is.
            If lkatalog Is Nothing Then
                lkatalog = New tKatalog(pomUow)
                lkatalog.Cislo = iCislo
                lkatalog.Nazov = iCislo
                lkatalog.DphSadzba = pomUow.FindObject(Of tDphSadzba)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} = ?", "0"))
                lkatalog.MJ = pomUow.FindObject(Of tMJ)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tMJ.Kod)} = ?", "ks"))
            Else
            End If

            lKartaSkl = New tKartaSkladova(pomUow)
            lKartaSkl.Katalog = CType(lkatalog, tKatalog)
            lKartaSkl.Typ = eTypKarty.nezaradena
            ' The warehouse object belongs to the caller's session, so it is fetched again by its
            ' Oid into pomUow before it is assigned.
            lKartaSkl.Sklad = pomUow.GetObjectByOid(Of tSklad)(contiSklad)

            pomUow.CommitChanges()
            pomKartaOid = lKartaSkl.Oid

        Finally
            ' Runs even if the commit throws; the exception then leaves the method and no card is
            ' returned.
            pomUow?.Dispose()
        End Try

        ' Loads the committed card into the caller's unit of work by its key so it can be assigned
        ' to an item there.
        Return Uow.GetObjectByKey(Of tKarta)(pomKartaOid)
    End Function

    ''' <summary>
    ''' The dialog opens at the current folder text; the editor changes only when the user confirms
    ''' with OK.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim lFolderBrowserDialog As New System.Windows.Forms.FolderBrowserDialog

        lFolderBrowserDialog.RootFolder = Environment.SpecialFolder.MyComputer
        lFolderBrowserDialog.ShowNewFolderButton = True
        lFolderBrowserDialog.Description = "Adresár pre import"
        lFolderBrowserDialog.SelectedPath = Me.BButtonEditAdresar.Text

        If lFolderBrowserDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.BButtonEditAdresar.Text = lFolderBrowserDialog.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Sets the full-import mode; on success it shows the summary and closes the form, on failure
    ''' it shows the collected errors and leaves the form open so the user can retry.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonImport.Click
        Dim lTextNavrat As String = String.Empty
        Me.opravaSplatnost = False

        If Not Validator() Then Exit Sub

        If ImportSpusti(Me.BButtonEditAdresar.Text, lTextNavrat) Then
            Info.Oznam(lTextNavrat)
            Me.Close()
        Else
            Info.Zakaz(lTextNavrat)
        End If
    End Sub

    Private Sub BSimpleButtonZrusit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Picks a single CSV file and puts only its name into BButtonEditSubor; the stream is opened
    ''' only to check that the file can be opened and is closed right away.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        Dim OpenFileDialog1 As New System.Windows.Forms.OpenFileDialog
        Dim lsuborMeno As String
        Dim lDefaultCesta As String

        ' The dialog starts in the import folder when one is entered, otherwise in My Documents.
        If Me.BButtonEditAdresar.Text <> "" Then
            lDefaultCesta = Me.BButtonEditAdresar.Text
        Else
            lDefaultCesta = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        OpenFileDialog1.InitialDirectory = lDefaultCesta
        OpenFileDialog1.Filter = "CSV súbor (*.csv)|*.csv"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.Multiselect = False

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Dim lIOSuborNap As System.IO.FileInfo = Nothing

            If OpenFileDialog1.FileNames.Length = 1 Then

                Dim myStream As IO.Stream
                Try
                    myStream = OpenFileDialog1.OpenFile
                Catch
                    myStream = Nothing
                End Try
                If myStream IsNot Nothing Then
                    lsuborMeno = OpenFileDialog1.FileName

                    lIOSuborNap = New System.IO.FileInfo(lsuborMeno)
                    Me.BButtonEditSubor.Text = lIOSuborNap.Name
                    myStream.Close()
                    myStream.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the import button but with opravaSplatnost True, so ImportSpusti sends each
    ''' file to ImportSplatnost.
    ''' </summary>
    Private Sub BSimpleButtonSplatnost_Click(sender As Object, e As EventArgs) Handles BSimpleButtonSplatnost.Click
        Me.opravaSplatnost = True
        Dim lTextNavrat As String = String.Empty
        If Not Validator() Then Exit Sub

        If ImportSpusti(Me.BButtonEditAdresar.Text, lTextNavrat) Then
            Info.Oznam(lTextNavrat)
            Me.Close()
        Else
            Info.Zakaz(lTextNavrat)
        End If
    End Sub

    ''' <summary>
    ''' Reads and backs up files just like ImportCSV, but each data row only looks up the document
    ''' by column 1. A found document gets the due date from column 13, its saldo recomputed and a
    ''' commit for that row; rows with unknown numbers are skipped, and no document, item,
    ''' organisation or card is ever created.
    ''' </summary>
    Private Function ImportSplatnost(ByVal pSubor As System.IO.FileInfo, ByVal pAdresar As System.IO.DirectoryInfo, ByVal pZaloha As System.IO.DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        'Premenné
        Dim lImportOk As Boolean = True
        Dim lSuborZaloha As System.IO.FileInfo
        Dim lSuborImport As System.IO.FileInfo
        Dim lObsahSuboru As String
        Dim lPocetRiadkov As Int32
        Dim lActualProgres As Int32 = 0

        'nastavenie návratovej hodnoty
        pTextNavrat = String.Empty

        'kompletizácia triedy pre import
        lSuborZaloha = New System.IO.FileInfo(System.IO.Path.Combine(pZaloha.FullName, pSubor.Name))
        lSuborImport = New System.IO.FileInfo(System.IO.Path.Combine(pAdresar.FullName, pSubor.Name))

        'načítanie súboru
        If Not lSuborImport.Exists Then
            pTextNavrat = $"Súbor ""{lSuborImport.FullName}"" neexistuje!"
            Return False
        End If

        Try
            lObsahSuboru = Subory.FileToStr(lSuborImport.FullName)
        Catch ex As Exception
            lObsahSuboru = String.Empty
        End Try
        If lObsahSuboru.IsEmpty Then
            pTextNavrat = $"Súbor ""{lSuborImport.FullName}"" nie je možné načítať, alebo má nulový obsah!"
            Return False
        End If

        lPocetRiadkov = Retazce.PocetVyskytov(lObsahSuboru, vbCr)
        AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, lPocetRiadkov.ToString, -1, True, False)

        'načítavam súbor
        Dim lUow As New UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim lDokladOasis As tDokladVE = Nothing
        Dim lPolozkaOasis As tPolFS = Nothing
        Dim lPolozkaOasis2 As tPolFS = Nothing
        Dim lDokladOasisCisloFaOld As String = ""

        For Each riadok In lObsahSuboru.Split(vbCr)
            riadok = riadok.Trim((vbCrLf).ToCharArray)

            If riadok <> "" Then
                lActualProgres += 1
                If lActualProgres > lPocetRiadkov Then lActualProgres = lPocetRiadkov - 1
                AplikaciaWin.AktualizujProgress($"Pelvino {lActualProgres }/{lPocetRiadkov}: FV {riadok.Split(";")(1)}/{riadok.Split(";")(11)}: ", String.Empty, String.Empty, lActualProgres, False, False)

                If riadok.Split(";")(0) = "Doklad" Then
                Else
                    'overenie ci hlavicka existuje
                    lDokladOasis = lUow.FindObject(Of tDokladVE)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDokladVE.CisloFa)} = ?", Convert.ToInt64(riadok.Split(";")(1))))

                    ' An unknown invoice number leaves nothing to update, so the row is passed
                    ' over without any message.
                    If lDokladOasis Is Nothing Then
                    Else
                        lDokladOasis.AplikacnaLogikaVypnuta = True
                        lDokladOasis.CisloFa = Convert.ToInt64(riadok.Split(";")(1))
                        lDokladOasis.DatumSplatnosti = Convert.ToDateTime(riadok.Split(";")(13))
                        lDokladOasis.SaldoPrepocet()
                        lUow.CommitChanges()
                    End If
                End If
            End If
        Next

        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

        'Rieš zalohovanie súboru
        Subory.SuborVymaz(lSuborZaloha.FullName)

        Try
            lSuborImport.MoveTo(lSuborZaloha.FullName)
        Catch ex As Exception
            pTextNavrat = $"Súbor ""{lSuborImport.FullName}"" nie je možné presunúť do ""{lSuborZaloha.FullName}""!"
            lImportOk = False
        End Try

        Return lImportOk
    End Function
End Class
End Namespace
