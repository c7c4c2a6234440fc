' Imports one semicolon-separated CSV file as lines of an existing tDokladFS. The user picks a
' file through the dialog or by dropping it on the label, and picks a warehouse. Validator fills
' fiAdresar, and ImportSpusti checks that folder and its Zaloha subfolder. ImportCSV then goes
' through the file line by line: it finds or creates a Komis card with its catalog through
' ZalozKartuPodlaNajdenej or ZalozKartuBezNajdenej, each working in its own unit of work, and
' VytvorPolozku builds the line in the document's unit of work. A separate Import path checks the
' header of an xlsx sheet and reads its rows into ZalvivelCsv objects, and two shared helpers
' convert the SSCC tag structure to and from JSON. Option Compare Text makes every = and <> string
' comparison in the file case-insensitive.
Option Compare Text
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Retazce
Imports ObneDor.EcoSun.Data
Imports Newtonsoft.Json
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Spreadsheet
Imports System.IO

Namespace EcoSun.Win.Fenrevel
Public Class ImportIne_ZalvivelCsv
    Inherits bXtraForm

    ''' <summary>
    ''' Sheet name that Import uses when the sheet lookup is empty. Init also shows it as the
    ''' lookup's null text and prompt, so an empty field and the default read the same.
    ''' </summary>
    Private ReadOnly defaultHarok As String = "SCAN"

    Private ReadOnly ADE As AplikaciaDataEcosun
    ''' <summary>
    ''' Taken from the document in the constructor, not created here. Lines made by VytvorPolozku
    ''' and added to Doklad.Polozky therefore live in the document's own unit of work, and nothing
    ''' in this form commits it.
    ''' </summary>
    Private ReadOnly Uow As UnitOfWorkEcoSun

    Private ReadOnly Doklad As tDokladFS

    ''' <summary>
    ''' One data row of the xlsx sheet read by Import, with properties in the same order as the 17
    ''' expected header cells. The sheet has two PALLET columns, kept as Pallet (fourth column) and
    ''' Pallet2 (sixteenth column).
    ''' </summary>
    Public Class ZalvivelCsv

        ''' <summary>
        ''' Excel row number as text, counted from 1 with the header included, so the first data row
        ''' (loop index 1) is stored as "2".
        ''' </summary>
        Property CisloRiadkuVExceli As String
        Property OrderNumber As String                          'ORDER#
        Property ItemNumber As String                           'ITEM#
        Property SSCC As String                                 'SSCC
        Property Pallet As String                               'PALLET
        Property Box As Decimal                                 'BOX
        Property EAN As String                                  'EAN
        Property Name As String                                 'NAME
        Property [Variant] As String                              'VARIANT
        Property ScanQuantity As Decimal                        'SCAN QTY
        Property OrderQuantity As Decimal                       'ORDER QTY
        Property DifferenceQuantity As Decimal                  'DIFF QTY
        Property Types As String                                'TYPES
        Property Origin As String                               'ORIGIN
        Property CustomerOrderNumber As String                  'CUSTOMER ORDER#
        Property TotalWithoutVAT As Decimal                     'TOTAL € bez DPH
        Property Pallet2 As String                              'PALLET
        Property PicklistQuantity As Decimal                    'PICKLIST QTY

    End Class

    ''' <summary>
    ''' Root of the JSON tag handled by the shared converters at the end of the class. The
    ''' one-argument constructor starts ZoznamSSCC with a single entry. The parameterless one leaves
    ''' the list Nothing and is the constructor Newtonsoft.Json uses when deserializing.
    ''' </summary>
    Public Class TagJsonStrukturaSSCC
        Property ZoznamSSCC As List(Of TagJsonVnutornaStrukturaSSCC)
        Public Sub New(firstPair As TagJsonVnutornaStrukturaSSCC)
            Me.New()
            ZoznamSSCC = New List(Of TagJsonVnutornaStrukturaSSCC)
            ZoznamSSCC.Add(firstPair)
        End Sub
        Public Sub New()

        End Sub
    End Class
    ''' <summary>
    ''' One entry of the SSCC list. No attributes rename the properties, so the names with
    ''' diacritics become the JSON keys exactly as written.
    ''' </summary>
    Public Class TagJsonVnutornaStrukturaSSCC
        Property Kód As String
        Property Množstvo As Decimal
        Property Balík As Decimal
        Public Sub New(kod As String, mnozstvo As Decimal, balik As Decimal)
            Me.New()
            Kód = kod
            Množstvo = mnozstvo
            Balík = balik
        End Sub

        Public Sub New()

        End Sub
    End Class

    ''' <summary>
    ''' The document must not be Nothing, because its Uow is read here. The fields are set before
    ''' initValues and Init run, and initValues fills the warehouse lookup that the import later
    ''' reads.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, ADE As AplikaciaDataEcosun, doklad As tDokladFS)
        MyBase.New(lAplikaciaWin)

        ' Tento hovor vyžaduje Návrhár formulárov Windows.
        InitializeComponent()

        ' Pridajte všetky inicializácie po volaní InitializeComponent().
        Me.Icon = AplikaciaWin.MainForm.Icon

        Me.ADE = ADE
        Me.Uow = doklad.Uow

        Me.Doklad = doklad

        Me.initValues()
        Me.Init()
    End Sub

    Private Sub initValues()
        ' The warehouse list is loaded into a separate UnitOfWorkEcoSun, not the document's. The
        ' tSklad objects behind the lookup therefore belong to another session, which is why
        ' ImportCSV looks the warehouse up again in Uow by its number.
        Dim locUow As New UnitOfWorkEcoSun(AplikaciaData)
        Dim lc As New XPCollectionSun(locUow, GetType(tSklad))
        SpolFun.BindXpoLookup(BLookUpEditSklad, "Cislo", lc, "Oid", {"Cislo", "Nazov"}, Nothing, 0)
    End Sub

    Private Property _paramSkladOid As Guid
    ''' <summary>
    ''' Reads the Oid of the tSklad in the lookup once and caches it. Guid.Empty means not read yet,
    ''' so later changes to the lookup are not picked up.
    ''' </summary>
    Private ReadOnly Property ParamSkladOid As Guid
        Get
            If _paramSkladOid.IsEmpty Then
                _paramSkladOid = DirectCast(BLookUpEditSklad.EditValue, tSklad).Oid
            End If
            Return _paramSkladOid
        End Get
    End Property

    Private Property _paramSklad As tSklad
    ''' <summary>
    ''' Caches its first result. It looks for the warehouse by the cached Oid in the given session
    ''' and, if none matches, takes the warehouse whose Cislo is "00". Once a value is cached, the
    ''' luow passed to later calls is not used.
    ''' </summary>
    Private ReadOnly Property ParamSklad(luow As UnitOfWorkSun) As tSklad
        Get
            If _paramSklad Is Nothing Then
                _paramSklad = luow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(bbSklad.Oid)), ParamSkladOid))
                If _paramSklad Is Nothing Then
                    _paramSklad = luow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(bbSklad.Cislo)), "00"))
                End If
            End If

            Return _paramSklad
        End Get
    End Property

    Private Sub Init()
        BLookUpEditHarok.Properties.NullText = defaultHarok
        BLookUpEditHarok.Properties.NullValuePrompt = defaultHarok
    End Sub


    ''' <summary>
    ''' Drops the cached workbook so the next access to Excel loads the file again.
    ''' </summary>
    Private Sub ImportIne_OrionSSCC_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        _excel = Nothing
    End Sub


    Private Property _excel As Workbook
    ''' <summary>
    ''' Returns Nothing when no path is entered. The cached workbook is reused only while its Path
    ''' equals the editor text (case-insensitive under Option Compare Text). Otherwise the file is
    ''' loaded as xlsx with the wait cursor shown, so choosing another file replaces the cache.
    ''' </summary>
    Private ReadOnly Property Excel As Workbook
        Get
            If ExcelCestaNazov.IsEmpty Then
                Return Nothing
            End If
            If _excel IsNot Nothing AndAlso _excel.Path = ExcelCestaNazov Then Return _excel
            _excel = New Workbook
            AplikaciaWin.WaitCursorStart()
            _excel.LoadDocument(ExcelCestaNazov, Spreadsheet.DocumentFormat.Xlsx)
            AplikaciaWin.WaitCursorEnd()

            Return _excel
        End Get
    End Property

    Private ReadOnly Property ExcelCestaNazov As String
        Get
            Return BButtonEditSubor.Text
        End Get
    End Property

    Private ReadOnly Property NazovHarku As String
        Get
            Return BLookUpEditHarok.Text
        End Get
    End Property

    Private ReadOnly Property ParovatPodlaEanuNamiestoCisla As Boolean
        Get
            Return BCheckEditParovatPodlaEanuNamiestoCisla.Checked
        End Get
    End Property

    Private ReadOnly Property MaxCisloHladatVsklade As Boolean
        Get
            Return BCheckEditMaxCisloHladatVsklade.Checked
        End Get
    End Property


