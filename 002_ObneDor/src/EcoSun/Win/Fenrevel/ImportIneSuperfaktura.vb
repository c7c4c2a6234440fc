' Imports invoices exported from SuperFaktura as semicolon-separated CSV files into tDokladVE
' documents through a dialog form. The import button validates the chosen directory, then
' ImportSpusti walks each file matching *.csv in that directory. For each file, ImportCSV checks
' the layout with KontrolaFormatuCSV, reads the rows and finally moves the file into a Zaloha
' subfolder. A header row containing Mena sets the shared field VarCSV, and the data rows after it
' are turned into invoices, items and payments by VytvorHlavicku, VytvorPolozku or
' VytvorPolozku01020 and VytvorUhradu. Changes are committed row by row through one unit of work
' per file. Option Compare Text makes every string equality here case-insensitive, including the
' Mena, EUR and SK tests.
Option Compare Text
Option Explicit On

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports System.IO
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ILogger = ObneDor.EcoSun.Data.ILogger
Imports IFileLogger = ObneDor.EcoSun.Data.IFileLogger

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Dialog with a directory field, a file field, a checkbox and three document-type lookups. The
''' checkbox chooses whether invoices are matched on CisloKV as text or on the numeric CisloFa.
''' VytvorHlavicku uses the lookups to pick the type of each new invoice.
''' </summary>
Public Class ImportIneSuperfaktura
    Inherits Fw.Win.bXtraForm

#Region "Promenne a konstrukce"

    Dim opakovane As String
    Dim lObjektImportu As XPObjectObneDor

    Dim ParZatazenkaP As String

    ''' <summary>
    ''' Holds the summary of imported and skipped invoices, written at the end of each ImportCSV
    ''' pass that reaches the move step. ImportSpusti appends it to its result, so after several
    ''' files it holds the counts of the last file that got that far.
    ''' </summary>
    Dim ZatazenkyCisla As String  'a nasa povodne informacia k suboru CSV. Tzv.Zatazenkycisla = vsetky importovane doklady 00677-00678

    'Zistovanie s akou verziou Superfaktury importujem.
    Dim VarCSV As String

#End Region

#Region "Loger"

    Dim myLogger As ILogger

