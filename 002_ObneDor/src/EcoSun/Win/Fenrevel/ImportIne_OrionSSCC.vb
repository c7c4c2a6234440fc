' Imports SSCC scan data from an Excel worksheet into the items of one document. The Excel
' property loads and caches the workbook. Import checks that the header row matches the expected
' column layout, turns each data row into an OrionSSCC, and then writes into every document item's
' Tag a JSON list built from the rows whose item number matches that item. The file editor,
' drag-and-drop and the browse button all put a path into BButtonEditSubor, whose change handler
' loads the workbook and offers its sheet names. Option Compare Text makes the header check and
' the item matching case-insensitive.
Option Compare Text

Imports DevExpress.Spreadsheet
Imports Newtonsoft.Json
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class ImportIne_OrionSSCC
    Inherits bXtraForm

    ''' <summary>
    ''' Sheet name used by Import when no sheet is chosen; Init also shows it as the lookup's null
    ''' text and prompt.
    ''' </summary>
    Private ReadOnly defaultHarok As String = "SCAN"
    Private ReadOnly ADE As AplikaciaDataEcosun
    Private ReadOnly Uow As UnitOfWorkEcoSun
    Private ReadOnly Doklad As tDokladFS

    ''' <summary>
    ''' Cached workbook, reused while its Path equals the editor text and cleared when the form
    ''' closes.
    ''' </summary>
    Private Property _excel As Workbook
    ''' <summary>
    ''' Returns Nothing for an empty path, otherwise the cached workbook if its Path still equals
    ''' the editor text. Any other path creates and loads a new Xlsx workbook under a wait cursor,
    ''' replacing the cache.
    ''' </summary>
    Private ReadOnly Property Excel As Workbook
        Get
            If ExcelCestaNazov.IsEmpty Then Return Nothing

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

    ''' <summary>
    ''' The document must be an XpoEcoSun, because its unit of work is taken by casting it; any
    ''' other type throws InvalidCastException here.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, ADE As AplikaciaDataEcosun, doklad As tDokladFS)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()
        Icon = CType(AplikaciaWin.MainForm, DevExpress.XtraEditors.XtraForm).Icon
        Me.ADE = ADE
        Uow = CType(doklad, XpoEcoSun).Uow
        Me.Doklad = doklad
        Init()
    End Sub

    Private Sub Init()
        ' The same Properties object is cast twice so that both the null text and the empty-value
        ' prompt show the default sheet name.
        CType(BLookUpEditHarok.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = defaultHarok
        CType(BLookUpEditHarok.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).NullValuePrompt = defaultHarok
    End Sub

    ''' <summary>
    ''' One data row of the sheet; the display names repeat the required headers, and
    ''' CisloRiadkuVExceli holds the 1-based row number as text.
    ''' </summary>
    Public Class OrionSSCC
        Public Property CisloRiadkuVExceli As String

        <DevExpress.Xpo.DisplayNameAttribute("ORDER#")>
        Public Property OrderNumber As String
        <DevExpress.Xpo.DisplayNameAttribute("ITEM#")>
        Public Property ItemNumber As String
        <DevExpress.Xpo.DisplayNameAttribute("SSCC")>
        Public Property SSCC As String
        <DevExpress.Xpo.DisplayNameAttribute("PALLET")>
        Public Property Pallet As String
        <DevExpress.Xpo.DisplayNameAttribute("BOX")>
        Public Property Box As Decimal
        <DevExpress.Xpo.DisplayNameAttribute("EAN")>
        Public Property EAN As String
        <DevExpress.Xpo.DisplayNameAttribute("NAME")>
        Public Property Name As String
        <DevExpress.Xpo.DisplayNameAttribute("VARIANT")>
        Public Property [Variant] As String
        <DevExpress.Xpo.DisplayNameAttribute("SCAN QTY")>
        Public Property ScanQuantity As Decimal
        <DevExpress.Xpo.DisplayNameAttribute("ORDER QTY")>
        Public Property OrderQuantity As Decimal
        <DevExpress.Xpo.DisplayNameAttribute("DIFF QTY")>
        Public Property DifferenceQuantity As Decimal
        <DevExpress.Xpo.DisplayNameAttribute("TYPES")>
        Public Property Types As String
        <DevExpress.Xpo.DisplayNameAttribute("ORIGIN")>
        Public Property Origin As String
        <DevExpress.Xpo.DisplayNameAttribute("CUSTOMER ORDER#")>
        Public Property CustomerOrderNumber As String
        <DevExpress.Xpo.DisplayNameAttribute("TOTAL € bez DPH")>
        Public Property TotalWithoutVAT As Decimal
        ''' <summary>
        ''' Filled from the second PALLET column (index 15), which Import reads as text into a
        ''' variable named cPicklistQuantity.
        ''' </summary>
        <DevExpress.Xpo.DisplayNameAttribute("PALLET")>
        Public Property Pallet2 As String
        <DevExpress.Xpo.DisplayNameAttribute("PICKLIST QTY")>
        Public Property PicklistQuantity As Decimal
    End Class

    ''' <summary>
    ''' Root object serialized into an item's Tag; its ZoznamSSCC list holds one entry per matching
    ''' sheet row.
    ''' </summary>
    Public Class TagJsonStrukturaSSCC
        Public Property ZoznamSSCC As List(Of TagJsonVnutornaStrukturaSSCC)

        ''' <summary>
        ''' Parameterless constructor, which JsonConvert can use when deserializing before it fills
        ''' ZoznamSSCC from the JSON.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(firstPair As TagJsonVnutornaStrukturaSSCC)
            Me.New()
            ZoznamSSCC = New List(Of TagJsonVnutornaStrukturaSSCC)
            ZoznamSSCC.Add(firstPair)
        End Sub
    End Class

    ''' <summary>
    ''' One SSCC entry in a Tag: the SSCC code, the scanned quantity and the box value of a sheet
    ''' row.
    ''' </summary>
    Public Class TagJsonVnutornaStrukturaSSCC
        Public Property Kód As String
        Public Property Množstvo As Decimal
        Public Property Balík As Decimal

        Public Sub New()
        End Sub

        Public Sub New(kod As String, mnozstvo As Decimal, balik As Decimal)
            Me.New()
            Me.Kód = kod
            Me.Množstvo = mnozstvo
            Me.Balík = balik
        End Sub
    End Class

    ''' <summary>
    ''' Returns False after showing a message when there is no workbook, the sheet is not found or
    ''' the header does not match. Otherwise it overwrites the Tag of every document item and
    ''' returns True.
    ''' </summary>
    Private Function Import() As Boolean
        Dim listOrionSSCC As New List(Of OrionSSCC)

        If Excel Is Nothing Then
            Info.Zakaz("Nie je zvolený Excel")
            Return False
        End If

        Dim harok As Worksheet
        If NazovHarku.IsEmpty Then
            ' A blank sheet selection falls back to the default sheet name.
            harok = Excel.Worksheets(defaultHarok)
        Else
            harok = Excel.Worksheets(NazovHarku)
        End If
        If harok Is Nothing Then
            Info.Zakaz("Hárok nenájdený")
            Return False
        End If

        ' The used range sets both the header width and the number of rows read below.
        Dim data As CellRange = harok.GetUsedRange
        Dim pocetRiadkov As Integer = data.RowCount

        ' Hlavičky
        Dim naklonovaneHlavicky(data.ColumnCount - 1) As String

        For index = 0 To data.ColumnCount - 1
            naklonovaneHlavicky(index) = data.Item(0, index).Value.TextValue
        Next

        ' Hlavičky požadované
        Dim pozadovaneHlavicky As String() = {"ORDER#", "ITEM#", "SSCC", "PALLET", "BOX", "EAN", "NAME", "VARIANT", "SCAN QTY", "ORDER QTY", "DIFF QTY", "TYPES", "ORIGIN", "CUSTOMER ORDER#", "TOTAL € bez DPH", "PALLET", "PICKLIST QTY"}

        Dim hlavickaJeOK As Boolean = True
        ' The header must have exactly 17 columns, equal to the required names in the same order.
        ' PALLET appears twice, so both positions must say PALLET.
        If pozadovaneHlavicky.Count = naklonovaneHlavicky.Count Then
            For i = 0 To pozadovaneHlavicky.Length - 1
                If naklonovaneHlavicky(i) <> pozadovaneHlavicky(i) Then
                    hlavickaJeOK = False
                    Exit For
                End If
            Next
        Else
            hlavickaJeOK = False
        End If

        If Not hlavickaJeOK Then
            Info.Zakaz("Nerozpoznaná hlavička hárku")
            Return False
        End If

        ' Vyparsovanie dát
        For index = 1 To data.RowCount - 1
            ' Data rows are taken by sheet row index starting at 1, which skips the header row at
            ' index 0.
            Dim riadok As Row = harok.Rows(index)
            ' Converts the zero-based index to Excel's row number, e.g. index 1 becomes "2".
            Dim rowIndexInExcel As String = CStr(index + 1)

            Dim cOrderNumber As String = riadok(0).Value.TextValue
            Dim cItemNumber As String = riadok(1).Value.TextValue
            Dim cSSCC As String = riadok(2).Value.TextValue
            Dim cPallet As String = riadok(3).Value.TextValue
            Dim cBox As Double = riadok(4).Value.NumericValue
            Dim cEAN As String = riadok(5).Value.TextValue
            Dim cName As String = riadok(6).Value.TextValue
            Dim cVariant As String = riadok(7).Value.TextValue
            Dim cScanQuantity As Double = riadok(8).Value.NumericValue
            Dim cOrderQuantity As Double = riadok(9).Value.NumericValue
            Dim cDifferenceQuantity As Double = riadok(10).Value.NumericValue
            Dim cTypes As String = riadok(11).Value.TextValue
            Dim cOrigin As String = riadok(12).Value.TextValue
            Dim cCustomerOrderNumber As String = riadok(13).Value.TextValue
            Dim cTotalWithoutVAT As Double = riadok(14).Value.NumericValue
            ' Column 15 is the second PALLET column and is kept as text; column 16 holds PICKLIST
            ' QTY as a number.
            Dim cPicklistQuantity As String = riadok(15).Value.TextValue
            Dim cPicklistQuantity2 As Double = riadok(16).Value.NumericValue

            ' A row is skipped only when order number, item number and pallet are all empty and
            ' the scan quantity is nonzero. Any other row, including a fully blank one, is added.
            If cOrderNumber.IsEmpty AndAlso
               cItemNumber.IsEmpty AndAlso
               cPallet.IsEmpty AndAlso
               cScanQuantity <> 0 Then
                Continue For
            End If

            Dim orionSSCC As New OrionSSCC With {
                .CisloRiadkuVExceli = rowIndexInExcel,
                .OrderNumber = cOrderNumber,
                .ItemNumber = cItemNumber,
                .SSCC = cSSCC,
                .Pallet = cPallet,
                .Box = CDec(cBox),
                .EAN = cEAN,
                .Name = cName,
                .[Variant] = cVariant,
                .ScanQuantity = CDec(cScanQuantity),
                .OrderQuantity = CDec(cOrderQuantity),
                .DifferenceQuantity = CDec(cDifferenceQuantity),
                .Types = cTypes,
                .Origin = cOrigin,
                .CustomerOrderNumber = cCustomerOrderNumber,
                .TotalWithoutVAT = CDec(cTotalWithoutVAT),
                .Pallet2 = cPicklistQuantity,
                .PicklistQuantity = CDec(cPicklistQuantity2)
            }
            listOrionSSCC.Add(orionSSCC)
        Next

        Dim neparovaneItemy As New List(Of String)
        ' Every item gets a Tag, even with no matching rows; then the JSON carries an empty
        ' ZoznamSSCC list. Several rows with the same item number all end up in that item's list.
        For Each kapItem As tPolFS In Doklad.Polozky
            Dim objekty As IEnumerable(Of OrionSSCC)
            If ParovatPodlaEanuNamiestoCisla Then
                objekty = listOrionSSCC.Where(Function(x) x.ItemNumber = kapItem.Katalog.EAN)
            Else
                objekty = listOrionSSCC.Where(Function(x) x.ItemNumber = kapItem.Katalog.Cislo)
            End If


            ' Each matching row becomes one entry in sheet order, mapping SSCC to Kód,
            ' ScanQuantity to Množstvo and Box to Balík.
            Dim objektTagSSCC As New TagJsonStrukturaSSCC With {.ZoznamSSCC = objekty.Select(Function(p) New TagJsonVnutornaStrukturaSSCC() With {.Kód = p.SSCC, .Množstvo = p.ScanQuantity, .Balík = p.Box}).ToList}
            Dim kapTagSSCC As String = KonvertujTagObjektNaTagString(objektTagSSCC)
            ' Replaces whatever Tag the item held before.
            kapItem.Tag = kapTagSSCC
        Next

        Return True
    End Function

    Private Sub BButtonEditSubor_EditValueChanged(sender As Object, e As EventArgs) Handles BButtonEditSubor.EditValueChanged
        ' Reading Excel loads and caches the workbook, so Import reuses it while the path stays
        ' the same.
        Dim excelLocal As Workbook = Excel
        If excelLocal IsNot Nothing Then
            Dim poznamky As List(Of String) = excelLocal.Worksheets.Select(Function(s) s.Name).ToList
            BLookUpEditHarok.Properties.DataSource = poznamky
        End If
    End Sub

    Private Sub BLabel1_DragEnter(sender As Object, e As DragEventArgs) Handles BLabel1.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub BLabel1_DragDrop(sender As Object, e As DragEventArgs) Handles BLabel1.DragDrop
        Dim docs() As String = CType(e.Data.GetData(DataFormats.FileDrop), String())
        ' Each dropped file is assigned in turn, so the last one stays in the editor, and every
        ' assignment raises EditValueChanged and loads that workbook.
        For Each DragDocument As String In docs
            BButtonEditSubor.EditValue = DragDocument
        Next
    End Sub

    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        Dim uspech As Boolean = Import()
        ' On success the cancel button's click is fired, which closes the form; on failure the
        ' form stays open after the message.
        If uspech Then BSimpleButtonZrusit.PerformClick()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Close()
    End Sub

    Private Sub ImportIne_OrionSSCC_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Drops the cached workbook so it is not kept after the form closes.
        _excel = Nothing
    End Sub

    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        ' Opens a folder browser starting at the current editor text; on OK, the selected folder
        ' path replaces the text, which raises EditValueChanged.
        Dim m As New FolderBrowserDialog
        m.RootFolder = Environment.SpecialFolder.MyComputer
        m.ShowNewFolderButton = True
        m.Description = "Adresár pre import"
        m.SelectedPath = BButtonEditSubor.Text

        Dim resultDialog As DialogResult = m.ShowDialog
        If resultDialog = DialogResult.OK Then
            BButtonEditSubor.Text = m.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Shared so other code can write a Tag in the same JSON shape that
    ''' KonvertujTagStringNaTagObjekt reads back.
    ''' </summary>
    Public Shared Function KonvertujTagObjektNaTagString(tag As TagJsonStrukturaSSCC) As String
        Return JsonConvert.SerializeObject(tag)
    End Function

    Public Shared Function KonvertujTagStringNaTagObjekt(tag As String) As TagJsonStrukturaSSCC
        Return JsonConvert.DeserializeObject(Of TagJsonStrukturaSSCC)(tag)
    End Function

End Class
End Namespace