#Region "Open Excel file"


    ''' <summary>
    ''' Return Nothing in a Boolean function yields False. This reads the xlsx sheet into ZalvivelCsv
    ''' rows and only validates it.
    ''' </summary>
    Private Function Import() As Boolean
        Dim lKoszaryBezUnikatnychCisel As New List(Of ZalvivelCsv)


        ' Excel is read several times in this method, but each access compares paths, so the
        ' workbook is loaded only once per chosen file.
        If Excel Is Nothing Then
            Info.Zakaz("Nie je zvolený Excel")
            Return Nothing
        End If

        Dim loWorksheet As Worksheet
        If NazovHarku.IsEmpty Then
            loWorksheet = Excel.Worksheets(defaultHarok)
        Else
            loWorksheet = Excel.Worksheets(NazovHarku)
        End If
        If loWorksheet Is Nothing Then
            Info.Zakaz("Hárok nenájdený")
            Return Nothing
        End If

        ' The header is read relative to the used range, while the data loop below reads worksheet
        ' rows by absolute index. Both line up only when the used range starts in the sheet's
        ' first row.
        Dim useRange As CellRange = loWorksheet.GetUsedRange()
        Dim lRows As Integer = useRange.RowCount

        Dim headerFile As String() = New String(useRange.ColumnCount - 1) {}

        For col As Integer = 0 To useRange.ColumnCount - 1
            headerFile(col) = useRange(0, col).Value.TextValue
        Next


        ' Expected header in column order, with "PALLET" listed twice to match the sheet's two
        ' pallet columns.
        Dim headerAOS As String() = New String() {"ORDER#",
"ITEM#",
"SSCC",
"PALLET",
"BOX",
"EAN",
"NAME",
"VARIANT",
"SCAN QTY",
"ORDER QTY",
"DIFF QTY",
"TYPES",
"ORIGIN",
"CUSTOMER ORDER#",
"TOTAL € bez DPH",
"PALLET",
"PICKLIST QTY"}


        Dim isHeaderAOS = True
        ' Both the number of cells and every cell must match, in order. A sheet with an 18th
        ' column fails on the count alone. A cell reading "order#" passes, because of Option
        ' Compare Text.
        If (headerAOS.Count = headerFile.Count) Then
            For col As Integer = 0 To headerAOS.Length - 1
                If (headerFile(col) <> headerAOS(col)) Then
                    isHeaderAOS = False
                    Exit For
                End If
            Next
        Else
            isHeaderAOS = False
        End If

        If (isHeaderAOS = False) Then
            Info.Zakaz("Nerozpoznaná hlavička hárku")
            Return Nothing
        End If


        ' Starts at 1 to skip the header row. The last index is RowCount - 1 of the used range.
        For row = 1 To useRange.RowCount - 1

            Dim rowxx As Row

            rowxx = loWorksheet.Rows(row)
            Dim iR As String = ""

            iR = (row + 1).ToString
            Dim f1 As String = ""
            f1 = rowxx(0).Value.TextValue ' ORDER#
            Dim f2 As String = ""
            f2 = rowxx(1).Value.TextValue ' ITEM#
            Dim f3 As String = ""
            f3 = rowxx(2).Value.TextValue ' SSCC
            Dim f4 As String = ""
            f4 = rowxx(3).Value.TextValue ' PALLET
            Dim f5 As Double = 0
            f5 = rowxx(4).Value.NumericValue ' BOX
            Dim f6 As String = ""
            f6 = rowxx(5).Value.TextValue ' EAN
            Dim f7 As String = ""
            f7 = rowxx(6).Value.TextValue ' NAME
            Dim f8 As String = ""
            f8 = rowxx(7).Value.TextValue ' VARIANT
            Dim f9 As Double = 0
            f9 = rowxx(8).Value.NumericValue ' SCAN QTY
            Dim f10 As Double = 0
            f10 = rowxx(9).Value.NumericValue ' ORDER QTY
            Dim f11 As Double = 0
            f11 = rowxx(10).Value.NumericValue ' DIFF QTY
            Dim f12 As String = ""
            f12 = rowxx(11).Value.TextValue ' TYPES
            Dim f13 As String = ""
            f13 = rowxx(12).Value.TextValue ' ORIGIN
            Dim f14 As String = ""
            f14 = rowxx(13).Value.TextValue ' CUSTOMER ORDER#
            Dim f15 As Double = 0
            f15 = rowxx(14).Value.NumericValue ' TOTAL € bez DPH
            Dim f16 As String = ""
            f16 = rowxx(15).Value.TextValue ' PALLET
            Dim f17 As Double = 0
            f17 = rowxx(16).Value.NumericValue ' PICKLIST QTY


            ' A row is skipped only when ORDER#, ITEM# and PALLET are all empty and SCAN QTY is
            ' not zero. A row that is fully empty (SCAN QTY 0) is still turned into an object.
            If f1.IsEmpty AndAlso f2.IsEmpty AndAlso f4.IsEmpty AndAlso f9 <> 0 Then
                Continue For
            End If


            Dim krz As New ZalvivelCsv

            krz.CisloRiadkuVExceli = iR
            krz.OrderNumber = f1 ' ORDER#
            krz.ItemNumber = f2 ' ITEM#
            krz.SSCC = f3 ' SSCC
            krz.Pallet = f4 ' PALLET
            krz.Box = f5 ' BOX
            krz.EAN = f6 ' EAN
            krz.Name = f7 ' NAME
            krz.Variant = f8 ' VARIANT
            krz.ScanQuantity = f9 ' SCAN QTY
            krz.OrderQuantity = f10 ' ORDER QTY
            krz.DifferenceQuantity = f11 ' DIFF QTY
            krz.Types = f12 ' TYPES
            krz.Origin = f13 ' ORIGIN
            krz.CustomerOrderNumber = f14 ' CUSTOMER ORDER#
            krz.TotalWithoutVAT = f15 ' TOTAL € bez DPH
            krz.Pallet2 = f16 ' PALLET
            krz.PicklistQuantity = f17 ' PICKLIST QTY

            lKoszaryBezUnikatnychCisel.Add(krz)
        Next row

        Dim errorsList As New List(Of String)
        Dim limitZobrazenychChybMix As Boolean = False

        Return True
    End Function


