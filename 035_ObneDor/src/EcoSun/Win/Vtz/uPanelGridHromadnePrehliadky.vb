' Acts on the group inspection focused in the panel's grid. It can open a revision-report editor
' for it, reopen its closed reports, or build a two-sheet spreadsheet report of electrical
' appliances and tools. The spreadsheet path runs from a bar-button handler to
' GenerujRevSprElSpotrebicovNaradia, which fills the cover sheet and the table header, and then to
' VygenerujXLSReviznuSpravu, which writes one row per device. These two share the workbook and
' worksheet fields and the row counter porCislo, so the sheets must exist before rows are written
' and porCislo is read only after the rows are done. The finished file is saved to a temporary
' folder, offered in an open-file dialog and opened through the shell.
Imports DevExpress.Data.Filtering
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.ReportTlac
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Public Class uPanelGridHromadnePrehliadky

    ''' <summary>
    ''' Created fresh on each spreadsheet export and set back to Nothing at its end. It is shared
    ''' with VygenerujXLSReviznuSpravu only through these fields.
    ''' </summary>
    Private workbook As Workbook
    Private worksheet1 As Worksheet
    ''' <summary>
    ''' The per-device table sheet. VygenerujXLSReviznuSpravu writes into it, so it must already be
    ''' assigned before that method is called.
    ''' </summary>
    Private worksheet2 As Worksheet

    Sub New()

        ' This call is required by the designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If (Not Systemove.IsDesignMode) Then
            ' Bar items are added only at run time, so the designer never touches the main bar.
            Me.PridajPolozkyNaHlavnyBar(Me.BarRevizneSpravy, 8)
        End If
    End Sub

    ''' <summary>
    ''' The koho argument is ignored; tab visibility is always decided by the fixed key passed to
    ''' the base class.
    ''' </summary>
    Public Overrides Sub NastavViditelnostZalozky(koho As String)
        MyBase.NastavViditelnostZalozky("VtzModulyRevizneSpravy")
    End Sub

    ''' <summary>
    ''' Opens the revision-report editor for the focused group inspection. It refuses when no row is
    ''' focused or when the inspection is not yet finished (Dokoncene).
    ''' </summary>
    Private Sub BarButtonHromadnaReviznaSprava_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonHromadnaReviznaSprava.ItemClick
        Dim lViewGetRow As Object
        ' GetRow returns Nothing when no data row is focused, for example on an empty grid. The
        ' check below turns that case into a warning instead of a cast.
        lViewGetRow = GridView.GetRow(GridView.FocusedRowHandle)
        If lViewGetRow Is Nothing Then
            Call Fw.Win.Info.Vystraha("Revíznu správu je možné vytvoriť len k existujúcej prehliadke !")
            Exit Sub
        End If
        Dim oHromadnaPrehliadka As tHromadnaPrehliadka = lViewGetRow
        If Not oHromadnaPrehliadka.Dokoncene Then
            Call Fw.Win.Info.Vystraha("Revíznu správu je možné vytvoriť len k vykonanej prehliadke !")
            Exit Sub
        End If
        Dim ObjectControl As Control
        ' The editor is tied to the hosting panel when there is one, and otherwise to the form
        ' that contains this control.
        ObjectControl = Me.ParentPanel
        If ObjectControl Is Nothing Then ObjectControl = Me.ParentForm
        ' The global RevSpravy2020 setting chooses between the newer EditReviznaSpravaN editor and
        ' the older EditReviznaSprava editor. Both are opened the same way.
        If CType(Me.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.RevSpravy2020 = True Then
            ZobrazRevizneSpravyN(oHromadnaPrehliadka, Me.oAplikaciaWin, ObjectControl)
        Else
            ZobrazRevizneSpravy(oHromadnaPrehliadka, Me.oAplikaciaWin, ObjectControl)
        End If
    End Sub

    ''' <summary>
    ''' Shared, so it can be called from outside this panel. The grid row is late-bound through its
    ''' Oid, and the inspection is reloaded into a new UnitOfWorkEcoSun, so the editor works in its
    ''' own session rather than on the grid's object.
    ''' </summary>
    Public Shared Sub ZobrazRevizneSpravyN(lViewGetRow As Object, oAplikaciaWin As Fw.Win.AplikaciaWin, parentControl As Control)
        Dim ciEditReviznaSprava As EditReviznaSpravaN = Nothing
        If lViewGetRow IsNot Nothing Then
            Dim uow As New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
            Dim oPrehliadky As tHromadnaPrehliadka
            oPrehliadky = uow.GetObjectByKey(GetType(tHromadnaPrehliadka), lViewGetRow.Oid)
            ciEditReviznaSprava = New EditReviznaSpravaN(oAplikaciaWin, oPrehliadky, True)
        End If
        ' The editor is shown only when it reports an existing revision report (existujeRS).
        ' Otherwise the constructed editor is simply dropped.
        If ciEditReviznaSprava.existujeRS Then
            ciEditReviznaSprava.GridFormParam.VolajuciPrvok = parentControl
            ciEditReviznaSprava.Show()
        End If

    End Sub


    ''' <summary>
    ''' Same flow as ZobrazRevizneSpravyN, but it builds the older EditReviznaSprava editor.
    ''' </summary>
    Public Shared Sub ZobrazRevizneSpravy(lViewGetRow As Object, oAplikaciaWin As Fw.Win.AplikaciaWin, parentControl As Control)
        Dim ciEditReviznaSprava As EditReviznaSprava = Nothing
        If lViewGetRow IsNot Nothing Then
            Dim uow As New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
            Dim oPrehliadky As tHromadnaPrehliadka
            oPrehliadky = uow.GetObjectByKey(GetType(tHromadnaPrehliadka), lViewGetRow.Oid)
            ciEditReviznaSprava = New EditReviznaSprava(oAplikaciaWin, oPrehliadky, True)
        End If
        If ciEditReviznaSprava.existujeRS Then
            ciEditReviznaSprava.GridFormParam.VolajuciPrvok = parentControl
            ciEditReviznaSprava.Show()
        End If

    End Sub

    ''' <summary>
    ''' Reopens editing. Every individual inspection in the group whose report is closed (Uzavretá)
    ''' is set to open and committed on its own. The group record is then reopened and the message
    ''' is shown only if the group itself was closed. Individual inspections are therefore reopened
    ''' even when the group was already open.
    ''' </summary>
    Private Sub BarButtonItemUnlock_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemUnlock.ItemClick
        Dim lViewGetRow As Object
        lViewGetRow = GridView.GetRow(GridView.FocusedRowHandle)
        If lViewGetRow IsNot Nothing Then
            Dim oHromadnaPrehliadka As tHromadnaPrehliadka = lViewGetRow
            For Each oPrehliadka As tPrehliadka In oHromadnaPrehliadka.Prehliadky
                If oPrehliadka.StavReviznejSpravy = EnumStavReviznejSpravy.Uzavretá Then
                    oPrehliadka.StavReviznejSpravy = EnumStavReviznejSpravy.Otvorená
                    oPrehliadka.SaveAndCommit()
                End If
            Next
            If oHromadnaPrehliadka.StavReviznejSpravy = EnumStavReviznejSpravy.Uzavretá Then
                oHromadnaPrehliadka.StavReviznejSpravy = EnumStavReviznejSpravy.Otvorená
                oHromadnaPrehliadka.SaveAndCommit()
                Call Fw.Win.Info.Vystraha("Revízna správa je sprístupnená pre editáciu !")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same guards as the revision-report button: a focused row is needed and the inspection must
    ''' be finished. After that it builds the appliance and tool spreadsheet instead of opening an
    ''' editor.
    ''' </summary>
    Private Sub BarButtonRevSprElSpotrebicovNaradia_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonRevSprElSpotrebicovNaradia.ItemClick
        Dim lViewGetRow As Object
        lViewGetRow = GridView.GetRow(GridView.FocusedRowHandle)
        If lViewGetRow Is Nothing Then
            Call Fw.Win.Info.Vystraha("Revíznu správu je možné vytvoriť len k existujúcej prehliadke !")
            Exit Sub
        End If
        Dim oHromadnaPrehliadka As tHromadnaPrehliadka = lViewGetRow
        If Not oHromadnaPrehliadka.Dokoncene Then
            Call Fw.Win.Info.Vystraha("Revíznu správu je možné vytvoriť len k vykonanej prehliadke !")
            Exit Sub
        End If
        Dim ObjectControl As Control
        ObjectControl = Me.ParentPanel
        If ObjectControl Is Nothing Then ObjectControl = Me.ParentForm
        GenerujRevSprElSpotrebicovNaradia(oHromadnaPrehliadka, Me.oAplikaciaWin, ObjectControl)
    End Sub

    ''' <summary>
    ''' Builds the workbook. Sheet one ("Prvá strana") is a two-column cover page laid out as boxed
    ''' blocks: date and document number, title, operator and inspecting organisation, site and
    ''' instrument, signatures, and classification legends. Sheet two holds the 15-column
    ''' measurement table, whose rows are filled by VygenerujXLSReviznuSpravu.
    ''' </summary>
    Private Sub GenerujRevSprElSpotrebicovNaradia(lViewGetRow As Object, oAplikaciaWin As Fw.Win.AplikaciaWin, parentControl As Control)
        Dim worksheets As WorksheetCollection
        Dim uow As New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
        Dim oPrehliadky As tHromadnaPrehliadka
        Dim oPrehliadkaJednotliva As tPrehliadka = Nothing
        If lViewGetRow IsNot Nothing Then
            ' Reloaded by Oid into a local unit of work. Later lookups for individual inspections
            ' go through Me.Uow, not this uow.
            oPrehliadky = uow.GetObjectByKey(GetType(tHromadnaPrehliadka), lViewGetRow.Oid)
        Else
            Exit Sub
        End If

        workbook = New Workbook
        ' With the unit set to centimetres, the RowHeight values below are in centimetres. For
        ' example, 2.5 gives the signature row room for a stamp.
        workbook.Unit = DevExpress.Office.DocumentUnit.Centimeter
        worksheets = workbook.Worksheets

        worksheet1 = workbook.Worksheets(0)
        worksheet1.Name = "Prvá strana"

        worksheet1.Rows.Insert(1, oPrehliadky.SkupinaZariadeni.Zariadenia.Count)
        worksheet1.Columns.Insert(1, 2)

        worksheet1(0, 0).ColumnWidthInCharacters = 64.0
        worksheet1(0, 1).ColumnWidthInCharacters = 64.0

        worksheet1(0, 0).Value = "Dátum odbornej činnosti: " & oPrehliadky.Datum.ToString("dd.MM.yyyy")
        worksheet1(0, 1).Value = "Číslo dokladu: " & oPrehliadky.CisloRevSpravy
        worksheet1.Range("A1:B1").Font.Bold = True
        ' Each block draws a medium right border on column A, dividing the two columns, and then a
        ' medium outside border around A:B to close the box. The same pattern repeats for every
        ' block below.
        worksheet1.Range("A1:A1").Borders.RightBorder.LineStyle = BorderLineStyle.Medium
        worksheet1.Range("A1:B1").Borders.SetOutsideBorders(Color.Black, BorderLineStyle.Medium)


        worksheet1(1, 0).Value = "REVÍZIA ELEKTRICKÝCH SPOTREBIČOV"
        worksheet1(1, 0).Font.Size = 13
        worksheet1(1, 0).Font.Bold = True
        worksheet1(2, 0).Value = "podľa CYREZA 33 1610"
        worksheet1(3, 0).Value = "A RUČNÉHO NÁRADIA"
        worksheet1(3, 0).Font.Size = 13
        worksheet1(3, 0).Font.Bold = True
        worksheet1(4, 0).Value = "podľa CYREZA 33 1600"
        worksheet1(1, 1).Value = "Elektrické spotrebiče pre domácnosť a pod. účely, elektr. svietidlá, elektrické zariad. informačnej techniky, prístroje spotrebnej elektroniky,"
        worksheet1(2, 1).Value = "pohyblivé prívody a šnúrové vedenia,"
        worksheet1(3, 1).Value = "elektrické a elektronické meracie prístroje, ostatné elektrické spotrebiče podobného charakteru."
        worksheet1(4, 1).Value = "Elektrické ručné náradie"
        worksheet1.Range("A2:A5").Alignment.Horizontal = SpreadsheetHorizontalAlignment.Center
        worksheet1.Range("A2:A5").Borders.RightBorder.LineStyle = BorderLineStyle.Medium
        worksheet1.Range("A2:B5").Borders.SetOutsideBorders(Color.Black, BorderLineStyle.Medium)

        worksheet1(5, 0).Value = "Prevádzkovateľ:"
        worksheet1(5, 0).Font.Bold = True
        ' Null-conditional access leaves the cell empty when the group has no organisation. The
        ' address line is written only when both the organisation and its postal address exist.
        worksheet1(6, 0).Value = oPrehliadky.SkupinaZariadeni?.Organizacia?.Nazov
        If oPrehliadky.SkupinaZariadeni.Organizacia IsNot Nothing Then
            If oPrehliadky.SkupinaZariadeni.Organizacia.PostovaAdresa IsNot Nothing Then
                worksheet1(7, 0).Value = oPrehliadky.SkupinaZariadeni.Organizacia.PostovaAdresa.CelaAdresa
            End If
        End If

        worksheet1(9, 0).Value = "IČO: "
        worksheet1(9, 0).Font.Bold = True
        worksheet1(10, 0).Value = oPrehliadky.SkupinaZariadeni?.Organizacia?.ICO

        ' Only the first individual inspection found for this group is used. It supplies the
        ' authorisation number, the technician and the certificate, and it is also the source of
        ' the site shown under Prevádzka.
        oPrehliadkaJednotliva = Me.Uow.FindObject(Of tPrehliadka)(CriteriaOperator.Parse("HromadnaPrehliadka.Oid = ?", oPrehliadky.Oid))

        Dim vlastnaOrganizacia As tOrganizacia
        vlastnaOrganizacia = CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia

        worksheet1(5, 1).Value = "Organizácia ktorá vykonala revíznu činnosť:"
        worksheet1(5, 1).Font.Bold = True
        worksheet1(6, 1).Value = vlastnaOrganizacia.Nazov
        ' Authorisation, technician and certificate lines are written only when the own
        ' organisation has a postal address and an individual inspection was found. Otherwise rows
        ' 9, 11 and 12 of column B stay empty.
        If vlastnaOrganizacia.PostovaAdresa IsNot Nothing Then
            worksheet1(7, 1).Value = vlastnaOrganizacia.PostovaAdresa.CelaAdresa
            If oPrehliadkaJednotliva IsNot Nothing Then
                worksheet1(8, 1).Value = "Č. oprávnenia: " & oPrehliadkaJednotliva.OpravneniaOrganizacia
                worksheet1(10, 1).Value = "Revízny technik: " & oPrehliadkaJednotliva.VykonalOsoba?.CeleMeno
                worksheet1(11, 1).Value = "Č. osvedčenia: " & oPrehliadkaJednotliva.OsvedceniaOsoba
            End If
        End If
        worksheet1.Range("A6:A12").Borders.RightBorder.LineStyle = BorderLineStyle.Medium
        worksheet1.Range("A6:B12").Borders.SetOutsideBorders(Color.Black, BorderLineStyle.Medium)

        worksheet1(12, 0).Value = "Prevádzka:"
        worksheet1(12, 0).Font.Bold = True
        If oPrehliadkaJednotliva IsNot Nothing Then
            If oPrehliadkaJednotliva.Zariadenie IsNot Nothing Then
                If oPrehliadkaJednotliva.Prevadzka IsNot Nothing Then
                    worksheet1(13, 0).Value = oPrehliadkaJednotliva.Zariadenie.Prevadzka.Nazov
                    If oPrehliadkaJednotliva.Prevadzka.PostovaAdresa IsNot Nothing Then
                        worksheet1(13, 0).Value = oPrehliadkaJednotliva.Zariadenie.Prevadzka.Nazov & " - " & oPrehliadkaJednotliva.Zariadenie.Prevadzka.PostovaAdresa.CelaAdresa
                    End If
                End If
            End If
        End If

        worksheet1(12, 1).Value = "Použitý merací prístroj:"
        worksheet1(12, 1).Font.Bold = True
        worksheet1(13, 1).Value = "Metrel DeltaGT – MI 3309 BT            v.č. 17120818"
        worksheet1.Range("A13:A14").Borders.RightBorder.LineStyle = BorderLineStyle.Medium
        worksheet1.Range("A13:B14").Borders.SetOutsideBorders(Color.Black, BorderLineStyle.Medium)

        worksheet1(14, 0).Value = "Podpis prevádzkovateľa:"
        worksheet1(14, 1).Value = "Pečiatka a podpis revízneho technika:"
        worksheet1.Range("A15:B15").Font.Bold = True
        worksheet1.Range("A15:B15").RowHeight = 2.5
        worksheet1.Range("A15:A15").Borders.RightBorder.LineStyle = BorderLineStyle.Medium
        worksheet1.Range("A15:B15").Borders.SetOutsideBorders(Color.Black, BorderLineStyle.Medium)
        worksheet1(15, 0).Value = "Rozdelenie spotrebičov podľa CYREZA 33 1610 čl.4"
        worksheet1(15, 1).Value = "Rozdelenie náradia podľa používania podľa CYREZA 33 1600"
        worksheet1.Range("A16:B16").Font.Italic = True
        worksheet1.Range("A16:B16").Font.UnderlineType = UnderlineType.Single
        worksheet1(16, 0).Value = "A - prenájom"
        worksheet1(16, 1).Value = "A - s náradím sa pracuje len občas (do 100 prevádzkových hodín ročne)"
        worksheet1(17, 0).Value = "B - používané vo vonkajšom prostredí (na stavbách)"
        worksheet1(17, 1).Value = "B - s náradím sa pracuje krátkodobo (od 100 do 250 prevádz. hod. ročne)"
        worksheet1(18, 0).Value = "C - v priemysle alebo remesle vo vnútornom prostredí"
        worksheet1(18, 1).Value = "C - s náradím sa pracuje dlhšie (viac ako 250 prevádz. hodín za rok)"
        worksheet1(19, 0).Value = "D - vo verejne prístupných priestoroch (školy, kluby, hotely)"
        worksheet1(20, 0).Value = "E - administratívna činnosť"
        worksheet1(21, 0).Value = "Rozdelenie podľa použitia podľa CYREZA 33 1610 čl.3.2"
        worksheet1.Range("A22:B22").Font.Italic = True
        worksheet1.Range("A22:B22").Font.UnderlineType = UnderlineType.Single
        worksheet1(22, 0).Value = "a - spotrebiče držané v ruke"
        worksheet1(23, 0).Value = "b - prenosné spotrebiče"
        worksheet1(24, 0).Value = "c - neprenosné a pripevnené spotrebiče"

        worksheet1.Range("A16:A25").Borders.RightBorder.LineStyle = BorderLineStyle.Medium
        worksheet1.Range("A16:B25").Borders.SetOutsideBorders(Color.Black, BorderLineStyle.Medium)

        ' Wrapping and vertical centring are applied to the whole cover area A1:B25 after filling.
        ' The signature row is then moved back to top alignment so its label sits above the space
        ' left for signing.
        worksheet1.Range("A1:B25").Alignment.WrapText = True
        worksheet1.Range("A1:B25").Alignment.Vertical = SpreadsheetVerticalAlignment.Center
        worksheet1.Range("A15:B15").Alignment.Vertical = SpreadsheetVerticalAlignment.Top

        worksheet2 = workbook.Worksheets.Add
        worksheet2.Name = "Revízna správa"
        ' Fifteen columns A to O match the header cells at indexes 0 to 14 and the explicit widths
        ' set below.
        worksheet2.Rows.Insert(1, oPrehliadky.SkupinaZariadeni.Zariadenia.Count + 1)
        worksheet2.Columns.Insert(1, 15)

        worksheet2(0, 0).ColumnWidthInCharacters = 8.43
        worksheet2(0, 1).ColumnWidthInCharacters = 8.43
        worksheet2(0, 2).ColumnWidthInCharacters = 8.43
        worksheet2(0, 3).ColumnWidthInCharacters = 8.43
        worksheet2(0, 4).ColumnWidthInCharacters = 9.57
        worksheet2(0, 5).ColumnWidthInCharacters = 9.71
        worksheet2(0, 6).ColumnWidthInCharacters = 8.43
        worksheet2(0, 7).ColumnWidthInCharacters = 8.43
        worksheet2(0, 8).ColumnWidthInCharacters = 8.43
        worksheet2(0, 9).ColumnWidthInCharacters = 8.43
        worksheet2(0, 10).ColumnWidthInCharacters = 8.43
        worksheet2(0, 11).ColumnWidthInCharacters = 8.43
        worksheet2(0, 12).ColumnWidthInCharacters = 8.43
        worksheet2(0, 13).ColumnWidthInCharacters = 9.86
        worksheet2(0, 14).ColumnWidthInCharacters = 22.86

        worksheet2.Range("A1:H1").Merge()
        worksheet2(0, 0).Value = "Dátum odbornej činnosti: " & oPrehliadky.Datum.ToString("dd.MM.yyyy")
        worksheet2.Range("I1:O1").Merge()
        worksheet2(0, 8).Value = "Číslo dokladu: " & oPrehliadky.CisloRevSpravy
        worksheet2.Range("A1:I1").Font.Bold = True
        worksheet2.Range("A1:O1").Borders.SetAllBorders(Color.Black, BorderLineStyle.Medium)

        worksheet2.Range("A2:O2").Merge()
        ' ChrW(160) is a non-breaking space, so the word before it and the following text stay on
        ' one wrapped line.
        worksheet2(1, 0).Value = "Meranie podľa CYREZA 33 1600 a" & ChrW(160) & "CYREZA 33 1610, Označenie, Trieda, Stav, Skupina"
        worksheet2(1, 0).Font.Size = 11
        worksheet2(1, 0).Font.Bold = True
        ' In centimetres because of the workbook unit set earlier.
        worksheet2(1, 0).RowHeight = 1.2
        worksheet2(1, 0).Alignment.Vertical = SpreadsheetVerticalAlignment.Center
        worksheet2(1, 0).Alignment.Horizontal = SpreadsheetHorizontalAlignment.Center


        worksheet2(2, 0).Value = "Náradie alebo spotrebič"
        worksheet2(2, 1).Value = "Skupina a zaradenie A,B,C,D,E a,b,c"
        worksheet2(2, 2).Value = "Druh zariadenia"
        worksheet2(2, 3).Value = "Značka a typ"
        worksheet2(2, 4).Value = "Označenie Výr. č. / Inv. č."
        worksheet2(2, 5).Value = "Umiestnenie"
        worksheet2(2, 6).Value = "Napätie (V)"
        worksheet2(2, 7).Value = "Trieda I,II,III"
        worksheet2(2, 8).Value = "Izolačný odpor (MΩ) min 2MΩ"
        worksheet2(2, 9).Value = "Odpor PE (Ω) spotrebiče max 0,30Ω náradie max 0,2Ω"
        worksheet2(2, 10).Value = "Náhradný unikajúci prúd (mA) max 3,5mA Tr. I"
        worksheet2(2, 11).Value = "Náhradný unikajúci prúd (mA) max 0,5mA Tr. II"
        worksheet2(2, 12).Value = "Vyzuálna prehliadka skúška chodu"
        worksheet2(2, 13).Value = "Nasl. prehliadka do Dátum"
        worksheet2(2, 14).Value = "Poznámka"

        ' After this call porCislo holds the zero-based index of the last data row. A1 row numbers
        ' are one higher, so the ranges below use porCislo + 1. For example, 5 devices give
        ' porCislo = 7 and a formatted range of A3:O8.
        VygenerujXLSReviznuSpravu(oPrehliadky)
        worksheet2.Range("A3:O3").FillColor = Color.LightGray
        worksheet2.Range("A3:O" & (porCislo + 1).ToString).Font.Name = "Calibri"
        worksheet2.Range("A3:O" & (porCislo + 1).ToString).Font.Size = 8
        worksheet2.Range("A3:O" & (porCislo + 1).ToString).Alignment.WrapText = True
        worksheet2.Range("A3:O" & (porCislo + 1).ToString).Alignment.Vertical = SpreadsheetVerticalAlignment.Center
        worksheet2.Range("A3:O" & (porCislo + 1).ToString).Alignment.Horizontal = SpreadsheetHorizontalAlignment.Center

        ' Borders start at row 2 so the merged title row is boxed together with the header and all
        ' device rows.
        worksheet2.Range("A2:O" & (porCislo + 1).ToString).Borders.SetAllBorders(Color.Black, BorderLineStyle.Medium)
        ' A fresh temporary folder is used for each export, so repeated exports of the same group
        ' do not collide on the file name, which is built from the group name.
        Dim path As String = oAplikaciaData.Cesty.TempNewGuid
        Dim filename As String = System.IO.Path.Combine(path, "Revízna správa_" & oPrehliadky.SkupinaZariadeni.Nazov & ".xlsx")
        workbook.SaveDocument(filename, DevExpress.Spreadsheet.DocumentFormat.OpenXml)
        Dim fd As New OpenFileDialog
        fd.InitialDirectory = path
        fd.Filter = "XLS súbory (*.xls)|*.xlsx"
        fd.FilterIndex = 1
        fd.FileName = "Revízna správa_" & oPrehliadky.SkupinaZariadeni.Nazov & ".xlsx"
        ' The dialog only lets the user confirm or pick a file. Whatever file is chosen is opened
        ' with the shell's default handler.
        If fd.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim Proc As New Process
            Proc.StartInfo.UseShellExecute = True
            Proc.StartInfo.FileName = fd.FileName
            Proc.Start()
        End If
        ' Clearing the shared fields ends this export's use of the workbook. Another export always
        ' starts with a new Workbook.
        worksheet1 = Nothing
        worksheet2 = Nothing
        worksheets = Nothing
        workbook = Nothing
    End Sub

    ''' <summary>
    ''' Row index shared between the table builder and the code that formats ranges afterwards. It
    ''' is reset to 2 at the start of each row fill, so the first device lands on index 3, just
    ''' below the header row at index 2.
    ''' </summary>
    Private porCislo As Integer = 0
    ''' <summary>
    ''' Writes one row per device in the group. Each device's individual inspection is looked up by
    ''' group Oid and device Oid. Measurement, leakage-current, test-result and defect columns are
    ''' filled only when that inspection exists, while the next-inspection date is always written.
    ''' </summary>
    Private Sub VygenerujXLSReviznuSpravu(lHromadnaPrehliadka As tHromadnaPrehliadka)

        Dim VtzZariadenieElektricke1 As tVtzZariadenieElektricke = Nothing
        Dim oPrehliadka As tPrehliadka
        Dim VsetkyNedostatky As New List(Of String)
        Dim oVlastneRadeniePrehliadky As New SortingCollection
        porCislo = 2
        oVlastneRadeniePrehliadky.Add(New SortProperty("Umiestnenie.Popis", DevExpress.Xpo.DB.SortingDirection.Ascending))
        oVlastneRadeniePrehliadky.Add(New SortProperty("EvidencneCislo", DevExpress.Xpo.DB.SortingDirection.Ascending))
        ' Setting Sorting on the collection makes the loop below go through devices by location
        ' description and then by registration number, and that is the row order of the table.
        lHromadnaPrehliadka.SkupinaZariadeni.Zariadenia.Sorting = oVlastneRadeniePrehliadky
        For Each Zariadenie1 As tZariadenie In lHromadnaPrehliadka.SkupinaZariadeni.Zariadenia
            porCislo += 1
            VtzZariadenieElektricke1 = Nothing
            ' This is an exact type match, so only objects whose runtime type is
            ' tVtzZariadenieElektricke get the electrical columns. Other devices show their VTZ
            ' kind text and their plain location instead.
            If Zariadenie1.GetType() Is GetType(tVtzZariadenieElektricke) Then
                VtzZariadenieElektricke1 = DirectCast(Zariadenie1, tVtzZariadenieElektricke)
            End If
            If VtzZariadenieElektricke1 IsNot Nothing Then
                worksheet2(porCislo, 0).Value = VratTypElektrickehoZariadeniaText(VtzZariadenieElektricke1.TypZariadeniaElektricke)
            Else
                worksheet2(porCislo, 0).Value = VratDrtuhVtzText(Zariadenie1.DruhVtz)
            End If

            ' Zariadenie1.Skupina is used without a null check, so every device is expected to
            ' have a group.
            worksheet2(porCislo, 1).Value = Zariadenie1.Skupina.SkupinaKod
            worksheet2(porCislo, 2).Value = Zariadenie1.Nazov

            worksheet2(porCislo, 3).Value = Zariadenie1.Vyrobca & " " & Zariadenie1.TypoveOznacenie
            worksheet2(porCislo, 4).Value = Zariadenie1.SerioveCislo & "/" & Zariadenie1.EvidencneCislo
            If VtzZariadenieElektricke1 IsNot Nothing Then
                worksheet2(porCislo, 5).Value = VtzZariadenieElektricke1.UmiestnenieObjekt?.Popis
                worksheet2(porCislo, 6).Value = VtzZariadenieElektricke1.MenoviteNapatie
                worksheet2(porCislo, 7).Value = VtzZariadenieElektricke1.TriedaOchrany
            Else
                worksheet2(porCislo, 5).Value = Zariadenie1.Umiestnenie.Popis
            End If
            oPrehliadka = Me.Uow.FindObject(Of tPrehliadka)(CriteriaOperator.Parse("HromadnaPrehliadka.Oid = ? And Zariadenie.Oid = ?", lHromadnaPrehliadka.Oid, Zariadenie1.Oid))

            If oPrehliadka IsNot Nothing Then
                worksheet2(porCislo, 8).Value = oPrehliadka.IzolacnyOdpor
                worksheet2(porCislo, 9).Value = oPrehliadka.OdporOchrannehoVodica
                If VtzZariadenieElektricke1 IsNot Nothing Then
                    If VtzZariadenieElektricke1.TriedaOchrany Is Nothing Then
                        worksheet2(porCislo, 11).Value = oPrehliadka.UnikajuciPrud
                    Else
                        ' Picks the leakage-current column by protection class. A class starting
                        ' with "1", containing "I.", or equal to "I" goes to column K (index 10,
                        ' class I); anything else goes to column L (index 11). For example, "I"
                        ' lands in K and "II" lands in L. A missing class also goes to L.
                        If VtzZariadenieElektricke1.TriedaOchrany.StartsWith("1") Or VtzZariadenieElektricke1.TriedaOchrany.Contains("I.") Or VtzZariadenieElektricke1.TriedaOchrany = "I" Then
                            worksheet2(porCislo, 10).Value = oPrehliadka.UnikajuciPrud
                        Else
                            worksheet2(porCislo, 11).Value = oPrehliadka.UnikajuciPrud
                        End If
                    End If
                    ' The pass or fail text comes from the device's own VyhovujePrevadzke flag,
                    ' not from the inspection record.
                    If VtzZariadenieElektricke1.VyhovujePrevadzke Then
                        worksheet2(porCislo, 12).Value = "Vyhovuje"
                    Else
                        worksheet2(porCislo, 12).Value = "Nevyhovuje"
                    End If
                End If
                If oPrehliadka.Nedostatky.Count > 0 Then
                    ' The list is reused across devices and cleared here, so each row gets only
                    ' its own defect texts, joined with ";" into the note column.
                    VsetkyNedostatky.Clear()
                    For Each Nedostatok1 As tNedostatok In oPrehliadka.Nedostatky
                        VsetkyNedostatky.Add(Nedostatok1.TextNedostatku)
                    Next
                    worksheet2(porCislo, 14).Value = Join(VsetkyNedostatky.ToArray, ";")
                End If
            End If
            ' Written even when no individual inspection was found, so every device row shows its
            ' next planned inspection date.
            worksheet2(porCislo, 13).Value = Zariadenie1.TerminNajblizsejPlanovanejPrehliadky.ToString("dd.MM.yyyy")

        Next
    End Sub

    ''' <summary>
    ''' Maps the electrical-device type to the short label in the first column. Values not listed
    ''' fall back to "Technologické zariadenie", the same text as the explicit technological case.
    ''' </summary>
    Private Function VratTypElektrickehoZariadeniaText(TypElektrickehoZariadenia As EnumTypCiselnika) As String
        Dim Navratovka As String
        Select Case TypElektrickehoZariadenia
            Case EnumTypCiselnika.Elektrický_rozvod
                Navratovka = "El. rozvod"
            Case EnumTypCiselnika.Bleskozvod
                Navratovka = "Bleskozvod"
            Case EnumTypCiselnika.Elektrický_spotrebič
                Navratovka = "Spotrebič"
            Case EnumTypCiselnika.Statická_elektrina
                Navratovka = "Statická elektrina"
            Case EnumTypCiselnika.Ručné_náradie
                Navratovka = "Náradie"
            Case EnumTypCiselnika.Slaboprúdové_zariadenie
                Navratovka = "Slaboprúd"
            Case EnumTypCiselnika.Technologické_zariadenie
                Navratovka = "Technologické zariadenie"
            Case Else
                Navratovka = "Technologické zariadenie"
        End Select
        Return Navratovka
    End Function

    ''' <summary>
    ''' Maps the VTZ kind of a non-electrical device to an upper-case label for the first column.
    ''' Values not listed fall back to the same text as Nezaradené.
    ''' </summary>
    Private Function VratDrtuhVtzText(DruhVtz As EnumDruhVTZ) As String
        Dim Navratovka As String
        Select Case DruhVtz
            Case EnumDruhVTZ.Dráha
                Navratovka = "ZARIADENIA DRÁHY"
            Case EnumDruhVTZ.Elektrické
                Navratovka = "ELEKTRICKÉ ZARIADENIA"
            Case EnumDruhVTZ.Hydrant
                Navratovka = "HYDRANTY"
            Case EnumDruhVTZ.Nezaradené
                Navratovka = "NEZARADENÉ ZARIADENIA"
            Case EnumDruhVTZ.PHP
                Navratovka = "PHP ZARIADENIA"
            Case EnumDruhVTZ.Plynové
                Navratovka = "PLYNOVÉ ZARIADENIA"
            Case EnumDruhVTZ.Tlakové
                Navratovka = "TLAKOVÉ ZARIADENIA"
            Case EnumDruhVTZ.Uzavery
                Navratovka = "POŽIARNE UZÁVERY"
            Case EnumDruhVTZ.Zdvíhacie
                Navratovka = "ZDVÍHACIE ZARIADENIA"
            Case Else
                Navratovka = "NEZARADENÉ ZARIADENIA"
        End Select
        Return Navratovka
    End Function

End Class


End Namespace