#End Region

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' odkial and objektImportu are only kept in fields here. The directory box is prefilled with
    ''' the out subfolder of the configured ZatazenkaCesta, and the user can change it before
    ''' importing.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal odkial As String, Optional ByVal objektImportu As XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()

        Me.opakovane = odkial
        Me.ZatazenkyCisla = ""
        ' V0 matches none of the layout branches in ImportCSV. KontrolaFormatuCSV rejects files
        ' whose data rows come before a header, so each file's own header replaces this value
        ' before any data row is read. This also covers a value left over from a previous file.
        VarCSV = "V0"
        Me.lObjektImportu = objektImportu

        If AplikaciaWin.MainForm IsNot Nothing Then
            Me.Icon = AplikaciaWin.MainForm.Icon
        End If

        ' VytvorHlavicku reads the document types selected in the lookups filled here, so this
        ' must run before any import.
        InitValues()
        Dim uow As New UnitOfWorkEcoSun(AplikaciaData)
        BButtonEditAdresar.Text = uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZatazenkaCesta & "\out"

    End Sub

    ''' <summary>
    ''' Fills the three document-type lookups from one unit of work. Each list is restricted by the
    ''' code of the type's movement: 200 for BLookUpEditTypDokladu, 218 for BLookUpEditTypDokladuPDP
    ''' and 215 for BLookUpEditTypDokladuEU.
    ''' </summary>
    Private Sub InitValues()

        ' Inicializace ComboBoxu pre typ dokladu

        Dim uow As New UnitOfWorkEcoSun(AplikaciaData)

        Dim TypFilter As CriteriaOperator
        Dim TypFilter1 As CriteriaOperator
        Dim TypFilter2 As CriteriaOperator

        Dim lTypDokladuList As XPCollectionSun
        Dim lTypDokladuList1 As XPCollectionSun
        Dim lTypDokladuList2 As XPCollectionSun

        TypFilter = CriteriaOperator.Parse("TypPohybu.Kod = 200")
        lTypDokladuList = New XPCollectionSun(uow, GetType(tDokladTyp), TypFilter, New SortProperty() {})
        ' Items show Kod and Nazov. VytvorHlavicku later casts the selected EditValue to
        ' tDokladTyp and reads its Oid.
        SpolFun.BindXpoLookup(BLookUpEditTypDokladu, "Kod", lTypDokladuList, "Oid", New String() {"Kod", "Nazov"}, Nothing, 0)

        TypFilter1 = CriteriaOperator.Parse("TypPohybu.Kod = 218")
        lTypDokladuList1 = New XPCollectionSun(uow, GetType(tDokladTyp), TypFilter1, New SortProperty() {})
        SpolFun.BindXpoLookup(BLookUpEditTypDokladuPDP, "Kod", lTypDokladuList1, "Oid", New String() {"Kod", "Nazov"}, Nothing, 0)

        TypFilter2 = CriteriaOperator.Parse("TypPohybu.Kod = 215")
        lTypDokladuList2 = New XPCollectionSun(uow, GetType(tDokladTyp), TypFilter2, New SortProperty() {})
        SpolFun.BindXpoLookup(BLookUpEditTypDokladuEU, "Kod", lTypDokladuList2, "Oid", New String() {"Kod", "Nazov"}, Nothing, 0)

    End Sub

    ''' <summary>
    ''' Returns True only when the directory box is filled and names an existing directory. On
    ''' failure it shows a blocking message and focuses the box so the user can correct it.
    ''' </summary>
    Private Function Validator() As Boolean
        ' Validace vstupů formuláře

        Dim retval As Boolean = False

        If (BButtonEditAdresar.Text.IsEmpty) Then
            Info.Zakaz("Nie je zadaný adresár pre import!")
            BButtonEditAdresar.Select()
        ElseIf (My.Computer.FileSystem.DirectoryExists(BButtonEditAdresar.Text) = False) Then
            Info.Zakaz("Zadaný adresár neexistuje!")
            BButtonEditAdresar.Select()
        Else
            retval = True
        End If
        Return retval
    End Function

    ''' <summary>
    ''' Imports every CSV file in pAdresar and returns True only if each file imported. pTextNavrat
    ''' collects one error line per failed file, then the count of successful files and the summary
    ''' from ZatazenkyCisla.
    ''' </summary>
    Public Function ImportSpusti(ByVal pAdresar As String, ByRef pTextNavrat As String) As Boolean

        Dim retVal As Boolean = True

        Dim Subor As String = String.Empty

        Dim AdresarInfo As DirectoryInfo
        Dim ZalohaInfo As DirectoryInfo

        Dim SuboryCSV() As FileInfo

        Dim ProcOk As Int32

        pTextNavrat = String.Empty

        AdresarInfo = New DirectoryInfo(pAdresar)
        ' Finished files are moved into the Zaloha subfolder of the import directory.
        ZalohaInfo = New DirectoryInfo(IO.Path.Combine(AdresarInfo.FullName, "Zaloha"))

        If (Subory.AdresarKontrola(AdresarInfo.FullName) = False) Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", AdresarInfo.FullName)
            Return False
        End If

        ' The backup folder is created when missing. Without it ImportCSV could not move finished
        ' files out of the import directory.
        If (Subory.AdresarKontrolaVytvor(ZalohaInfo.FullName, True) = False) Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", ZalohaInfo.FullName)
            Return False
        End If

        ' Only the directory itself is scanned, so files already moved into Zaloha are not picked
        ' up again.
        SuboryCSV = AdresarInfo.GetFiles("*.csv", SearchOption.TopDirectoryOnly)

        If (SuboryCSV.Count = 0) Then
            pTextNavrat = String.Format("Adresár ""{0}"" neobsahuje žiadne CSV súbory!", AdresarInfo.FullName)
            Return False
        End If

        For Each suborcsv As FileInfo In SuboryCSV

            Subor = String.Empty

            ' A failing file does not stop the loop. The remaining files are still imported, and
            ' the failure only turns the overall result False.
            If (Me.ImportCSV(suborcsv, AdresarInfo, ZalohaInfo, Subor) = False) Then
                pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, Subor, vbCrLf)
                retVal = False
            Else
                ProcOk = CType((ProcOk + 1), Int32)
            End If
        Next

        ' Example: the first file succeeds and the second fails early. The result is the error
        ' line, an empty line, then count 1 with the first file's summary. Trim removes leading
        ' and trailing CR and LF characters, such as the lone separator when no file failed.
        pTextNavrat = String.Format("{0}{1}Počet naimportovaných súborov: {2}. {3}", pTextNavrat, vbCrLf, ProcOk, Me.ZatazenkyCisla)
        pTextNavrat = pTextNavrat.Trim(vbCrLf.ToCharArray())

        Return retVal

    End Function

    ''' <summary>
    ''' Pre-pass that checks each non-empty line is either a recognised header or a data row wide
    ''' enough for the header above it. This keeps the fixed field indexes used later in ImportCSV
    ''' and the builders inside the split row.
    ''' </summary>
    Private Shared Function KontrolaFormatuCSV(pObsah As String, pSuborMeno As String, ByRef pTextNavrat As String) As Boolean

        Dim iRiadok As Integer = 0
        Dim iPocetStlpcovOk As Integer = 0
        pTextNavrat = String.Empty

        ' Lines are split on CR only, and the Trim below removes the LF left at the start of each
        ' following line. Empty lines are skipped but still counted in iRiadok, so the line
        ' numbers in messages match the file.
        Dim RadkyAL As String() = pObsah.Split(vbCr)

        For Each RADOK0 As String In RadkyAL

            iRiadok += 1
            Dim RADOK As String = RADOK0.Trim(vbCrLf.ToCharArray())

            If (RADOK = String.Empty) Then
                Continue For
            End If

            Dim PolozkyAL As String() = RADOK.Split(";"c)

            ' A header is recognised by Mena in field 21, 23 or 25, tested in that order, and sets
            ' the minimum width to 40, 42 or 37. Example: a header with Mena at index 23 sets 42,
            ' so a later data row of 41 fields is rejected. The most recent header applies to the
            ' rows after it.
            If PolozkyAL.Length > 21 AndAlso PolozkyAL(21) = "Mena" Then
                iPocetStlpcovOk = 40
            ElseIf PolozkyAL.Length > 23 AndAlso PolozkyAL(23) = "Mena" Then
                iPocetStlpcovOk = 42
            ElseIf PolozkyAL.Length > 25 AndAlso PolozkyAL(25) = "Mena" Then
                iPocetStlpcovOk = 37
            Else

                ' A data row that appears before any header means the file is not a supported
                ' export.
                If iPocetStlpcovOk = 0 Then
                    pTextNavrat = String.Format("Súbor ""{0}"" má nepodporovaný formát CSV (riadok {1}). Očakáva sa export SuperFaktúry so stĺpcami oddelenými bodkočiarkou a podporovanou hlavičkou so stĺpcom Mena.", pSuborMeno, iRiadok)
                    Return False
                End If

                If PolozkyAL.Length < iPocetStlpcovOk Then
                    pTextNavrat = String.Format("Súbor ""{0}"" má nesprávny formát CSV na riadku {1}. Riadok obsahuje {2} stĺpcov, očakáva sa aspoň {3}.", pSuborMeno, iRiadok, PolozkyAL.Length, iPocetStlpcovOk)
                    Return False
                End If
            End If

        Next

        ' Reached with zero only when every line of the content was empty.
        If iPocetStlpcovOk = 0 Then
            pTextNavrat = String.Format("Súbor ""{0}"" neobsahuje podporovanú hlavičku CSV pre import SuperFaktúry.", pSuborMeno)
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Imports one file: reads it whole, validates it, creates invoices row by row, then moves it
    ''' into pZaloha. Returns False with a message when the file is missing, empty or unreadable,
    ''' has an unsupported layout, or cannot be moved. Exceptions from row parsing or the database
    ''' are not caught here. They leave the file in place while earlier rows stay committed.
    ''' </summary>
    Private Function ImportCSV(ByVal pSubor As FileInfo, ByVal pAdresar As DirectoryInfo, ByVal pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean

        Dim retVal As Boolean = True

        Dim iRiadok As Int32 = 0
        Dim iRiadokOk As Int32 = 0

        Dim iFaktura As Integer = 0
        Dim iFakturaImp As Integer = 0
        Dim iFakturaExist As Integer = 0

        Dim lZalohaSubor As FileInfo 'tento je do zalohy
        Dim lPrenesSubor As FileInfo 'ten odidem spracovat
        Dim lObsahCSV As String

        Dim RadkyAL As String() 'Vrati cele riadky

        pTextNavrat = String.Empty
        ' The backup path keeps the file name, so a file with the same name from an earlier run is
        ' replaced.
        lZalohaSubor = New FileInfo(IO.Path.Combine(pZaloha.FullName, pSubor.Name))
        lPrenesSubor = New FileInfo(IO.Path.Combine(pAdresar.FullName, pSubor.Name))

        If (lPrenesSubor.Exists = False) Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", lPrenesSubor.FullName)
            Return False
        End If

        ' A read error is turned into empty content, so it is reported with the same message as an
        ' empty file.
        Try
            lObsahCSV = Subory.FileToStr(lPrenesSubor.FullName)
        Catch ex As Exception
            lObsahCSV = String.Empty
        End Try

        If (lObsahCSV.IsEmpty) Then
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné načítať, alebo má nulový obsah!", lPrenesSubor.FullName)
            Return False
        End If

        If Not KontrolaFormatuCSV(lObsahCSV, pSubor.Name, pTextNavrat) Then
            Return False
        End If

        ' The number of CR characters serves as the total for the progress display. Header and
        ' empty lines are included in it, and the running counter is kept from passing it.
        iRiadok = Retazce.PocetVyskytov(lObsahCSV, vbCr)

        AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, iRiadok.ToString(), -1, True, False)

        ' One unit of work serves the whole file, and each invoice is committed before the next
        ' row is read.
        Dim uow As New UnitOfWorkEcoSun(AplikaciaData)

        Dim lHlavicka As tDokladVE = Nothing
        Dim lPolozka As tPolFS = Nothing
        Dim lUhrada As tSaldo = Nothing
        Dim iNazovFirmy As String = "" ' Pre vytvorenie Skratenynazov(pre tOrganizacia vytvor v tHlavicka)

        RadkyAL = lObsahCSV.Split(vbCr)

        For Each RADOK0 As String In RadkyAL

            '  Citanie radkov
            Dim RADOK As String = RADOK0.Trim(vbCrLf.ToCharArray())

            If RADOK = "" Then
                Continue For
            End If

            '  Zistovanie s akou verziou Superfaktury importujem.
            '  Nastavenie premennej podla systemu
            If RADOK.Split(";"c)(21) = "Mena" Then
                ' Header rows only switch the layout and are not imported. Reading fields 21, 23
                ' and 25 stays within the row because KontrolaFormatuCSV required at least 37
                ' fields per data row and a longer row for each matched header.
                VarCSV = "V21v"  'do 1.1.2025 vystavane doklady
                Continue For

            ElseIf RADOK.Split(";"c)(23) = "Mena" Then
                VarCSV = "V23x" ' uz v systeme SK po 1.1.2025
                Continue For

            ElseIf RADOK.Split(";"c)(25) = "Mena" Then
                VarCSV = "V25z" 'fakturu vystavene praveho cudzinca
                Continue For

            End If

            ' Numbers data rows only, starting at 1.
            iRiadokOk += 1

            If iRiadokOk > iRiadok Then
                iRiadokOk = iRiadok - 1
            End If
            ' The progress text shows the position, the invoice number from field 0 and the
            ' company name from field 5.
            AplikaciaWin.AktualizujProgress(String.Format("{0}/{1}: FV {2} {3}: ", iRiadokOk, iRiadok, RADOK.Split(";"c)(0), RADOK.Split(";"c)(5)), String.Empty, String.Empty, iRiadokOk, False, False)


            If VarCSV = "V23x" Then

                ' In this layout field 0 is the invoice number. Rows where it parses as zero are
                ' skipped, and a non-numeric value raises an exception that ends the file.
                If CType(RADOK.Split(";"c)(0), Decimal) = 0 Then
                    'Pri vystavení FA, ktoru treba stornovat. Superfaktura takéhoto "padla". Na faktúre nieje identifikačné číslo faktúry.
                    Continue For
                End If

                '  hledam hlavicku
                If Me.BCheckEditCisloFa.Checked Then
                    ' With the checkbox on, existing invoices are matched on CisloKV as text.
                    ' Otherwise they are matched on CisloFa as an integer, so field 0 must then
                    ' fit into Int32.
                    lHlavicka = uow.FindObject(Of tDokladVE)(CriteriaOperator.Parse(String.Format("{0} = ?", "CisloKV"), RADOK.Split(";"c)(0)))

                Else
                    lHlavicka = uow.FindObject(Of tDokladVE)(CriteriaOperator.Parse(String.Format("{0} = ?", "CisloFa"), CInt(RADOK.Split(";"c)(0))))

                End If

                ' Vytvorení dokladu
                If lHlavicka Is Nothing Then

                    ' Each logged row opens its own logger for the SuperfakturaImport log, and
                    ' Using releases it right after the single message.
                    Using myLogger As IFileLogger = EcoSun.Data.Logger.GetLogger(uow.AplikaciaData, "SuperfakturaImport", False, True, True, "txt", "")

                        myLogger.ReportInfo("* Nový doklad: " & RADOK.Split(";"c)(0) & "  firma " & RADOK.Split(";"c)(5) & " dátum  " & RADOK.Split(";"c)(13) & ".")

                    End Using

                    ' Vytvorenie dokladu
                    iFaktura = iFaktura + 1
                    ' VytvorHlavicku repeats the lookup and, since nothing was found, builds a new
                    ' header with its organisation and document type.
                    lHlavicka = VytvorHlavicku(uow, pSubor.Name, RADOK)

                    ' Field 18 holds the zero-rate base and field 20 the base for the item built
                    ' with key 23. An item is added only for a non-empty base, so an invoice can
                    ' end up with two, one or no items.
                    If (RADOK.Split(";"c)(18)).IsNotEmpty Then
                        lPolozka = VytvorPolozku(uow, RADOK, lHlavicka, "0")
                        If (Not lPolozka Is Nothing) Then
                            lHlavicka.Polozky.Add(lPolozka)
                        End If
                    End If


                    If (RADOK.Split(";"c)(20)).IsNotEmpty Then
                        lPolozka = VytvorPolozku(uow, RADOK, lHlavicka, "23")
                        If (Not lPolozka Is Nothing) Then
                            lHlavicka.Polozky.Add(lPolozka)
                        End If
                    End If

                    lHlavicka.Prepocet()

                    If Me.BCheckEditCisloFa.Checked Then
                    Else
                        ' CisloFa is reassigned from field 0 while AplikacnaLogikaVypnuta is set,
                        ' and the flag is reset afterwards. With the checkbox on, this import does
                        ' not set CisloFa.
                        lHlavicka.AplikacnaLogikaVypnuta = True
                        lHlavicka.CisloFa = CType(RADOK.Split(";"c)(0), Int32)
                        lHlavicka.AplikacnaLogikaVypnuta = False
                    End If
                    uow.CommitChanges()


                Else

                    Using myLogger As IFileLogger = EcoSun.Data.Logger.GetLogger(uow.AplikaciaData, "SuperfakturaImport", False, True, True, "txt", "")

                        myLogger.ReportInfo("* Neimportujem doklad: " & RADOK.Split(";"c)(0) & "  firma " & RADOK.Split(";"c)(5) & " dátum  " & RADOK.Split(";"c)(13) & ".")

                    End Using

                    ' For an invoice that already exists, the row is only logged and counted;
                    ' nothing in the database changes.
                    iFakturaExist = iFakturaExist + 1

                End If

            ElseIf VarCSV = "V25z" Then '=> test nového exportu zo Superfaktury Cudzinca.

                ' V25z rows are keyed on field 3, where VytvorHlavicku searches and returns any
                ' existing invoice unchanged, so no lookup is done here. These rows are not
                ' counted in iFaktura or iFakturaExist.
                If CType(RADOK.Split(";"c)(3), Decimal) = 0 Then
                    'Pri vystavení FA, ktoru treba stornovat. Superfaktura takéhoto "padla". Na faktúre nieje identifikačné číslo faktúry.
                    Continue For
                End If

                lHlavicka = VytvorHlavicku(uow, pSubor.Name, RADOK)

                'V tomto pripade kedy na faktúre je len nulová účtovná hladina. Na faktuúre nieje ani jadna polozka.
                'Takze vytyvorim ktoru potrebe. Nerobit kontrolu na 20%..., kedze umozniť aj 0% sadzby na položke.

                lPolozka = VytvorPolozku01020(uow, RADOK, lHlavicka, "0")
                If (Not lPolozka Is Nothing) Then
                    lHlavicka.Polozky.Add(lPolozka)
                End If

                ' Each call creates at most one item for its rate key (0, M or V) and attaches it
                ' to the header itself. It returns Nothing when that rate has no base.
                lPolozka = VytvorPolozku01020(uow, RADOK, lHlavicka, "M")
                If (Not lPolozka Is Nothing) Then
                    lHlavicka.Polozky.Add(lPolozka)
                End If

                lPolozka = VytvorPolozku01020(uow, RADOK, lHlavicka, "V")
                If (Not lPolozka Is Nothing) Then
                    lHlavicka.Polozky.Add(lPolozka)
                End If

                lHlavicka.Prepocet()

                ' The flag stays set through the number assignment, SaldoPrepocet and the commit.
                lHlavicka.AplikacnaLogikaVypnuta = True

                If Me.BCheckEditCisloFa.Checked Then
                Else
                    ' CisloFa takes field 0 here, while VytvorHlavicku looked up the invoice and
                    ' stored CisloKV from field 3.
                    lHlavicka.CisloFa = CType(RADOK.Split(";"c)(0), Int32)
                End If

                lHlavicka.SaldoPrepocet()
                uow.CommitChanges()

                ' Vytvoření úhrady s originálním číslem dokladu
                ' Robit iba ak je uvedena uhrada na export.
                If RADOK.Split(";"c)(35) <> "" Then
                    ' A payment is created only when field 35 is not empty. It goes into the
                    ' header's saldo, which is then summed and committed a second time.
                    lUhrada = VytvorUhradu(uow, RADOK, lHlavicka)
                    lHlavicka.Saldo.SumujUhradene(True)
                    uow.CommitChanges()
                End If


            ElseIf VarCSV = "V21v" Then

                ' Same zero-number skip as in V23x. Field 0 again identifies the invoice.
                If CType(RADOK.Split(";"c)(0), Decimal) = 0 Then
                    'Pri vystavení FA, ktoru treba stornovat. Superfaktura takéhoto "padla". Na faktúre nieje identifikačné číslo faktúry.
                    Continue For
                End If


                If Me.BCheckEditCisloFa.Checked Then
                    lHlavicka = uow.FindObject(Of tDokladVE)(CriteriaOperator.Parse(String.Format("{0} = ?", "CisloKV"), RADOK.Split(";"c)(0)))
                Else
                    lHlavicka = uow.FindObject(Of tDokladVE)(CriteriaOperator.Parse(String.Format("{0} = ?", "CisloFa"), CInt(RADOK.Split(";"c)(0))))
                End If

                ' Vytvorení dokladu
                If lHlavicka Is Nothing Then ' Jestli nebyl doklad nalezen vytvorime jej

                    Using myLogger As IFileLogger = EcoSun.Data.Logger.GetLogger(uow.AplikaciaData, "SuperfakturaImport", False, True, True, "txt", "")

                        myLogger.ReportInfo("* Nový doklad: " & RADOK.Split(";"c)(0) & "  firma " & RADOK.Split(";"c)(5) & " dátum  " & RADOK.Split(";"c)(13) & ".")

                    End Using

                    ' Vytvoření dokladu
                    iFaktura = iFaktura + 1
                    lHlavicka = VytvorHlavicku(uow, pSubor.Name, RADOK)

                    ' This layout builds only the zero-rate item, from fields 18 and 19.
                    If (RADOK.Split(";"c)(18)).IsNotEmpty Then
                        lPolozka = VytvorPolozku(uow, RADOK, lHlavicka, "0")
                        If (Not lPolozka Is Nothing) Then
                            lHlavicka.Polozky.Add(lPolozka)
                        End If
                    End If

                    lHlavicka.Prepocet()

                    ' The flag stays set through the number assignment, SaldoPrepocet and the
                    ' commit.
                    lHlavicka.AplikacnaLogikaVypnuta = True

                    If Me.BCheckEditCisloFa.Checked Then
                    Else
                        lHlavicka.CisloFa = CType(RADOK.Split(";"c)(0), Int32)
                    End If

                    lHlavicka.SaldoPrepocet()
                    uow.CommitChanges()

                Else

                    Using myLogger As IFileLogger = EcoSun.Data.Logger.GetLogger(uow.AplikaciaData, "SuperfakturaImport", False, True, True, "txt", "")

                        myLogger.ReportInfo("* Neimportujem doklad: " & RADOK.Split(";"c)(0) & "  firma " & RADOK.Split(";"c)(5) & " dátum  " & RADOK.Split(";"c)(13) & ".")

                    End Using

                    iFakturaExist = iFakturaExist + 1

                End If

            Else

            End If

        Next

        ' Final progress update once every row has been read.
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

        ' Přesun obsazeného souboru do archivu
        Subory.SuborVymaz(lZalohaSubor.FullName)

        ' The earlier backup was deleted first because FileInfo.MoveTo does not overwrite an
        ' existing file. If the move fails, the rows already committed stay saved, but the file is
        ' reported as failed.
        Try
            lPrenesSubor.MoveTo(lZalohaSubor.FullName)
        Catch ex As Exception
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné presunúť do ""{1}""!", lPrenesSubor.FullName, lZalohaSubor.FullName)
            retVal = False
        End Try
        ' Example: 5 new V23x rows and 2 existing ones give "DOKLADY
        ' importované:5/neimportované:2.".
        Me.ZatazenkyCisla = "DOKLADY importované:" & iFaktura.ToString & "/neimportované:" & iFakturaExist.ToString & "."
        Return retVal

    End Function

    ''' <summary>
    ''' Returns the invoice for one data row. An existing tDokladVE with the same number is returned
    ''' untouched. Otherwise a new one is filled from the row and linked to an organisation found or
    ''' created by ICO or name. Field positions depend on VarCSV: the defaults match V23x and are
    ''' overwritten for each known layout. New objects live only in Uow until the caller commits.
    ''' </summary>
    Private Function VytvorHlavicku(ByVal Uow As UnitOfWorkEcoSun, ByVal pSuborMeno As String, ByVal pRiadok As String) As tDokladVE

        ' Vytvorenie doklad z jednoho radku protokolu

        Dim Hlavicka As tDokladVE = Nothing
        Dim typdokladu As tDokladTyp = Nothing ' Typ dokladu (PDP, FA, Prijemko)
        Dim TypDokladuId As Guid

        Dim CislodokladuSuperF As String = pRiadok.Split(";"c)(0)
        Dim zmennavalutacase As String = pRiadok.Split(";"c)(23) 'tato je na hlavicke zamennej valuty
        Dim zmennykurscase As String = pRiadok.Split(";"c)(28)

        ' Hlavicka
        If VarCSV = "V21v" Then

            CislodokladuSuperF = pRiadok.Split(";"c)(0)
            zmennavalutacase = pRiadok.Split(";"c)(21)
            zmennykurscase = pRiadok.Split(";"c)(26)

        ElseIf VarCSV = "V23x" Then

            CislodokladuSuperF = pRiadok.Split(";"c)(0)
            zmennavalutacase = pRiadok.Split(";"c)(23)
            zmennykurscase = pRiadok.Split(";"c)(28)

        ElseIf VarCSV = "V25z" Then

            CislodokladuSuperF = pRiadok.Split(";"c)(3)
            zmennavalutacase = pRiadok.Split(";"c)(25)
            zmennykurscase = pRiadok.Split(";"c)(30)

        End If

        '  hledam hlavicku
        If Me.BCheckEditCisloFa.Checked Then
            ' Same matching rule as in ImportCSV. With the checkbox off, the number must convert
            ' with CInt.
            Hlavicka = Uow.FindObject(Of tDokladVE)(CriteriaOperator.Parse(String.Format("{0} = ?", "CisloKV"), CislodokladuSuperF))
        Else
            Hlavicka = Uow.FindObject(Of tDokladVE)(CriteriaOperator.Parse(String.Format("{0} = ?", "CisloFa"), CInt(CislodokladuSuperF)))
        End If

        ' Vytvoření dokladu
        If Hlavicka Is Nothing Then ' Jestli nebyl doklad nalezen

            'Hlavicka
            Hlavicka = New tDokladVE(Uow)
            ' The new header gets its own Oid.
            Hlavicka.Oid = Guid.NewGuid()

            ' Mena a kurz
            If zmennavalutacase = "EUR" Then
                ' EUR invoices are domestic with rate 1. Any other code sets CudziaMena, takes the
                ' rate from the row and looks up tMena by that code. Mena stays empty when no such
                ' currency exists.
                Hlavicka.Kurz = CType(1, Decimal)
                Hlavicka.CudziaMena = False
            Else
                Hlavicka.CudziaMena = True
                Hlavicka.Kurz = CType(zmennykurscase, Decimal)

                Hlavicka.Mena = Uow.FindObject(Of tMena)(CriteriaOperator.Parse(String.Format("{0} = ?", "KodMeny"), zmennavalutacase))
            End If

            ' Field 8 is the customer's VAT ID. Empty selects BLookUpEditTypDokladu, and a prefix
            ' other than SK selects BLookUpEditTypDokladuEU. An SK prefix chooses between the PDP
            ' and standard lookups by a layout-specific field. Example for V23x: field 25 empty or
            ' 0 gives the PDP type, and any other value gives the standard type.
            If (pRiadok.Split(";"c)(8).IsEmpty) Then
                ' IČ DPH je prázdné => PDP nebo FA
                TypDokladuId = CType(Me.BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid
                ' The type is reloaded by Oid so the object belongs to Uow rather than to the unit
                ' of work behind the lookup.
                typdokladu = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), TypDokladuId))


            Else
                ' FA
                If pRiadok.Split(";"c)(8).Substring(0, 2) = "SK" Then
                    'ak sa top[ovi DOklad na Slovensku.

                    'Vytvorit PDP
                    If VarCSV = "V21v" Then
                        'Tato verzia do 1.da 31.12.2024

                        '218 Pohladavky za fakturované tržby - preddavky  W/
                        'Podobne je to vinak v PdUU (najma pri uhradach pred FA) - tam je
                        'aj Polozka "v hlavicke" s pshType=218 (cize zalohy) a
                        'za nou Faktura a  Uhrada s 115  cize TREBA vytvorit VZAJOMNY Zapocet

                        If (pRiadok.Split(";"c)(23)).IsEmpty Or pRiadok.Split(";"c)(23) = "0" Then

                            ' In V21v the deciding field is 23.
                            TypDokladuId = CType(Me.BLookUpEditTypDokladuPDP.EditValue, tDokladTyp).Oid
                            typdokladu = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), TypDokladuId))
                        Else
                            TypDokladuId = CType(Me.BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid
                            typdokladu = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), TypDokladuId))

                        End If

                    ElseIf VarCSV = "V23x" Then 'Tato verzia: nezavisle od 31.12.2024 - dôležitý dátum
                        'V tejto verzii ide o zálohovú faktúru
                        'Doklad vystavenaviaco, ktory je uhradeny vydava samostatne a odpratruje sa "po ruke"

                        If (pRiadok.Split(";"c)(25)).IsEmpty Or pRiadok.Split(";"c)(25) = "0" Then

                            ' In V23x the deciding field is 25.
                            TypDokladuId = CType(Me.BLookUpEditTypDokladuPDP.EditValue, tDokladTyp).Oid
                            typdokladu = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), TypDokladuId))
                        Else
                            TypDokladuId = CType(Me.BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid
                            typdokladu = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), TypDokladuId))

                        End If


                    ElseIf VarCSV = "V25z" Then 'Doklad pochádza zo zahraničia, ale vystavovateľ je Slovenská firma.

                        ' In V25z the deciding field is 27.
                        If (pRiadok.Split(";"c)(27)).IsEmpty Or pRiadok.Split(";"c)(27) = "0" Then

                            TypDokladuId = CType(Me.BLookUpEditTypDokladuPDP.EditValue, tDokladTyp).Oid
                            typdokladu = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), TypDokladuId))
                        Else
                            TypDokladuId = CType(Me.BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid
                            typdokladu = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), TypDokladuId))

                        End If

                    End If

                Else
                    'Vytvorit FA

                    TypDokladuId = CType(Me.BLookUpEditTypDokladuEU.EditValue, tDokladTyp).Oid
                    typdokladu = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), TypDokladuId))

                End If

            End If

            Hlavicka.Typ = typdokladu
            Hlavicka.FA = True
            Hlavicka.DL = False

            Hlavicka.VS = pRiadok.Split(";"c)(3) 'IDENTiFIKACNE ČISLO FAKTÚRY

            Hlavicka.CisloKV = CType(CislodokladuSuperF, String)
            ' In every layout, Datum, DatumDanPln and DatumP take field 15, DatumV field 13 and
            ' DatumSplatnosti field 14. Each value is converted with CType, so an empty or
            ' unparsable date raises an exception.
            Hlavicka.Datum =
                                    CType(pRiadok.Split(";"c)(15), Date) ' dátum vytvorenia a odoslania z Superfaktury
            Hlavicka.DatumDanPln = CType(pRiadok.Split(";"c)(15), Date)
            Hlavicka.DatumV = CType(pRiadok.Split(";"c)(13), Date) ' dátum  dodania 
            Hlavicka.DatumSplatnosti = CType(pRiadok.Split(";"c)(14), Date)
            Hlavicka.DatumP = CType(pRiadok.Split(";"c)(15), Date)

            Hlavicka.Popis = pSuborMeno

            If Me.BCheckEditCisloFa.Checked Then
            Else
                ' With the checkbox off, the invoice number is also stored numerically, so it must
                ' fit into Int32.
                Hlavicka.CisloFa = CType(CislodokladuSuperF, Int32)
            End If


            'Firma
            'Vychádzam z Nazvu Firmy a IČO. Ak je nová tak pridanie novej firmy.

            Dim lOrganizacia As tOrganizacia
            ' An empty ICO in field 6 falls back to matching the name in field 5. A matched
            ' organisation is used as it is, without updating its data from the row.
            If pRiadok.Split(";"c)(6).IsEmpty Then
                lOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Nazov"), pRiadok.Split(";"c)(5)))
            Else
                lOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ? ", "ICO"), pRiadok.Split(";"c)(6)))
            End If

            If lOrganizacia Is Nothing Then
                ' A new organisation gets name, ICO, DIC and IČ DPH from fields 5 to 8. It also
                ' gets one address with the street from field 11 and the country found by its full
                ' name in field 12; the country stays empty when nothing matches.
                lOrganizacia = New tOrganizacia(Uow) With {
                                            .Nazov = pRiadok.Split(";"c)(5),
                                            .ICO = pRiadok.Split(";"c)(6),
                                                                    .DIC = pRiadok.Split(";"c)(7),
                                                                    .ICDPH = pRiadok.Split(";"c)(8)
                                                                    }

                ' Vytvorenie adresy organizácie
                Dim lAdresa As New tAdresa(Uow) With {
                                            .Ulica = pRiadok.Split(";"c)(11)
                                                            }
                Dim stat As tStat
                stat = Uow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0}= ? ", "PlnyNazov"), pRiadok.Split(";"c)(12)))
                lAdresa.Stat = stat

                lOrganizacia.FakturacnaAdresa = lAdresa
                lOrganizacia.Adresy.Add(lAdresa)
                ' SkratenyNazov is imp followed by today's date as text in the current culture's
                ' format, so organisations created on the same day share it.
                lOrganizacia.SkratenyNazov = "imp" & Date.Now.Date.ToString


            End If

            ' Přiřazení firmy k dokladu
            Hlavicka.Organizacia = lOrganizacia
            ' The invoice copies the organisation's billing address when there is one, and takes
            ' its IČ DPH from the organisation. For an existing organisation, the stored value
            ' wins over field 8.
            If Not (lOrganizacia.FakturacnaAdresa Is Nothing) Then

                Hlavicka.FakturacnaAdresa = Hlavicka.Organizacia.FakturacnaAdresa
            End If
            Hlavicka.ICDPH = lOrganizacia.ICDPH

        Else 'Faktúru mám v OASISe vytvorenu.
            'Zatial nerobim nič.

        End If 'hlavicku dokladu máme vytvorenu alebo vytvoríme.

        Return Hlavicka


    End Function


    ''' <summary>
    ''' Builds one item for V21v or V23x rows. Key 0 uses the zero VAT rate with base and tax from
    ''' fields 18 and 19. Key 23 uses the application's ZakladnaSadzbaDPH with fields 20 and 21.
    ''' Each item uses quantity 1 and the card of catalog "." in warehouse 00, with the row's
    ''' description as an RTF note.
    ''' </summary>
    Private Function VytvorPolozku(ByVal Uow As UnitOfWorkEcoSun, ByVal pRiadok As String, ByVal OasisHlavicka As tDokladVE, ByVal hladina As String) As tPolFS

        Dim currentCard As tKarta = Nothing

        Dim KodSkladu As String = "00"
        Dim Sklad As tSklad = Nothing

        Dim cisloKatalogu As String = "."

        Sklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Cislo"), KodSkladu))
        If Sklad Is Nothing Then

            Sklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Cislo"), "00"))

        End If

        ' The card must exist, because its catalog's MJ is read below.
        currentCard = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("({0}.{1}= ?) And ({2}.{3} = ?)",
        "Katalog", "Cislo", "Sklad", "Cislo"), cisloKatalogu, Sklad.Cislo))

        Dim itemText As String = ""
        Dim cenabezDPH As String = ""
        Dim percentnesto As String = ""

        ' The description field moves with the layout (39, 41 or 43). Texts of 100 characters or
        ' more are cut to their first 99, so a 150-character text keeps 99.
        If VarCSV = "V21v" Then
            ' Vo verzii pre rok 2024 a starší
            If pRiadok.Split(";"c)(39).Length < 100 Then
                itemText = pRiadok.Split(";"c)(39)
            Else
                itemText = pRiadok.Split(";"c)(39).Substring(0, 99)
            End If
        ElseIf VarCSV = "V23x" Then
            'Vo verzii pre rok 2025
            If pRiadok.Split(";"c)(41).Length < 100 Then
                itemText = pRiadok.Split(";"c)(41)
            Else
                itemText = pRiadok.Split(";"c)(41).Substring(0, 99)
            End If
        ElseIf VarCSV = "V25z" Then

            If pRiadok.Split(";"c)(43).Length < 100 Then
                itemText = pRiadok.Split(";"c)(43)
            Else
                itemText = pRiadok.Split(";"c)(43).Substring(0, 99)
            End If
        End If

        Dim itemModel As tPolFS = New tPolFS(Uow)

        itemModel.SetDokladFenrevel(OasisHlavicka)
        itemModel.Poznamka = Retazce.Text2Rtf(itemText)

        itemModel.SkladKarta = currentCard

        itemModel.MJ = currentCard.Katalog.MJ

        itemModel.Vydaj = 1
        itemModel.Vydaj_mj = 1


        Select Case hladina

            Case "0"

                itemModel.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), "0"))
                cenabezDPH = pRiadok.Split(";"c)(18) ' zaklad
                percentnesto = pRiadok.Split(";"c)(19) ' dan


            Case "23"

                itemModel.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), Uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))
                cenabezDPH = pRiadok.Split(";"c)(20) ' zaklad
                percentnesto = pRiadok.Split(";"c)(21) ' dan


            Case Else

        End Select

        ' Domestic invoices get CenaBezDph and CenaDph, foreign-currency invoices the Cm prices.
        ' The price with VAT is base plus tax, so base 100 and tax 23 give 123.
        If OasisHlavicka.CudziaMena = False Then

            itemModel.CenaBezDph = CType(cenabezDPH, Decimal)
            itemModel.CenaDph = CType(cenabezDPH, Decimal) + CType(percentnesto, Decimal)

        Else

            itemModel.CmCenaBezDph = CType(cenabezDPH, Decimal)
            itemModel.CmCenaDph = CType(cenabezDPH, Decimal) + CType(percentnesto, Decimal)

        End If

        'otočka
        If itemModel.CenaBezDph < 0 Then

            '  CenaB- položky sú záporě

            itemModel.Vydaj = -1
            ' A negative base is stored as quantity -1 with positive prices. Example: base -100
            ' and tax -23 become Vydaj -1, CenaBezDph 100 and CenaDph 123. The test reads
            ' CenaBezDph, which this method fills only for domestic invoices.
            itemModel.Vydaj_mj = -1
            itemModel.CenaBezDph = itemModel.CenaBezDph * -1
            itemModel.CenaDph = itemModel.CenaDph * -1
            itemModel.CmCenaBezDph = itemModel.CmCenaBezDph * -1
            itemModel.CmCenaDph = itemModel.CmCenaDph * -1

        End If

        Return itemModel

    End Function


    ''' <summary>
    ''' Builds the item for one VAT rate of a V25z row. Fields 18/19, 20/21 and 22/23 hold base and
    ''' tax for the zero rate, ZnizenaSadzbaDPH and ZakladnaSadzbaDPH. VM0 picks the rate, and the
    ''' item is created, attached to OasisHlavicka and returned only when that base is non-zero;
    ''' otherwise Nothing comes back. Example: fields 20 and 21 of 50 and 5 with VM0 = M give
    ''' CenaBezDph 50 and CenaDph 55.
    ''' </summary>
    Private Function VytvorPolozku01020(ByVal Uow As UnitOfWorkEcoSun, ByVal pRiadok As String, ByVal OasisHlavicka As tDokladVE, ByVal VM0 As String) As tPolFS

        Dim currentCard As tKarta = Nothing

        Dim KodSkladu As String = "00"
        Dim Sklad As tSklad = Nothing
        Dim cisloKatalogu As String = "."

        Sklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Cislo"), KodSkladu))
        If Sklad Is Nothing Then

            Sklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Cislo"), "00"))

        End If

        currentCard = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("({0}.{1}= ?) And ({2}.{3} = ?)",
        "Katalog", "Cislo", "Sklad", "Cislo"), cisloKatalogu, Sklad.Cislo))

        ' The description comes from field 36 in this layout and is cut to 99 characters when it
        ' has 100 or more.
        Dim itemText As String = ""

        'Faktura
        If pRiadok.Split(";"c)(36).Length < 100 Then
            itemText = pRiadok.Split(";"c)(36)
        Else
            itemText = pRiadok.Split(";"c)(36).Substring(0, 99)
        End If

        '  Jedna polozka pre kazdu sadzbu DPH
        Dim cenabezDPH00 As String = pRiadok.Split(";"c)(18)
        Dim cenaDPH00 As String = pRiadok.Split(";"c)(19)
        Dim cenabezDPHM As String = pRiadok.Split(";"c)(20)
        Dim cenaDPHM As String = pRiadok.Split(";"c)(21)
        Dim cenabezDPHV As String = pRiadok.Split(";"c)(22)
        Dim cenaDPHV As String = pRiadok.Split(";"c)(23)

        ' An empty base counts as 0. Because And does not short-circuit, each of the three bases
        ' is converted on every call whatever VM0 is.
        Dim itemModel As tPolFS = Nothing
        'V0
        If CType((If(cenabezDPH00.IsEmpty, "0", cenabezDPH00)), Decimal) <> 0 And VM0 = "0" Then

            'Polozku vytvorim len pokial ide o cenu rozdielnu od nuly.

            itemModel = New tPolFS(Uow)
            itemModel.SetDokladFenrevel(OasisHlavicka)
            itemModel.Poznamka = Retazce.Text2Rtf(itemText)
            itemModel.SkladKarta = currentCard
            itemModel.CenaBezDph = CType(cenabezDPH00, Decimal)
            ' For the zero rate, the price with VAT is set to the base itself.
            itemModel.CenaDph = CType(cenabezDPH00, Decimal)
            itemModel.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), "0"))
            itemModel.Vydaj = 1
            itemModel.Vydaj_mj = 1

            If itemModel.CenaBezDph < 0 Then

                '  CenaB- položky sú záporě

                itemModel.Vydaj = -1
                itemModel.Vydaj_mj = -1
                itemModel.CenaBezDph = itemModel.CenaBezDph * -1
                itemModel.CenaDph = itemModel.CenaDph * -1
                itemModel.CmCenaBezDph = itemModel.CmCenaBezDph * -1
                itemModel.CmCenaDph = itemModel.CmCenaDph * -1
                itemModel.MJ = currentCard.Katalog.MJ

            End If

            OasisHlavicka.Polozky.Add(itemModel)

        End If


        'M
        If CType((If(cenabezDPHM.IsEmpty, "0", cenabezDPHM)), Decimal) <> 0 And VM0 = "M" Then

            itemModel = New tPolFS(Uow)
            itemModel.SetDokladFenrevel(OasisHlavicka)
            itemModel.Poznamka = Retazce.Text2Rtf(itemText)
            itemModel.SkladKarta = currentCard
            itemModel.CenaBezDph = CType(cenabezDPHM, Decimal)
            itemModel.CenaDph = CType(cenabezDPHM, Decimal) + CType(cenaDPHM, Decimal)
            itemModel.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), Uow.AplikaciaDataEcoSun.ZnizenaSadzbaDPH))
            itemModel.MJ = currentCard.Katalog.MJ
            itemModel.Vydaj = 1
            itemModel.Vydaj_mj = 1

            If itemModel.CenaBezDph < 0 Then

                '  CenaB- položky sú záporě

                itemModel.Vydaj = -1
                itemModel.Vydaj_mj = -1
                itemModel.CenaBezDph = itemModel.CenaBezDph * -1
                itemModel.CenaDph = itemModel.CenaDph * -1
                itemModel.CmCenaBezDph = itemModel.CmCenaBezDph * -1
                itemModel.CmCenaDph = itemModel.CmCenaDph * -1
                itemModel.MJ = currentCard.Katalog.MJ

            End If

            OasisHlavicka.Polozky.Add(itemModel)

        End If


        'V
        If CType((If(cenabezDPHV.IsEmpty, "0", cenabezDPHV)), Decimal) <> 0 And VM0 = "V" Then

            itemModel = New tPolFS(Uow)

            itemModel.SetDokladFenrevel(OasisHlavicka)
            itemModel.Poznamka = Retazce.Text2Rtf(itemText)
            itemModel.SkladKarta = currentCard
            itemModel.CenaBezDph = CType(cenabezDPHV, Decimal)
            itemModel.CenaDph = CType(cenabezDPHV, Decimal) + CType(cenaDPHV, Decimal)
            itemModel.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), Uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))
            itemModel.MJ = currentCard.Katalog.MJ
            itemModel.Vydaj = 1
            itemModel.Vydaj_mj = 1

            If itemModel.CenaBezDph < 0 Then

                '  CenaB- položky sú záporě

                itemModel.Vydaj = -1
                itemModel.Vydaj_mj = -1
                itemModel.CenaBezDph = itemModel.CenaBezDph * -1
                itemModel.CenaDph = itemModel.CenaDph * -1
                itemModel.CmCenaBezDph = itemModel.CmCenaBezDph * -1
                itemModel.CmCenaDph = itemModel.CmCenaDph * -1
                itemModel.MJ = currentCard.Katalog.MJ

            End If

            OasisHlavicka.Polozky.Add(itemModel)

        End If

        Return itemModel

    End Function

    ''' <summary>
    ''' Adds one payment to the invoice's saldo. The amount comes from field 35 and the date from
    ''' field 31, with form PP. The payment is tagged with the invoice's type name, the year of
    ''' Datum and CisloFa, read through tDokladFS. It is added to the saldo's Polozky and to the
    ''' invoice's Uhrady. The returned saldo is summed and committed by the caller, and
    ''' OasisHlavicka.Saldo must already be set.
    ''' </summary>
    Private Function VytvorUhradu(ByVal Uow As UnitOfWorkEcoSun, ByVal pRiadok As String, ByVal OasisHlavicka As tDokladVE) As tSaldo

        Dim saldo As tSaldo = OasisHlavicka.Saldo

        Dim saldoitem As tSaldoPol = Nothing

        saldoitem = New tSaldoPol(Uow)

        saldoitem.Typ = eSaldoPolTyp.Úhrada
        saldoitem.FormaUhrady = eFormaUhrady.PP
        saldoitem.Poznamka = ""

        saldoitem.Uhrada = CType(pRiadok.Split(";"c)(35), Decimal)
        saldoitem.Datum = CType(pRiadok.Split(";"c)(31), Date)
        saldoitem.Tabulka = OasisHlavicka.GetType().ToString
        saldoitem.RokZdroja = OasisHlavicka.Datum.Year.ToString
        saldoitem.CisloDokladu = CType(OasisHlavicka, tDokladFS).CisloFa
        saldoitem.Saldo = OasisHlavicka.Saldo

        OasisHlavicka.Saldo.Polozky.Add(saldoitem)
        OasisHlavicka.Uhrady.Add(saldoitem)

        Return saldo

    End Function

    ''' <summary>
    ''' Creates a non-stock card in its own unit of work and returns it loaded into Uow. The catalog
    ''' is found by iCislo; if missing, it is created with a name from field 18, the VAT rate
    ''' matching the percent in field 23, and a unit found or created by the code in field 19. An
    ''' existing catalog is used unchanged.
    ''' </summary>
    Private Function ZalozKartu(ByVal pRiadok As String, ByVal Uow As UnitOfWorkEcoSun, ByVal iCislo As String, ByVal contiSklad As tSklad) As tKarta

        Dim newUow As New UnitOfWorkEcoSun(Uow.AplikaciaData)
        Dim retVal As tKarta
        Dim currentCardId As Guid

        Try
            ' Katalog

            Dim lKatalog As tKatalog

            lKatalog = newUow.FindObject(Of tKatalog)(CriteriaOperator.Parse(String.Format("{0} = ? ", "Cislo"), iCislo))

            If lKatalog Is Nothing Then
                'Katalog neexistuje. Vytvorime
                lKatalog = New tKatalog(newUow)
                lKatalog.Cislo = iCislo

                lKatalog.Nazov = pRiadok.Split(";"c)(18)
                lKatalog.DphSadzba = newUow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), CType(pRiadok.Split(";"c)(23), Decimal)))


                Dim lMJ As tMJ
                lMJ = newUow.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), pRiadok.Split(";"c)(19)))

                If lMJ Is Nothing Then
                    'Jednotka neexistuje
                    lMJ = New tMJ(newUow) With {
                        .Kod = pRiadok.Split(";"c)(19)
                    }
                End If
                'Jednotka
                lKatalog.MJ = lMJ
            Else

            End If

            Dim lKarta As tKarta

            lKarta = New tKartaNeskladova(newUow)
            lKarta.Typ = eTypKarty.Neskladová
            lKarta.Katalog = lKatalog

            ' The warehouse is fetched again into newUow, because objects from different sessions
            ' cannot be linked.
            lKarta.Sklad = newUow.GetObjectByOid(Of tSklad)(contiSklad)
            newUow.CommitChanges()

            Dim lKartaId As Guid = lKarta.Oid

            currentCardId = lKartaId

        Finally

            If newUow IsNot Nothing Then
                newUow.Dispose()
            End If

        End Try

        ' If anything above throws, Finally still disposes newUow and the exception propagates.
        ' This line is therefore reached only after the commit, when the card can be loaded by
        ' key.
        retVal = Uow.GetObjectByKey(Of tKarta)(currentCardId)
        Return retVal
    End Function


#Region "Udalosti"

    ''' <summary>
    ''' Lets the user pick the import directory, starting from the one already entered.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick

        Dim goFolder As New FolderBrowserDialog

        goFolder.RootFolder = Environment.SpecialFolder.MyComputer
        goFolder.ShowNewFolderButton = True
        goFolder.Description = "Adresár pre import"
        goFolder.SelectedPath = BButtonEditAdresar.Text

        If goFolder.ShowDialog = DialogResult.OK Then
            BButtonEditAdresar.Text = goFolder.SelectedPath
        End If

    End Sub

    ''' <summary>
    ''' Runs the import for the entered directory. On success the summary is shown and the form
    ''' closes. If any file failed, the combined message is shown and the form stays open, although
    ''' the other files were imported.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonImport.Click

        Dim pMsg As String = String.Empty

        If (Not Me.Validator()) Then
            Return
        End If

        If Me.ImportSpusti(BButtonEditAdresar.Text, pMsg) Then
            Info.Oznam(pMsg)
            Close()
        Else
            Info.Zakaz(pMsg)
        End If

    End Sub

    Private Sub BSimpleButtonZrusit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Picks a single CSV file and shows only its name in BButtonEditSubor. The file is opened
    ''' briefly to confirm it can be read, and a message appears when opening fails.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick

        'Vyberie subor
        Dim lVyberSuboru As New OpenFileDialog()

        Dim filemeno As String
        Dim lCestaOtvaranie As String 'Cesta otvaranie robime pre funkciu OpenFileDialog.InitialDirectory

        If BButtonEditAdresar.Text <> "" Then
            lCestaOtvaranie = BButtonEditAdresar.Text
        Else
            lCestaOtvaranie = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        lVyberSuboru.InitialDirectory = lCestaOtvaranie
        lVyberSuboru.Filter = "CSV súbor (*.csv)|*.csv"
        lVyberSuboru.FilterIndex = 1
        lVyberSuboru.RestoreDirectory = True
        lVyberSuboru.Multiselect = False

        If (lVyberSuboru.ShowDialog = System.Windows.Forms.DialogResult.OK) Then

            Dim lZadanySubor As FileInfo = Nothing
            Dim pocet As Integer = lVyberSuboru.FileNames.Length

            If pocet = 1 Then

                Dim lStreamSubor As System.IO.Stream
                Try
                    lStreamSubor = lVyberSuboru.OpenFile
                Catch ex As Exception
                    lStreamSubor = Nothing
                End Try

                ' The stream is used only for this check and is closed right after the name is
                ' shown.
                If Not lStreamSubor Is Nothing Then
                    filemeno = lVyberSuboru.FileName
                    lZadanySubor = New FileInfo(filemeno)

                    BButtonEditSubor.Text = lZadanySubor.Name

                    lStreamSubor.Close()
                    lStreamSubor.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If

            Else

                Return

            End If


        End If

    End Sub

#End Region

End Class
End Namespace