#End Region

#Region "Import"

    Private Sub BButtonEditSubor_EditValueChanged(sender As Object, e As EventArgs) Handles BButtonEditSubor.EditValueChanged
        Dim success As Boolean = False
    End Sub

    Private Sub BLabel1_DragEnter(sender As Object, e As DragEventArgs) Handles BLabel1.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' Allows copy. For other options, see the DragDropEffects enumeration
            e.Effect = DragDropEffects.Copy
        Else
            ' Prevents the user from dropping other kinds of objects on the label component
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Each dropped path is written in turn, so when several files are dropped the last one stays
    ''' in the editor. fiAdresar is not set here, so Validator derives it later if it is still
    ''' Nothing.
    ''' </summary>
    Private Sub BLabel1_DragDrop(sender As Object, e As DragEventArgs) Handles BLabel1.DragDrop
        Dim paths As String() = DirectCast(e.Data.GetData(DataFormats.FileDrop), String())
        For Each filePath As String In paths
            BButtonEditSubor.EditValue = filePath
        Next filePath
    End Sub

    ''' <summary>
    ''' Validator runs first because it makes sure fiAdresar is set, and ImportSpusti reads it
    ''' without a check. On success the message is shown with Info.Oznam and the form closes. On
    ''' failure it stays open and shows the text with Info.Zakaz.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        Dim success As Boolean
        Dim pPocetUsekovCelkovy As Integer = 0
        Dim pTextNavrat As String = String.Empty

        If Not Validator() Then Exit Sub

        success = ImportSpusti(BButtonEditSubor.Text, pTextNavrat)
        If success Then
            Info.Oznam(pTextNavrat)
            Me.Close()
        Else
            Info.Zakaz(pTextNavrat)
        End If
    End Sub

    ''' <summary>
    ''' Folder of the chosen file, filled by the file dialog or by Validator and read by
    ''' ImportSpusti. Once set, Validator does not overwrite it.
    ''' </summary>
    Private fiAdresar As DirectoryInfo

    ''' <summary>
    ''' pAdresar is the full file path from the editor, while the folder comes from fiAdresar. The
    ''' method checks the folder and the Zaloha backup subfolder, then imports just the selected
    ''' file and reports the count. On success the text is a CR LF followed by "Počet
    ''' naimportovaných súborov: 1.", and the final Trim strips the leading CR LF. On failure the
    ''' inner CR LF pairs stay between the error and the count.
    ''' </summary>
    Public Function ImportSpusti(pAdresar As String, ByRef pTextNavrat As String) As Boolean
        Dim diAdresar As DirectoryInfo = fiAdresar
        Dim success As Boolean = True
        Dim pTextNavratS As String = String.Empty
        pTextNavrat = String.Empty

        Dim diAdresarZaloha As New DirectoryInfo(Path.Combine(diAdresar.FullName, "Zaloha"))

        If Not Subory.AdresarKontrola(diAdresar.FullName) Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", diAdresar.FullName)
            Return False
        End If
        If Not Subory.AdresarKontrolaVytvor(diAdresarZaloha.FullName, True) Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", diAdresarZaloha.FullName)
            Return False
        End If

        ' All CSV files directly in the folder are counted, not only the chosen one. The import
        ' stops here when there are none, for example when the chosen file has another extension
        ' and is alone in its folder.
        Dim faSuboryPrijem As IO.FileInfo() = diAdresar.GetFiles("*.csv", IO.SearchOption.TopDirectoryOnly)
        If faSuboryPrijem.Count = 0 Then
            pTextNavrat = String.Format("Adresár ""{0}"" neobsahuje žiadne CSV súbory!", diAdresar.FullName)
            Return False
        End If

        Dim jePrijatyAviz As Boolean = False
        Dim pocetSuborov As Integer

        Dim faSubor As New FileInfo(pAdresar)

        If Not ImportCSV(faSubor, diAdresar, diAdresarZaloha, pTextNavratS) Then
            pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, pTextNavratS, vbCrLf)
            success = False
        Else
            pocetSuborov += 1
        End If

        pTextNavrat = String.Format("{0}{1}Počet naimportovaných súborov: {2}.", pTextNavrat, vbCrLf, pocetSuborov)
        pTextNavrat = pTextNavrat.Trim(vbCrLf.ToCharArray)

        Return success
    End Function

    ''' <summary>
    ''' Reads the whole file, handles each line into one document line, and then moves the file into
    ''' pZaloha. The path is rebuilt from pAdresar and the file name, so the file must lie directly
    ''' in that folder. Card problems do not stop the loop; they are collected and reported at the
    ''' end.
    ''' </summary>
    Private Function ImportCSV(pSubor As FileInfo, pAdresar As DirectoryInfo, pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        Dim success As Boolean = True
        Dim chybneRiadky = ""


        Dim pocet As Integer = 0

        pTextNavrat = String.Empty
        Dim faZaloha As New FileInfo(Path.Combine(pZaloha.FullName, pSubor.Name))
        Dim faSubor As New FileInfo(Path.Combine(pAdresar.FullName, pSubor.Name))

        If Not faSubor.Exists Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", faSubor.FullName)
            Return False
        End If

        Dim lcontent As String
        ' A read that throws is treated like an empty file, so both cases give the same message
        ' and return False.
        Try
            lcontent = Subory.FileToStr(faSubor.FullName)
        Catch ex As Exception
            lcontent = String.Empty
        End Try

        If lcontent.IsEmpty Then
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné načítať, alebo má nulový obsah!", faSubor.FullName)
            Return False
        End If

        Dim pocetRiadkov = Retazce.PocetVyskytov(lcontent, vbCr)

        ' Starts the progress display with the file name and the line count. The calls inside the
        ' loop then report position pocet, and the call after the loop uses -3.
        AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, pocetRiadkov.ToString, -1, True, False)

        Dim Uow As UnitOfWorkEcoSun = Me.Uow

        Dim pDphSadzba = Uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH.ToString

        Dim kartaNastaveniMax As tKarta = Nothing
        Dim kartaNastaveniKomisNajdenaMax As tKarta = Nothing
        Dim katalogNastaveniSeputou As tKatalog = Nothing
        Dim polozka As tPolFS = Nothing

        ' The warehouse is looked up in the document's session by the number shown in the lookup
        ' text. If that number matches nothing, the warehouse with Cislo "00" is used instead.
        Dim jjSklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0}= ? ", NameOf(bbSklad.Cislo)), BLookUpEditSklad.Text))
        If jjSklad Is Nothing Then
            jjSklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0}= ? ", NameOf(bbSklad.Cislo)), "00"))
        End If

        ' The content is split on CR only. When lines end in CR LF, every piece after the first
        ' starts with LF, which is why field 0 gets a separate ChrTran with vbLf where it goes
        ' into plain-text notes. Each line needs at least 11 semicolon fields, because
        ' VytvorPolozku reads index 10; a shorter line makes Split(...)(n) throw
        ' IndexOutOfRangeException.
        Dim riadky = lcontent.Split(ControlChars.Cr)
        For Each riadok In riadky

            pocet = pocet + 1
            ' The loop stops once more than pocetRiadkov pieces have been handled, so pieces past
            ' that count are never processed.
            If pocet > pocetRiadkov Then Exit For

            AplikaciaWin.AktualizujProgress($"Zalvivel {pocet}/{pocetRiadkov}: FV {riadok.Split(";"c)(1)}/{riadok.Split(";"c)(2)}: ", String.Empty, String.Empty, pocet, False, False)

            ' A logger is opened and disposed for each line, so each entry is written before the
            ' line is processed.
            Using lLogger = Logger.GetLogger(Uow.AplikaciaData, "ZalvivelImport", False, True, True, "txt", "")
                lLogger.ReportInfo("* Importujem položku: " + riadok.Split(";"c)(0) + "-" + riadok.Split(";"c)(1) + " " + riadok.Split(";"c)(2))
            End Using

            Dim jjKartaNazov As tKarta
            ' First try: an exact name match. The searched name is field 1, a space and field 2,
            ' each passed through ChrTran with the double quote. The card must also be in the
            ' chosen warehouse, be of type Komis, and have a catalog whose Charakter is
            ' Katalogova.
            jjKartaNazov = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Nazov)} = ? and {NameOf(tKarta.Sklad)} = ? and {NameOf(tKarta.Typ)} = ? and {NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Charakter)} = ?", ChrTran(riadok.Split(";"c)(1), """", "") + " " + ChrTran(riadok.Split(";"c)(2), """", ""), jjSklad, eTypKarty.Komis, eCharakterKarty.Katalogova))
            If jjKartaNazov IsNot Nothing Then
            Else
                ' Second try: any Komis card in the same warehouse whose Nazov starts with field
                ' 1, with no check on Charakter. If one is found, its number and prices are the
                ' template for the new card; otherwise a fresh catalog number is generated.
                Dim jjKartaNazovMax As tKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"StartsWith({NameOf(tKarta.Nazov)},?) and {NameOf(tKarta.Sklad)} = ? and {NameOf(tKarta.Typ)} = ?", ChrTran(riadok.Split(";"c)(1), """", ""), jjSklad, eTypKarty.Komis))

                ' Založenie karty Komisná
                If jjKartaNazovMax IsNot Nothing Then
                    jjKartaNazov = ZalozKartuPodlaNajdenej(riadok, Uow, jjSklad, Doklad, jjKartaNazovMax)
                Else
                    jjKartaNazov = ZalozKartuBezNajdenej(riadok, Uow, jjSklad, Doklad)

                End If
            End If

            ' When no card could be found or created, the card with Cislo "." in the warehouse is
            ' used instead, and fields 0 to 2 are added to chybneRiadky. Any such entry makes the
            ' whole import report failure.
            If jjKartaNazov Is Nothing Then
                jjKartaNazov = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Cislo)} = ? and {NameOf(tKarta.Sklad)} = ?", ".", jjSklad))
                chybneRiadky = chybneRiadky + riadok.Split(";"c)(0) + "-" + riadok.Split(";"c)(1) + " " + riadok.Split(";"c)(2) + " "
            End If

            If jjKartaNazov IsNot Nothing Then
                polozka = VytvorPolozku(Uow, riadok, Doklad, jjKartaNazov)
            End If



            If polozka IsNot Nothing Then
                Doklad.Polozky.Add(polozka)
            End If


        Next

        ' After the loop, the document note gets the full file path and OznacX is set to "X". Both
        ' changes are made in the document's unit of work.
        Doklad.PoznamkaText = pSubor.FullName
        Doklad.OznacX = "X"
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

        ' A failure message lists every line that needed the fallback card. The lines were still
        ' added, and the file is still moved below.
        If chybneRiadky <> "" Then
            pTextNavrat = "Problém s kartou! " + chybneRiadky + "."
            success = False
        Else

        End If


        ' Presun súboru z adresára Import do adresára Zaloha
        Subory.SuborVymaz(faZaloha.FullName)
        ' The backup with the same name is deleted just before this, because FileInfo.MoveTo
        ' throws when the target file exists. The move is attempted even when card problems
        ' already set success to False. A failed move adds its message and returns False.
        Try
            faSubor.MoveTo(faZaloha.FullName)
        Catch ex As Exception
            pTextNavrat = pTextNavrat & String.Format("Súbor ""{0}"" nie je možné presunúť do ""{1}""!", faSubor.FullName, faZaloha.FullName)
            success = False
        End Try

        Return success
    End Function

    ''' <summary>
    ''' Založí kartu podľa karty NajdenáMax
    ''' </summary>
    ''' <param name="Uow"></param>
    ''' <param name="jjSklad"></param>
    ''' <param name="jjKartaNazov"></param>
    ''' <returns></returns>
    Private Function ZalozKartuPodlaNajdenej(
                pRiadok As String,
                Uow As UnitOfWorkEcoSun,
                jjsklad As tSklad,
                oasisHlavicka As tDokladFS,
                jjKartaNazov As tKarta) As tKarta


        ' Builds a catalog number from the found card's number prefix and field 2. It reuses a
        ' catalog with that number or copies a new one from the found card's catalog, then creates
        ' a Komis card in the chosen warehouse with prices copied from the found card. Everything
        ' is done and committed in its own unit of work. The card is returned loaded into the
        ' caller's Uow.
        Dim jjKatalogNazov As tKatalog = Nothing

        Dim ID As Guid
        Dim c1 As tKatalog

        ' Only the part before the first "/" is used. For a card numbered "000123/AB" the prefix
        ' is "000123", and the new catalog number becomes "000123/" followed by field 2.
        Dim f2 As String() = jjKartaNazov.Cislo.Split("/")


        ' Changes here are committed independently of the document's session. The new card comes
        ' back to the caller only through its Oid, and the session is disposed in Finally.
        Dim jjUowOdFunkcie As New UnitOfWorkEcoSun(Uow.AplikaciaData)

        Try

            jjKatalogNazov = jjUowOdFunkcie.FindObject(Of tKatalog)(CriteriaOperator.Parse(String.Format("{0} = ? ", NameOf(bbKatalog.Cislo)), f2(0) + "/" + ChrTran(pRiadok.Split(";"c)(2), """", "")))

            If jjKatalogNazov IsNot Nothing Then
                ' An existing catalog is reused only when it is Katalogova. For any other
                ' Charakter, c1 stays Nothing, no card is created, and ID keeps its default
                ' Guid.Empty for the lookup at the end.
                If jjKatalogNazov.Charakter = eCharakterKarty.Katalogova Then
                    c1 = jjKatalogNazov
                Else
                    c1 = Nothing
                End If
            Else

                ' Založenie katalógu
                Dim jjKatalogNaKomisNajdeny As tKatalog = jjUowOdFunkcie.FindObject(Of tKatalog)(CriteriaOperator.Parse($"{NameOf(tKatalog.Oid)} = ? ", jjKartaNazov.Katalog.Oid))
                Dim jjKatalogNazov2 As New tKatalog(jjUowOdFunkcie) With {.Oid = Guid.NewGuid()}
                jjKatalogNazov2.Nazov = ChrTran(pRiadok.Split(";"c)(1), """", "") + " " + ChrTran(pRiadok.Split(";"c)(2), """", "")
                jjKatalogNazov2.Cislo = f2(0) + "/" + ChrTran(pRiadok.Split(";"c)(2), """", "")
                jjKatalogNazov2.DphSadzba = jjUowOdFunkcie.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), jjUowOdFunkcie.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))
                jjKatalogNazov2.JKPOV = "Zalvivel"
                jjKatalogNazov2.Nazov2 = ChrTran(pRiadok.Split(";"c)(3), """", "")
                jjKatalogNazov2.MJ = jjKatalogNaKomisNajdeny.MJ
                jjKatalogNazov2.Charakter = eCharakterKarty.Katalogova
                jjKatalogNazov2.KartaSkupina = jjKatalogNaKomisNajdeny.KartaSkupina
                jjKatalogNazov2.DphSadzba = jjUowOdFunkcie.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), jjUowOdFunkcie.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))
                Dim cennikOK As Boolean = True
                jjKatalogNazov2.CenaBezDph1 = jjKatalogNaKomisNajdeny.CenaBezDph1
                jjKatalogNazov2.CenaBezDph2 = jjKatalogNaKomisNajdeny.CenaBezDph2
                jjKatalogNazov2.CenaBezDph3 = jjKatalogNaKomisNajdeny.CenaBezDph3
                jjKatalogNazov2.CenaBezDph4 = jjKatalogNaKomisNajdeny.CenaBezDph4
                jjKatalogNazov2.CenaBezDph5 = jjKatalogNaKomisNajdeny.CenaBezDph5
                jjKatalogNazov2.CenaBezDph6 = jjKatalogNaKomisNajdeny.CenaBezDph6
                jjKatalogNazov2.CenaBezDph7 = jjKatalogNaKomisNajdeny.CenaBezDph7
                jjKatalogNazov2.CenaBezDph8 = jjKatalogNaKomisNajdeny.CenaBezDph8
                jjKatalogNazov2.CenaDph1 = jjKatalogNaKomisNajdeny.CenaDph1
                jjKatalogNazov2.CenaDph2 = jjKatalogNaKomisNajdeny.CenaDph2
                jjKatalogNazov2.CenaDph3 = jjKatalogNaKomisNajdeny.CenaDph3
                jjKatalogNazov2.CenaDph4 = jjKatalogNaKomisNajdeny.CenaDph4
                jjKatalogNazov2.CenaDph5 = jjKatalogNaKomisNajdeny.CenaDph5
                jjKatalogNazov2.CenaDph6 = jjKatalogNaKomisNajdeny.CenaDph6
                jjKatalogNazov2.CenaDph7 = jjKatalogNaKomisNajdeny.CenaDph7
                jjKatalogNazov2.CenaDph8 = jjKatalogNaKomisNajdeny.CenaDph8

                jjKatalogNazov2.PoznamkaText = "Ecosun_kopia z katalogu " + jjKatalogNaKomisNajdeny.Cislo

                c1 = jjKatalogNazov2

                ' The first commit saves the new catalog. The supplier relation and
                ' HlavnyDodavatel set after it are saved by the commit in the card block, which
                ' runs because c1 has just been set.
                jjUowOdFunkcie.CommitChanges()

                ' Založenie väzby na Organizaciu - Dodávateľa
                Dim organizaciaRelacia As Boolean = True
                Dim vazbaNaDodavatela = New tOrganizaciaRelacia(jjUowOdFunkcie) With {.Oid = Guid.NewGuid()}

                vazbaNaDodavatela.Katalog = jjKatalogNazov2

                ' Dodávateľ = Odosielateľ
                vazbaNaDodavatela.Organizacia = jjUowOdFunkcie.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.Oid)} = ?", oasisHlavicka.Organizacia.Oid))
                vazbaNaDodavatela.KatalogoveCislo = jjKatalogNazov2.Cislo


                jjKatalogNazov2.Dodavatelia.Add(vazbaNaDodavatela)
                jjKatalogNazov2.HlavnyDodavatel = vazbaNaDodavatela

            End If

            If c1 IsNot Nothing Then

                ' Použije sa Nazov, rovnaký katalog znova nezakladá 
                Dim jjKartaNazov2 As tKarta = jjUowOdFunkcie.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Oid)} = ? ", jjKartaNazov.Oid))

                Dim jjKartaNazov3 As New tKartaKomis(jjUowOdFunkcie)

                jjKartaNazov3.Katalog = c1
                jjKartaNazov3.Typ = eTypKarty.Komis
                ' GetObjectByOid brings the warehouse into this session, because XPO objects can
                ' only reference objects of their own session.
                jjKartaNazov3.Sklad = jjUowOdFunkcie.GetObjectByOid(Of tSklad)(jjsklad)
                jjKartaNazov3.PoznamkaKarta = "Ecosun_kópia z karty " + jjKartaNazov.Katalog.Cislo

                jjKartaNazov3.DphSadzba = jjUowOdFunkcie.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), jjUowOdFunkcie.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))
                Dim cennikOK As Boolean = True
                jjKartaNazov3.CenaBezDph1 = jjKartaNazov2.CenaBezDph1
                jjKartaNazov3.CenaBezDph2 = jjKartaNazov2.CenaBezDph2
                jjKartaNazov3.CenaBezDph3 = jjKartaNazov2.CenaBezDph3
                jjKartaNazov3.CenaBezDph4 = jjKartaNazov2.CenaBezDph4
                jjKartaNazov3.CenaBezDph5 = jjKartaNazov2.CenaBezDph5
                jjKartaNazov3.CenaBezDph6 = jjKartaNazov2.CenaBezDph6
                jjKartaNazov3.CenaBezDph7 = jjKartaNazov2.CenaBezDph7
                jjKartaNazov3.CenaBezDph8 = jjKartaNazov2.CenaBezDph8

                jjKartaNazov3.CenaDph1 = jjKartaNazov2.CenaDph1
                jjKartaNazov3.CenaDph2 = jjKartaNazov2.CenaDph2
                jjKartaNazov3.CenaDph3 = jjKartaNazov2.CenaDph3
                jjKartaNazov3.CenaDph4 = jjKartaNazov2.CenaDph4
                jjKartaNazov3.CenaDph5 = jjKartaNazov2.CenaDph5
                jjKartaNazov3.CenaDph6 = jjKartaNazov2.CenaDph6
                jjKartaNazov3.CenaDph7 = jjKartaNazov2.CenaDph7
                jjKartaNazov3.CenaDph8 = jjKartaNazov2.CenaDph8

                jjUowOdFunkcie.CommitChanges()

                ID = jjKartaNazov3.Oid

            End If
        Finally
            If jjUowOdFunkcie IsNot Nothing Then
                jjUowOdFunkcie.Dispose()
            End If
        End Try

        ' Loads the committed card by key into the caller's Uow, so VytvorPolozku can attach it to
        ' a line in the document's session.
        Return Uow.GetObjectByKey(Of tKarta)(ID)

    End Function

    ''' <summary>
    ''' Used when no card name even starts with field 1. It generates the next free six-digit
    ''' catalog prefix, and returns Nothing when a catalog with the resulting number already exists.
    ''' Otherwise it creates the catalog, its supplier relation and a Komis card in one unit of
    ''' work, with two commits.
    ''' </summary>
    Private Function ZalozKartuBezNajdenej(
            pRiadok As String,
            Uow As UnitOfWorkEcoSun,
            jjsklad As tSklad,
            oasisHlavicka As tDokladFS) As tKarta

        Dim jjKartaNova As tKarta

        Dim jjKatalogNazov As tKatalog = Nothing
        Dim ID As Guid

        Dim f2 As String()
        Dim f3 As Long

        Dim max1 As Long = 0

        Dim jjKarta = New XPQuery(Of tKarta)(Uow)

        ' Loads the number, name and warehouse Oid of every card whose catalog number contains
        ' "/". The maximum is then found in memory.
        Dim q22 = (From KKarta In jjKarta
                   Where KKarta.Katalog.Cislo.Contains("/")
                   Select KKarta.Katalog.Cislo, KKarta.Katalog.Nazov, KKarta.Sklad.Oid).ToList

        Dim maxHladatVsklade As Boolean = False

        For Each KKarta In q22.OrderBy(Function(x) x.Cislo)

            ' When the checkbox is ticked, only cards in the chosen warehouse count toward the
            ' maximum. Otherwise numbers from all warehouses count.
            If Me.MaxCisloHladatVsklade AndAlso KKarta.Oid <> jjsklad.Oid Then
                Continue For
            End If

            f2 = KKarta.Cislo.Split("/")
            ' The prefix before "/" is passed through ChrTran with the listed letters, and what
            ' remains must convert to Long, or CType throws. If the prefixes give 41 and 57, max1
            ' ends at 57.
            f3 = CType(ChrTran(f2(0), "ABCDEFGHIJKLMNOPRSTUWZ", ""), Long)
            max1 = If(f3 >= max1, f3, max1)

        Next

        max1 = max1 + 1
        ' Pads the number to six digits. For 57 + 1 = 58, "00000058".Substring(2, 6) gives
        ' "000058".
        Dim max2 As String = ("000000" + max1.ToString).Substring(max1.ToString.Length, 6)

        Dim PlatnyKonkretnyKatNazov = max2 + "/" + ChrTran(pRiadok.Split(";"c)(2), """", "")

        Dim jjKatalog As tKatalog = Uow.FindObject(Of tKatalog)(CriteriaOperator.Parse(String.Format("{0} = ? ", NameOf(bbKatalog.Cislo)), PlatnyKonkretnyKatNazov))

        ' An existing catalog with this number makes the method return Nothing. The caller then
        ' uses the "." card and records the line as a problem.
        If jjKatalog IsNot Nothing Then

            jjKartaNova = Nothing

        Else

            Using UowKatalogKarta As New UnitOfWorkEcoSun(Uow.AplikaciaData)

                Dim jjKatalogNazov2 As New tKatalog(UowKatalogKarta) With {.Oid = Guid.NewGuid()}
                jjKatalogNazov2.Nazov = ChrTran(pRiadok.Split(";"c)(1), """", "") + " " + ChrTran(pRiadok.Split(";"c)(2), """", "")
                jjKatalogNazov2.Cislo = PlatnyKonkretnyKatNazov
                jjKatalogNazov2.DphSadzba = UowKatalogKarta.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), UowKatalogKarta.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))
                jjKatalogNazov2.JKPOV = "Zalvivel"
                jjKatalogNazov2.Charakter = eCharakterKarty.Katalogova
                jjKatalogNazov2.Nazov2 = ChrTran(pRiadok.Split(";"c)(3), """", "")

                ' The unit comes from field 10 looked up by Kod. If no unit has that code, MJ is
                ' left Nothing.
                jjKatalogNazov2.MJ = UowKatalogKarta.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tMJ.Kod)), ChrTran(pRiadok.Split(";"c)(10), """", "")))
                jjKatalogNazov2.PoznamkaText = "Ecosun_nový z " + ChrTran(ChrTran(pRiadok.Split(";"c)(0), vbLf, ""), """", "")

                jjKatalogNazov = jjKatalogNazov2

                ' The first commit saves the catalog. The supplier relation and the card created
                ' below are saved by the second commit.
                UowKatalogKarta.CommitChanges()


                ' Založenie väzby na Organizaciu - Dodávateľ
                Dim organizaciaRelacia As Boolean = True
                Dim vazbaNaDodavatela = New tOrganizaciaRelacia(UowKatalogKarta) With {.Oid = Guid.NewGuid()}

                vazbaNaDodavatela.Katalog = jjKatalogNazov2

                ' Dodávateľ = Odosielateľ
                vazbaNaDodavatela.Organizacia = UowKatalogKarta.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.Oid)} = ?", oasisHlavicka.Organizacia.Oid))
                vazbaNaDodavatela.KatalogoveCislo = jjKatalogNazov2.Cislo

                jjKatalogNazov2.Dodavatelia.Add(vazbaNaDodavatela)
                jjKatalogNazov2.HlavnyDodavatel = vazbaNaDodavatela

                ' Založenie karty na Sklade
                If jjKatalogNazov IsNot Nothing Then
                    Dim jjKartaNazov3 As New tKartaKomis(UowKatalogKarta)

                    jjKartaNazov3.Katalog = jjKatalogNazov
                    jjKartaNazov3.Typ = eTypKarty.Komis
                    ' GetObjectByOid brings the warehouse into this session, because XPO
                    ' references must stay within one session.
                    jjKartaNazov3.Sklad = UowKatalogKarta.GetObjectByOid(Of tSklad)(jjsklad)

                    jjKartaNazov3.DphSadzba = UowKatalogKarta.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), UowKatalogKarta.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))


                    UowKatalogKarta.CommitChanges()

                    ID = jjKartaNazov3.Oid

                End If

            End Using

            ' Loads the new card into the caller's Uow by the Oid taken after the second commit.
            jjKartaNova = Uow.GetObjectByKey(Of tKarta)(ID)

        End If

        Return jjKartaNova
    End Function

    ''' <summary>
    ''' Creates one document line in the caller's session from a CSV line. Fields 0 to 4 build the
    ''' notes, fields 7 and 8 the unit price, field 9 the quantity and field 10 the unit code. The
    ''' card's catalog must not be Nothing, because its DphSadzba is read.
    ''' </summary>
    Private Function VytvorPolozku(Uow As UnitOfWorkEcoSun, pRiadok As String, OasisHlavicka As tDokladFS, jjKarta As tKarta) As tPolFS

        Dim polozkaImportovana As tPolFS = Nothing
        polozkaImportovana = New tPolFS(Uow)

        polozkaImportovana.SetDokladFenrevel(OasisHlavicka)

        ' Kód položky
        polozkaImportovana.SkladKarta = jjKarta

        ' When field 1 is not empty, the unit is looked up by the code in field 10. Otherwise the
        ' unit with code "ks" is used.
        If pRiadok.Split(";"c)(1).IsNotEmpty Then
            polozkaImportovana.MJ = Uow.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tMJ.Kod)), ChrTran(pRiadok.Split(";"c)(10), """", "")))
        Else
            polozkaImportovana.MJ = Uow.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tMJ.Kod)), "ks"))
        End If

        ' VAT comes from the card's catalog. If the catalog has none, the rate matching the
        ' application's default VAT percentage is used.
        polozkaImportovana.DphSadzba = jjKarta.Katalog.DphSadzba

        If polozkaImportovana.DphSadzba Is Nothing Then
            polozkaImportovana.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), Uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))
        End If

        ' Pôvodné Originálny názov

        polozkaImportovana.Poznamka = Text2Rtf(ChrTran(pRiadok.Split(";"c)(0), """", "") + " " + ChrTran(pRiadok.Split(";"c)(1), """", "") + " " + ChrTran(pRiadok.Split(";"c)(2), """", "") + " " + ChrTran(pRiadok.Split(";"c)(3), """", "") + " " + ChrTran(pRiadok.Split(";"c)(4), """", ""))
        ' The plain-text note also passes field 0 through ChrTran with vbLf, because after the CR
        ' split that field starts with LF on every line but the first. The RTF note above does not
        ' do this.
        polozkaImportovana.PoznamkaText = ChrTran(ChrTran(pRiadok.Split(";"c)(0), vbLf, ""), """", "") + " " + ChrTran(pRiadok.Split(";"c)(1), """", "") + " " + ChrTran(pRiadok.Split(";"c)(2), """", "") + " " + ChrTran(pRiadok.Split(";"c)(3), """", "") + " " + ChrTran(pRiadok.Split(";"c)(4), """", "")

        ' CENA bez DPH za kus
        polozkaImportovana.CenaBezDph = Convert.ToDecimal(ChrTran(ChrTran(pRiadok.Split(";"c)(7), ".", ","), """", "")) / If(Convert.ToDecimal(ChrTran(ChrTran(pRiadok.Split(";"c)(8), ".", ","), """", "")) = 0, 1, Convert.ToDecimal(ChrTran(ChrTran(pRiadok.Split(";"c)(8), ".", ","), """", "")))
        ' The quantity comes from field 9. Prijem_mj gets the same value because no unit
        ' conversion is applied.
        polozkaImportovana.Prijem = Convert.ToDecimal(ChrTran(ChrTran(pRiadok.Split(";"c)(9), ".", ","), """", ""))
        polozkaImportovana.Prijem_mj = polozkaImportovana.Prijem
        ' The VAT reporting setting is taken from the document's type, so every imported line
        ' follows the document.
        polozkaImportovana.DphPlnenie = OasisHlavicka.Typ.DphPlnenieZakladZnizen.PlnenieDph

        Return polozkaImportovana
    End Function

#End Region

    ''' <summary>
    ''' Requires a file path in the editor. fiAdresar is derived from the file's folder only when it
    ''' is still Nothing, so a folder set earlier by the dialog or by a previous run is kept. The
    ''' folder must then exist.
    ''' </summary>
    Private Function Validator() As Boolean
        If BButtonEditSubor.Text.IsEmpty Then
            Info.Zakaz("Nie je zadaný adresár pre import!")
            BButtonEditSubor.Select()
            Return False
        End If

        If fiAdresar Is Nothing Then
            Dim strAdr As String
            If BButtonEditSubor.Text <> "" Then
                strAdr = BButtonEditSubor.Text
            Else
                strAdr = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
            End If
            Dim strFile As New IO.FileInfo(BButtonEditSubor.Text)

            fiAdresar = strFile.Directory
        End If

        If Not My.Computer.FileSystem.DirectoryExists(fiAdresar.FullName) Then
            Info.Zakaz("Zadaný adresár neexistuje!")
            BButtonEditSubor.Select()
            Return False
        End If

        Return True
    End Function

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        Dim p_Sucet As Boolean = False

        Dim lfileDialog As New OpenFileDialog                   'Create a new instance of the OpenFileDialog
        Dim lstrCesta As String
        Dim lstrAdr As String

        ' After a file has been chosen, the editor holds a file path, and that path becomes the
        ' dialog's starting directory.
        If BButtonEditSubor.Text <> "" Then
            lstrAdr = BButtonEditSubor.Text
        Else
            lstrAdr = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        lfileDialog.InitialDirectory = lstrAdr       'Set the starting directory of open file dialog
        lfileDialog.Filter = "CSV súbor (*.csv)|*.csv"
        lfileDialog.FilterIndex = 1                             'Specify which filter to use from those provided above.
        lfileDialog.RestoreDirectory = True                     'True sets the current directory to that specified in file name to initial directory
        lfileDialog.Multiselect = False

        If lfileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then   'Display the open file dialog and process if user clicks OK
            Dim lfiSubor As IO.FileInfo = Nothing

            ' Multiselect is off, so after OK the list holds exactly one name and this branch
            ' always runs.
            Dim lPocetVybranychSuborov As Integer = lfileDialog.FileNames.Length
            If lPocetVybranychSuborov = 1 Then
                Dim lwsFile As IO.Stream
                Try                                                 'Try block to open the file(in case of file already in use)
                    lwsFile = lfileDialog.OpenFile()
                Catch                                               'Catch exception and set file to nothing.
                    lwsFile = Nothing
                End Try

                If lwsFile IsNot Nothing Then                                       'File has been opened successful
                    lstrCesta = lfileDialog.FileName                'Set lstrCesta as the selected file path from the open file dialog
                    lfiSubor = New IO.FileInfo(lstrCesta)
                    BButtonEditSubor.Text = lfiSubor.FullName

                    ' Setting fiAdresar here means Validator keeps this folder and does not derive
                    ' it again from the editor text.
                    fiAdresar = lfiSubor.Directory

                    lwsFile.Close()                                 'Closes and Disposes the stream as only required to return selected file path to the text box
                    lwsFile.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If

            End If

        End If

    End Sub

#Region "Json"


    ''' <summary>
    ''' Serializes with default Newtonsoft.Json settings, so a ZoznamSSCC that is Nothing is written
    ''' as null.
    ''' </summary>
    Public Shared Function KonvertujTagObjektNaTagString(tag As TagJsonStrukturaSSCC) As String
        Return JsonConvert.SerializeObject(tag)
    End Function

    ''' <summary>
    ''' Deserializes with default settings and returns a new TagJsonStrukturaSSCC built through its
    ''' parameterless constructor. Text that is not valid JSON makes Newtonsoft.Json throw.
    ''' </summary>
    Public Shared Function KonvertujTagStringNaTagObjekt(tag As String) As TagJsonStrukturaSSCC
        Return JsonConvert.DeserializeObject(Of TagJsonStrukturaSSCC)(tag)
    End Function
#End Region

End Class
End Namespace
