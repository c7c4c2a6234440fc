' Builds an eleven-year inspection schedule workbook for the devices of one organisation,
' optionally narrowed to one operation, and lets the user open it. The panel constructor takes the
' unit of work from the calling panel, binds the organisation and operation lookups and preselects
' the organisation of the focused row. The button handler sets the period in datumOd and datumDo,
' then calls the plain or the priced report depending on the flag kept by the price checkbox. Each
' report first checks that some device has an inspection term in the period. It then writes a
' header block and one row per device and inspection definition, groups rows by device location,
' saves an xlsx file to a temporary directory and offers it through a file dialog.
Imports System.Drawing
Imports System.Linq.Expressions
Imports DevExpress.Data.Filtering
Imports DevExpress.Spreadsheet
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Namespace SelneRix.Win.Vtz
''' <summary>
''' Holds the state the reports share: the unit of work and the panel come from the constructor, the
''' period from the click handler and the price flag from the checkbox, and each report rebuilds
''' EditCollection for its own check.
''' </summary>
Public Class EditVyberHarmonogramRevizii

#Region "Vstupne premenne"
    ''' <summary>
    ''' Unit of work of the calling panel; every lookup source, query, Evaluate and FindObject in
    ''' the reports runs through it, so it has to be set by the panel constructor before any report
    ''' is built.
    ''' </summary>
    Private EditUnitOfWork As ObneDor.EcoSun.Data.UnitOfWorkEcoSun
    Private VolanyPanel As uPanelGrid
    ''' <summary>
    ''' Created in the constructor over tVtzZariadenieElektricke and passed to the lookup bindings;
    ''' each report then replaces it with the filtered tZariadenie collection used for the empty
    ''' check and the number of inserted rows.
    ''' </summary>
    Private EditCollection As XPCollectionSun
    Private EditObject As XPObjectObneDor

    ''' <summary>
    ''' First day of the reporting period; the click handler sets it together with datumDo before
    ''' either report runs, and both drive the existence criteria and the per-year columns.
    ''' </summary>
    Private datumOd As Date
    ''' <summary>
    ''' Last day of the period, inclusive: the criteria compare GetDate(Termin) with datumDo plus
    ''' one day using a strict less-than, so inspections dated on that last day still count.
    ''' </summary>
    Private datumDo As Date
    ''' <summary>
    ''' Mirrors the price checkbox; False until the user ticks it, so by default the plain schedule
    ''' is built.
    ''' </summary>
    Private AjCenyPrehliadok As Boolean = False
#End Region

#Region "Konstruktor"

    ''' <summary>
    ''' Passes the grid parameters to the base form and builds the designer controls; VolanyPanel,
    ''' EditUnitOfWork and the lookup bindings are set up only by the panel constructor below.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Order matters here: the panel is stored first because InitProperties reads its
    ''' FocusedObject, and the unit of work is taken from it before the collection and the lookup
    ''' sources are created on it.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, lVolanyPanel As uPanelGrid)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

        VolanyPanel = lVolanyPanel
        EditUnitOfWork = VolanyPanel.Uow
        EditCollection = New XPCollectionSun(EditUnitOfWork, GetType(tVtzZariadenieElektricke), False)


        Call InitProperties()
    End Sub
#End Region

#Region "Init"
    ''' <summary>
    ''' Binds the organisation lookup, listing name, ICO, city and full address, and the operation
    ''' lookup, listing the name, both fed by server-mode sources on the shared unit of work, then
    ''' preselects the organisation from the focused row.
    ''' </summary>
    Private Sub InitProperties()

        BindSearchLookUpEdit(BSearchLookUpEditXnoOrganizacia, tOrganizacia.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)),
                                   tVtzZariadenieElektricke.Fields.Organizacia.PropertyName & "!" _
                                   , {tOrganizacia.Fields.Nazov.PropertyName, tOrganizacia.Fields.Ico.PropertyName,
                                    tOrganizacia.Fields.PostovaAdresa.Mesto.PropertyName, tOrganizacia.Fields.PostovaAdresa.CelaAdresa.PropertyName})

        BindSearchLookUpEdit(BSearchLookUpEditXnoPrevadzka, tPrevadzka.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka)),
                                   tVtzZariadenieElektricke.Fields.Prevadzka.PropertyName & "!" _
                                   , {tPrevadzka.Fields.Nazov.PropertyName})

        Call NastavEditValueOrganizacie()

    End Sub
    ''' <summary>
    ''' Runs on every organisation change and passes the operation lookup and the organisation
    ''' lookup, in that order, to SpolFunEs.NastavFilterPodlaOrganizacie.
    ''' </summary>
    Private Sub NastavLookupyPodlaOrganizacie()
        Call SpolFunEs.NastavFilterPodlaOrganizacie(BSearchLookUpEditXnoPrevadzka, BSearchLookUpEditXnoOrganizacia)
    End Sub

    ''' <summary>
    ''' With no focused row the organisation stays empty. If the focused object is not a
    ''' tZariadenie, DirectCast throws and the empty Catch leaves the lookup as it was, so the user
    ''' then has to pick an organisation before the click handler accepts the request.
    ''' </summary>
    Private Sub NastavEditValueOrganizacie()
        If VolanyPanel.FocusedObject Is Nothing Then
            Exit Sub
        End If
        Try
            BSearchLookUpEditXnoOrganizacia.EditValue = DirectCast(VolanyPanel.FocusedObject, tZariadenie).Organizacia
        Catch ex As Exception
            'nič
        End Try
    End Sub

    ''' <summary>
    ''' Plain schedule: rows 1 to 5 hold the header, then from row 7 there is one row per inspection
    ''' definition of each listed device. Columns A to K carry location, electric type, device data,
    ''' last done date and any overdue term, and L to V carry one projected date per year.
    ''' lOrganizacia must not be Nothing, because its Oid and Nazov are read without a check;
    ''' lPrevadzka may be Nothing to take all operations.
    ''' </summary>
    Private Sub HarmonogramRevizii(lOrganizacia As tOrganizacia, lPrevadzka As tPrevadzka)
        Dim wbk As DevExpress.Spreadsheet.Workbook = New DevExpress.Spreadsheet.Workbook()
        Dim lRiadok As String = String.Empty
        Dim lPocetRiadkov As Integer = 1
        Dim lPocStlpcov As Integer = 0

        ' The application's own organisation from the global settings; its name, postal address,
        ' web and e-mail fill the supplier block in column F.
        Dim lOrganizaciaKlient As tOrganizacia = DirectCast(EditUnitOfWork.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
        Dim lPocetZariadeni As Integer
        Dim lSort As SortingCollection = New SortingCollection
        Dim ldoZariadenia As CriteriaOperator

        '--- critéria na tojto úrovni sa opätovne používajú preto korektné použitie zátvoriek!!
        Dim crZariadeniaZakladna As CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse("Organizacia = ?", lOrganizacia)
        Dim crPrehliadky As CriteriaOperator = Nothing
        Dim crOddelovacPrehliadok As CriteriaOperator
        Dim lDatumPrehliadky, lDatumTermin As Date
        Dim lTerminKonecny As Date
        Dim lPrehliadka As tPrehliadka

        Dim lZariadenie As String = String.Empty
        Dim lEvidencneCislo As String = String.Empty
        Dim lSerioveCislo As String = String.Empty
        Dim lDatumZaradenia As String = String.Empty
        Dim lOpaos As String = String.Empty

        '---overenie či existuje aspoň jedno zariadenie s prehliadkou 
        If Not lPrevadzka Is Nothing Then
            ' Only an existence test: a device qualifies when at least one of its inspections has
            ' a term date from datumOd through datumDo. With an operation chosen, the operation is
            ' matched on the inspection, not on the device.
            crOddelovacPrehliadok = DevExpress.Data.Filtering.CriteriaOperator.Parse("PrehliadkyZariadenia[GetDate(Termin) >= ? And GetDate(Termin) < ? And Prevadzka = ?].Count() > 0", datumOd, datumDo.AddDays(1), lPrevadzka)
        Else
            crOddelovacPrehliadok = DevExpress.Data.Filtering.CriteriaOperator.Parse("PrehliadkyZariadenia[GetDate(Termin) >= ? And GetDate(Termin) < ?].Count() > 0", datumOd, datumDo.AddDays(1))
        End If
        ' The collection serves only the empty check and the count of inserted rows. The sort set
        ' on it below does not order the output, which comes from the LINQ query further down.
        EditCollection = New XPCollectionSun(EditUnitOfWork, GetType(tZariadenie),
                                             CriteriaOperator.And(crZariadeniaZakladna, crOddelovacPrehliadok))

        lSort.Add(New SortProperty(tZariadenie.Fields.Organizacia.PropertyName & "." & tOrganizaciaBase.Fields.Nazov.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
        lSort.Add(New SortProperty(tZariadenie.Fields.Prevadzka.PropertyName & "." & tOrganizaciaBase.Fields.Nazov.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
        lSort.Add(New SortProperty(tZariadenie.Fields.Nazov.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
        EditCollection.Sorting = lSort
        Dim lPocetDefinicii As Integer

        ' With no qualifying device the user gets a warning and the method returns before any
        ' workbook is filled or saved.
        If EditCollection.Count < 1 Then
            ObneDor.Fw.Win.Info.Vystraha("Neexistuje žiadna plánovaná revízia na nasledujúcich 10 rokov !")
            Exit Sub
        End If


        Dim lSS As DevExpress.Spreadsheet.WorksheetCollection = wbk.Worksheets
        ' The new workbook's first sheet is used. Cells takes zero-based (row, column) pairs and
        ' Range takes letters with one-based rows, so Cells(4, 0) is the same cell as A5.
        Dim lWsh As Worksheet = wbk.Worksheets(0)
        Dim lPocetSlpcov As Integer
        lWsh.Name = "Harmonogram revízií"

        '----- nastavenia základných štruktúr worksheetu
        lWsh.Rows.Insert(1, EditCollection.Count)
        lWsh.Columns.Insert(1, 21)

        ' Setting the width on a row-0 cell sizes the whole column: A to K for the fixed fields
        ' and one narrow width for the eleven year columns L to V, column index 21 being V.
        lWsh.Cells(0, 0).ColumnWidthInCharacters = 5.71
        lWsh.Cells(0, 1).ColumnWidthInCharacters = 7.29
        lWsh.Cells(0, 2).ColumnWidthInCharacters = 30.86
        lWsh.Cells(0, 3).ColumnWidthInCharacters = 13.5
        lWsh.Cells(0, 4).ColumnWidthInCharacters = 13.5
        lWsh.Cells(0, 5).ColumnWidthInCharacters = 9.15
        lWsh.Cells(0, 6).ColumnWidthInCharacters = 5.7
        lWsh.Cells(0, 7).ColumnWidthInCharacters = 6
        lWsh.Cells(0, 8).ColumnWidthInCharacters = 5.71
        lWsh.Cells(0, 9).ColumnWidthInCharacters = 8.29
        lWsh.Cells(0, 10).ColumnWidthInCharacters = 12
        lWsh.Cells(0, 11).ColumnWidthInCharacters = 4.43
        lWsh.Cells(0, 12).ColumnWidthInCharacters = 4.43
        lWsh.Cells(0, 13).ColumnWidthInCharacters = 4.43
        lWsh.Cells(0, 14).ColumnWidthInCharacters = 4.43
        lWsh.Cells(0, 15).ColumnWidthInCharacters = 4.43
        lWsh.Cells(0, 16).ColumnWidthInCharacters = 4.43
        lWsh.Cells(0, 17).ColumnWidthInCharacters = 4.43
        lWsh.Cells(0, 18).ColumnWidthInCharacters = 4.43
        lWsh.Cells(0, 19).ColumnWidthInCharacters = 4.43
        lWsh.Cells(0, 20).ColumnWidthInCharacters = 4.43
        lWsh.Cells(0, 21).ColumnWidthInCharacters = 4.43


        ' When the shared application data flag is set, an image from the resources is placed on
        ' the sheet.
        If EditUnitOfWork.AplikaciaData.SpolocneAppData.Dalveria Then
            Dim lImage As Image = My.Resources.Dalveria
            ' The unit change must come before AddPicture, because it makes the position 19 and
            ' 0.1 and the size 2.7 by 0.69 count as centimetres.
            wbk.Unit = DevExpress.Office.DocumentUnit.Centimeter
            lWsh.Pictures.AddPicture(lImage, 19, 0.1, 2.7, 0.69, True)
        End If

        ' Rows 1 to 4 of columns A to C carry the title, customer, operation and update date; the
        ' customer and operation lines are written only when those arguments are set.
        lWsh.Cells(0, 0).Value = "Harmonogram pravidelných revízií"
        lWsh.Cells(0, 0).Font.Size = 11
        lWsh.Cells(0, 0).Font.Bold = True
        '--- údaje pre zákazníka
        If Not lOrganizacia Is Nothing Then
            lWsh.Cells(1, 0).Value = "Zákazník: "
            lWsh.Cells(1, 0).Font.Name = "Arial"
            lWsh.Cells(1, 0).Font.Size = 8
            lWsh.Cells(1, 2).Value = lOrganizacia.Nazov
            lWsh.Cells(1, 2).Font.Bold = True
        End If
        '--- údaje pre prevádzku
        If Not lPrevadzka Is Nothing Then
            lWsh.Cells(2, 0).Value = "Prevádzka: "
            lWsh.Cells(2, 0).Font.Name = "Arial"
            lWsh.Cells(2, 0).Font.Size = 8
            lWsh.Cells(2, 2).Value = lPrevadzka.Nazov
            lWsh.Cells(2, 2).Font.Bold = True
        End If
        '--- tvorca reportu a aktualizácia 
        lWsh.Cells(3, 0).Value = "Aktualizované: "
        ' Today's date is written as dd.MM.yyyy text, so the cell holds a string, not a date
        ' value.
        lWsh.Cells(3, 2).Value = Today.ToString("dd.MM.yyyy")
        lWsh.Cells(3, 2).Font.Bold = True
        lWsh.Range("A4:C4").Font.Italic = True
        lWsh.Range("A4:E4").Font.Size = 7
        '----- Údaje dodávateľa
        lWsh.Cells(0, 5).Value = lOrganizaciaKlient.Nazov
        If Not lOrganizaciaKlient.PostovaAdresa Is Nothing Then
            lWsh.Cells(1, 5).Value = lOrganizaciaKlient.PostovaAdresa.CelaAdresa
        End If
        lWsh.Cells(2, 5).Value = lRiadok
        lRiadok = String.Empty
        ' The line starts from Web and appends the e-mail number after a separator; when Web is
        ' Nothing but Mail is set, the line begins with that separator.
        If Not lOrganizaciaKlient.Web Is Nothing Then
            lRiadok = lOrganizaciaKlient.Web
        End If
        If Not lOrganizaciaKlient.Mail Is Nothing Then
            lRiadok += ", e-mail: " & lOrganizaciaKlient.Mail.Cislo
        End If
        lWsh.Cells(3, 5).Value = lRiadok

        lWsh.Range("F1:J4").Font.Size = 8

        '----- názvy stĺpcov
        lWsh.Cells(4, 0).Value = "Objekt"
        lWsh.Cells(4, 1).Value = "Oblasť"
        lWsh.Cells(4, 2).Value = "Zariadenie"
        lWsh.Cells(4, 3).Value = "Evidenčné číslo"
        lWsh.Cells(4, 4).Value = "Výrobné číslo"
        lWsh.Cells(4, 5).Value = "Dátum zaradenia"
        lWsh.Cells(4, 6).Value = "OPaOS"
        lWsh.Cells(4, 7).Value = "Skupina"
        lWsh.Cells(4, 8).Value = "Lehota"
        lWsh.Cells(4, 9).Value = "Dátum poslednej realizácie"
        lWsh.Cells(4, 10).Value = "Termín nerealizovaný - po expirácii"
        lPocetSlpcov = 0
        ' lPocetSlpcov counts the years, so datumOd.Year lands in column index 11 (L) and the
        ' eleventh year in index 21 (V). The data loop writes at 11 + offset and advances the
        ' offset once per year, which keeps each date under its year.
        For lRok = datumOd.Year To datumDo.Year
            lPocetSlpcov = lPocetSlpcov + 1
            lWsh.Cells(4, 10 + lPocetSlpcov).Value = lRok
        Next

        ' Title styling covers A5:V5, exactly the eleven year columns; a longer period would reach
        ' past these fixed ranges.
        lWsh.Range("A5:V5").Font.Name = "Arial"
        lWsh.Range("A5:V5").Font.Bold = True
        lWsh.Range("A5:V5").Font.Size = 8
        lWsh.Range("A5:V5").Alignment.WrapText = True

        lWsh.Cells(4, 6).Font.Size = 7
        lWsh.Cells(4, 7).Font.Size = 7

        lWsh.Cells(4, 10).Font.Color = Color.Red

        lWsh.Range("A5:V5").Borders.SetAllBorders(Color.Black, BorderLineStyle.Thin)
        lWsh.Range("A5:V5").Borders.SetOutsideBorders(Color.Black, BorderLineStyle.Medium)


        ' Rows come from this query, filtered only by organisation and, when given, operation;
        ' unlike the existence check it does not look at inspection dates. The grouping below
        ' closes a group whenever the location description changes, so it depends on this ordering
        ' by location.
        Dim lxqZariadenia As New XPQuery(Of tZariadenie)(EditUnitOfWork)
        Dim lZariadeniaList As List(Of tZariadenie)

        If Not lPrevadzka Is Nothing Then
            lZariadeniaList = (From zar In lxqZariadenia
              Where zar.Organizacia.Oid = lOrganizacia.Oid AndAlso zar.Prevadzka.Oid = lPrevadzka.Oid
             Order By zar.UmiestnenieZariadenia.Popis, zar.Nazov
            Select zar
            ).ToList

        Else
            ' Without an operation the order is by location description only, with no secondary
            ' sort on device name.
            lZariadeniaList = (From zar In lxqZariadenia
            Where zar.Organizacia.Oid = lOrganizacia.Oid
            Order By zar.UmiestnenieZariadenia.Popis
            Select zar
            ).ToList
        End If

        ' lPocStlpcov serves as the zero-based index of the last written row; starting at 5 and
        ' incrementing before each definition puts the first data row at index 6, Excel row 7, and
        ' leaves row 6 empty. lPosledyHarokUmiestnenie holds the index of the first row of the
        ' location group still open.
        lPocStlpcov = 5
        Dim lPosledyHarokUmiestnenie As Integer = 6
        Dim lUmiestnenie As String = String.Empty
        Dim lUmiestnieEko As String = String.Empty
        Dim lZariadeniePocet As Integer
        Dim lAktZariadenie As tZariadenie
        ' Decommissioned devices are skipped unless the checkbox for including them is ticked. A
        ' plain tZariadenie is judged by its own Vyradene, a tVtzPolozkaZariadenia by the Vyradene
        ' of its parent Zariadenie, and any other subtype is not tested and passes.
        For Each lZariadeni As tZariadenie In lZariadeniaList
            If lZariadeni.GetType <> GetType(tZariadenie) Then
                Select Case lZariadeni.GetType
                    Case GetType(tVtzPolozkaZariadenia)
                        If DirectCast(lZariadeni, tVtzPolozkaZariadenia).Zariadenie.Vyradene AndAlso BCheckEditAjVyradeneZariadenia.Checked = False Then
                            Continue For
                        End If
                End Select
            Else
                If lZariadeni.Vyradene AndAlso BCheckEditAjVyradeneZariadenia.Checked = False Then
                    Continue For
                End If
            End If

            ' Counted only after the filter above; the tests below treat the device whose count
            ' equals lZariadeniaList.Count as the last one.
            lZariadeniePocet += 1
            lAktZariadenie = lZariadeni
            Dim lDefiniciePrehliadok As XPCollectionSun = Nothing

            '--- kvôli problematickej tyve - musí byť do prepadákov vždy doplnené nové typy
            Select Case lAktZariadenie.DruhVtz
                Case EnumDruhVTZ.Dráha
                    lDefiniciePrehliadok = (CType(lZariadeni, tVtzZariadenieDraha).DefiniciePrehliadok)

                Case EnumDruhVTZ.Elektrické
                    lDefiniciePrehliadok = (CType(lZariadeni, tVtzZariadenieElektricke).DefiniciePrehliadok)

                Case EnumDruhVTZ.Hydrant
                    lDefiniciePrehliadok = (CType(lZariadeni, tVtzZariadenieHydrant).DefiniciePrehliadok)

                Case EnumDruhVTZ.Nezaradené
                    lDefiniciePrehliadok = (CType(lZariadeni, tVtzZariadenieNezaradene).DefiniciePrehliadok)

                Case EnumDruhVTZ.PHP
                    lDefiniciePrehliadok = (CType(lZariadeni, tVtzZariadeniePHP).DefiniciePrehliadok)

                Case EnumDruhVTZ.Plynové
                    lDefiniciePrehliadok = (CType(lZariadeni, tVtzZariadeniePlynove).DefiniciePrehliadok)

                Case EnumDruhVTZ.Tlakové
                    lDefiniciePrehliadok = (CType(lZariadeni, tVtzZariadenieTlakove).DefiniciePrehliadok)

                Case EnumDruhVTZ.Uzavery
                    lDefiniciePrehliadok = (CType(lZariadeni, tVtzPoziarnyUzaver).DefiniciePrehliadok)

                Case EnumDruhVTZ.Zdvíhacie
                    lDefiniciePrehliadok = (CType(lZariadeni, tVtzZariadenieZdvihacie).DefiniciePrehliadok)

                Case EnumDruhVTZ.Kalibrácia
                    lDefiniciePrehliadok = (CType(lZariadeni, tVtzZariadenieKalibracia).DefiniciePrehliadok)

            End Select

            If lDefiniciePrehliadok Is Nothing Then
                Continue For
            End If

            ' Running total of definitions over processed devices. Since each definition writes
            ' exactly one row in this method, 5 + lPocetDefinicii is the row index of the current
            ' device's last definition, which the last-row test uses.
            lPocetDefinicii += lDefiniciePrehliadok.Count

            ' Each definition takes its own row, so a device with three definitions fills three
            ' consecutive rows that repeat its name and numbers.
            For Each lPrehliadkaDefnica As tDefiniciaPrehliadky In lDefiniciePrehliadok

                lPocStlpcov = lPocStlpcov + 1

                '--- umiestnenie zariadenia
                If Not lAktZariadenie.UmiestnenieZariadenia Is Nothing AndAlso Not String.IsNullOrEmpty(lAktZariadenie.UmiestnenieZariadenia.Popis) Then

                    lUmiestnieEko = lAktZariadenie.UmiestnenieZariadenia.Popis
                    ' A group closes when the description differs from the previous non-empty one,
                    ' or on the last definition row of the last device. Example: rows 6 to 8 in
                    ' location P and row 9 in Q: at row 9 the open group starts at 6, so A7:A9 is
                    ' merged, P goes into A7 rotated and centred, A7:S9 gets a medium outline and
                    ' the next group starts at 9.
                    If (Not String.IsNullOrEmpty(lUmiestnenie) AndAlso lUmiestnenie <> lUmiestnieEko) _
                         Or (lZariadeniePocet = lZariadeniaList.Count And lPocStlpcov = 5 + lPocetDefinicii) Then

                        ' Last device with a changed description: the new description goes into
                        ' column A at row index lPosledyHarokUmiestnenie + 1, counted from the
                        ' group still open, and an outline covers row indexes
                        ' lPosledyHarokUmiestnenie + 1 through the current row.
                        If lZariadeniePocet = lZariadeniaList.Count AndAlso lUmiestnenie <> lUmiestnieEko Then
                            lWsh.Cells(lPosledyHarokUmiestnenie + 1, 0).Value = lUmiestnieEko
                            lWsh.Range("A" & (lPosledyHarokUmiestnenie + 2).ToString & ":S" & (lPocStlpcov + 1).ToString).Borders.SetOutsideBorders(Color.Black, BorderLineStyle.Medium)
                        End If

                        ' Last row of a continuing location: the group is closed including the
                        ' current row, so merge and outline reach Excel row lPocStlpcov + 1.
                        ' Example: group opened at 9 and last row 11 merge A10:A12.
                        If lZariadeniePocet = lZariadeniaList.Count AndAlso lUmiestnenie = lUmiestnieEko Then
                            If lPocStlpcov - lPosledyHarokUmiestnenie > 0 Then
                                lWsh.Range("A" & (lPosledyHarokUmiestnenie + 1).ToString & ":A" & (lPocStlpcov + 1).ToString).Merge()
                                lWsh.Cells(lPosledyHarokUmiestnenie, 0).Alignment.Horizontal = DevExpress.Spreadsheet.SpreadsheetHorizontalAlignment.Center
                                lWsh.Cells(lPosledyHarokUmiestnenie, 0).Alignment.Vertical = DevExpress.Spreadsheet.SpreadsheetVerticalAlignment.Center
                                lWsh.Cells(lPosledyHarokUmiestnenie, 0).Alignment.RotationAngle = 90
                            End If
                            lWsh.Range("A" & (lPosledyHarokUmiestnenie + 1).ToString & ":S" & (lPocStlpcov + 1).ToString).Borders.SetOutsideBorders(Color.Black, BorderLineStyle.Medium)
                        Else
                            ' Ordinary close: the group ends on the row before the current one, so
                            ' it is merged only when it spans at least two rows (difference above
                            ' 1); a one-row group is only labelled and outlined.
                            If lPocStlpcov - lPosledyHarokUmiestnenie > 1 Then
                                lWsh.Range("A" & (lPosledyHarokUmiestnenie + 1).ToString & ":A" & (lPocStlpcov).ToString).Merge()
                                lWsh.Cells(lPosledyHarokUmiestnenie, 0).Alignment.Horizontal = DevExpress.Spreadsheet.SpreadsheetHorizontalAlignment.Center
                                lWsh.Cells(lPosledyHarokUmiestnenie, 0).Alignment.Vertical = DevExpress.Spreadsheet.SpreadsheetVerticalAlignment.Center
                                lWsh.Cells(lPosledyHarokUmiestnenie, 0).Alignment.RotationAngle = 90
                            End If
                            lWsh.Range("A" & (lPosledyHarokUmiestnenie + 1).ToString & ":S" & (lPocStlpcov).ToString).Borders.SetOutsideBorders(Color.Black, BorderLineStyle.Medium)
                        End If
                        ' The label is always the previous description, written into the top cell
                        ' of the block whose alignment was set above; the current row then opens
                        ' the next group.
                        lWsh.Cells(lPosledyHarokUmiestnenie, 0).Value = lUmiestnenie
                        lPosledyHarokUmiestnenie = lPocStlpcov

                    End If
                    lUmiestnenie = lUmiestnieEko
                End If

                ' Only electric devices fill column B, with the text form of their electric device
                ' type.
                If lZariadeni.DruhVtz = EnumDruhVTZ.Elektrické Then
                    lWsh.Cells(lPocStlpcov, 1).Value = CType(lZariadeni, tVtzZariadenieElektricke).TypZariadeniaElektricke.ToString
                End If

                lZariadenie = lAktZariadenie.Nazov

                ' These locals live across iterations, so null evidence and serial numbers are
                ' reset to empty text on every row rather than carried over from the previous
                ' device.
                If Not lAktZariadenie.EvidencneCislo Is Nothing Then
                    lEvidencneCislo = lAktZariadenie.EvidencneCislo
                Else
                    lEvidencneCislo = String.Empty
                End If

                If Not lAktZariadenie.SerioveCislo Is Nothing Then
                    lSerioveCislo = lAktZariadenie.SerioveCislo
                Else
                    lSerioveCislo = String.Empty
                End If

                ' Comparing a Date with Nothing tests for the default Date, which is shown as an
                ' empty cell.
                If lAktZariadenie.DatumZaradenia <> Nothing Then
                    lDatumZaradenia = lAktZariadenie.DatumZaradenia.ToString("dd.MM.yyyy")
                Else
                    lDatumZaradenia = String.Empty
                End If

                '--- vytiahnutie poslednej prehliadky
                crPrehliadky = DevExpress.Data.Filtering.CriteriaOperator.Parse("Zariadenie = ? AND DefiniciaPrehliadky = ? AND Dokoncene = 1", lAktZariadenie, lPrehliadkaDefnica)

                ' Max(Datum) over completed inspections of this device and definition; an empty
                ' result converts to the default Date, which the next test treats as none found.
                ' The inspection object is then fetched by matching that maximum date.
                lDatumPrehliadky = CDate(EditUnitOfWork.Evaluate(Of tPrehliadka)(CriteriaOperator.Parse(String.Format("Max({0})", tPrehliadka.Fields.Datum.PropertyName)), crPrehliadky))
                If lDatumPrehliadky = Nothing Then
                    lPrehliadka = Nothing
                Else
                    lPrehliadka = EditUnitOfWork.FindObject(Of ObneDor.EcoSun.Data.tPrehliadka)(CriteriaOperator.Parse("Zariadenie = ? AND DefiniciaPrehliadky = ? AND Dokoncene = 1 AND Datum = ?", lAktZariadenie, lPrehliadkaDefnica, lDatumPrehliadky))
                End If

                '--- pokiaľ neexistuje dokončená prehliadka, zoberieme aspoň nedokončenú
                If lPrehliadka Is Nothing Then
                    ' The fallback drops the completion condition and takes the inspection with
                    ' the latest Termin. It finds a planned inspection when none is completed, or
                    ' when the completed ones have no Datum.
                    crPrehliadky = DevExpress.Data.Filtering.CriteriaOperator.Parse("Zariadenie = ? AND DefiniciaPrehliadky = ?", lAktZariadenie, lPrehliadkaDefnica)
                    lDatumPrehliadky = CDate(EditUnitOfWork.Evaluate(Of tPrehliadka)(CriteriaOperator.Parse(String.Format("Max({0})", tPrehliadka.Fields.Termin.PropertyName)), crPrehliadky))
                    If lDatumPrehliadky = Nothing Then
                        lPrehliadka = Nothing
                    Else
                        lPrehliadka = EditUnitOfWork.FindObject(Of ObneDor.EcoSun.Data.tPrehliadka)(CriteriaOperator.Parse("Zariadenie = ? AND DefiniciaPrehliadky = ? AND Termin = ?", lAktZariadenie, lPrehliadkaDefnica, lDatumPrehliadky))
                    End If

                End If

                ' Reset on every row so an inspection without a type does not inherit the previous
                ' row's value.
                lOpaos = String.Empty
                If Not lPrehliadka Is Nothing Then
                    If Not lPrehliadka.DruhPrehliadky Is Nothing Then
                        lOpaos = lPrehliadka.DruhPrehliadky.Nazov
                    End If

                    ' Not completed: the term goes into column K in red. A missing term falls back
                    ' to the device's commissioning date; a term after today is cleared, which
                    ' leaves K empty and, being the default Date, also skips the yearly projection
                    ' below.
                    If Not lPrehliadka.Dokoncene Then
                        '--- pokiaľ nie je ukončené
                        lDatumPrehliadky = lPrehliadka.Termin
                        If lDatumPrehliadky = Nothing Then
                            lDatumPrehliadky = lPrehliadka.Zariadenie.DatumZaradenia
                        ElseIf lDatumPrehliadky > Today Then
                            lDatumPrehliadky = Nothing
                        End If
                        ' IIf evaluates both arguments; formatting the default Date in the unused
                        ' branch does not fail.
                        lWsh.Cells(lPocStlpcov, 10).Value = IIf(lDatumPrehliadky = Nothing, String.Empty, lDatumPrehliadky.ToString("dd.MM.yyyy")).ToString
                        lWsh.Cells(lPocStlpcov, 10).Font.Color = Color.Red
                    Else
                        ' Completed: J shows the last done date. For a date up to today, the due
                        ' date adds Interval in the unit of Mierka, a week counting seven days; if
                        ' that due date is today or earlier it goes into K in red. Example: done
                        ' on day D with Interval 6 and Mierka Mesiace gives D plus six months.
                        lWsh.Cells(lPocStlpcov, 9).Value = lDatumPrehliadky.ToString("dd.MM.yyyy")

                        If lDatumPrehliadky <= Today Then
                            Select Case lPrehliadkaDefnica.Mierka
                                Case eMierka.Dni
                                    lTerminKonecny = lDatumPrehliadky.AddDays(lPrehliadkaDefnica.Interval)
                                Case eMierka.Tyzdne
                                    lTerminKonecny = lDatumPrehliadky.AddDays(lPrehliadkaDefnica.Interval * 7)
                                Case eMierka.Mesiace
                                    lTerminKonecny = lDatumPrehliadky.AddMonths(lPrehliadkaDefnica.Interval)
                            End Select
                            If lTerminKonecny <= Today Then
                                lWsh.Cells(lPocStlpcov, 10).Value = lTerminKonecny.ToString("dd.MM.yyyy")
                                lWsh.Cells(lPocStlpcov, 10).Font.Color = Color.Red
                            End If
                        End If
                    End If
                End If

                lWsh.Cells(lPocStlpcov, 2).Value = lZariadenie
                lWsh.Cells(lPocStlpcov, 3).Value = lEvidencneCislo
                lWsh.Cells(lPocStlpcov, 4).Value = lSerioveCislo
                lWsh.Cells(lPocStlpcov, 5).Value = lDatumZaradenia
                lWsh.Cells(lPocStlpcov, 6).Value = lOpaos
                lWsh.Cells(lPocStlpcov, 8).Value = lPrehliadkaDefnica.Interval

                ' The projection needs a known start date and a positive interval. Each year the
                ' date is stepped until it reaches that year: one year per step for intervals
                ' under 12 or in days or weeks, otherwise Interval / 12 years. Example: last done
                ' the year before datumOd with Interval 24 months: the first year stays empty, the
                ' second shows the date, and so on every other year.
                If lDatumPrehliadky <> Nothing AndAlso lPrehliadkaDefnica.Interval > 0 Then

                    Dim lPocetPrehliadok As Integer = 0
                    For lRok = datumOd.Year To datumDo.Year
                        Do While lDatumPrehliadky.Year < lRok
                            If lPrehliadkaDefnica.Interval < 12 Or lPrehliadkaDefnica.Mierka <> eMierka.Mesiace Then
                                lDatumPrehliadky = lDatumPrehliadky.AddYears(1)
                            Else
                                ' Interval / 12 is a Double converted implicitly to Integer with
                                ' banker's rounding, so 24 gives 2, 18 gives 2 and 30 gives 2.
                                lDatumPrehliadky = lDatumPrehliadky.AddYears(lPrehliadkaDefnica.Interval / 12)
                            End If
                        Loop

                        ' Only a stepped date falling in this year is written; otherwise the year
                        ' column stays empty and the date carries over to the next year.
                        If lDatumPrehliadky.Year = lRok Then
                            lWsh.Cells(lPocStlpcov, 11 + lPocetPrehliadok).Value = lDatumPrehliadky.ToString("dd.MM.")

                            ' A completed inspection dated on or after the projected date counts
                            ' as meeting it; without one, a projected date that is already reached
                            ' turns red.
                            lPrehliadka = EditUnitOfWork.FindObject(Of ObneDor.EcoSun.Data.tPrehliadka)(CriteriaOperator.Parse("Zariadenie = ? AND DefiniciaPrehliadky = ? AND Dokoncene = 1 AND Datum >= ?", lAktZariadenie, lPrehliadkaDefnica, lDatumPrehliadky))

                            '-- ak dátum je neskorší ako dnešný deň alebo sa našla prehliadka, tak ok
                            If lPrehliadka Is Nothing AndAlso lDatumPrehliadky <= Today Then
                                lWsh.Cells(lPocStlpcov, 11 + lPocetPrehliadok).Font.Color = Color.Red
                            End If

                        End If
                        ' The offset advances every year, written or not, so column 11 + offset
                        ' stays under the year title at 10 + count.
                        lPocetPrehliadok = lPocetPrehliadok + 1
                    Next
                End If

            Next
        Next

        '--- formatovanie celej tabulky
        lWsh.Range("A7:V" & (lPocStlpcov + 1).ToString).Font.Name = "Arial"
        lWsh.Range("A7:V" & (lPocStlpcov + 1).ToString).Font.Size = 8
        lWsh.Range("A7:V" & (lPocStlpcov + 1).ToString).Borders.SetAllBorders(Color.Black, BorderLineStyle.Thin)

        lWsh.Range("A7:A" & (lPocStlpcov + 1).ToString).Font.Bold = True
        lWsh.Range("I7:K" & (lPocStlpcov + 1).ToString).Alignment.Horizontal = SpreadsheetHorizontalAlignment.Center
        lWsh.Range("J7:J" & (lPocStlpcov + 1).ToString).Font.Bold = True


        ' Printing fits all columns into one page width and leaves the number of pages in height
        ' free (0); the sheet opens in landscape A4 page layout view.
        lWsh.PrintOptions.FitToPage = True
        lWsh.PrintOptions.FitToWidth = 1
        lWsh.PrintOptions.FitToHeight = 0

        lWsh.ActiveView.Orientation = PageOrientation.Landscape
        lWsh.ActiveView.ViewType = WorksheetViewType.PageLayout
        lWsh.ActiveView.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4
        lWsh.ActiveView.Zoom = 100

        '----- práca so súbormi
        Dim lNazovSuboru As String
        ' The directory comes from Cesty.TempNewGuid; the organisation name and, when set, the
        ' operation name are appended to the file name as they stand.
        Dim lAdresar As String = EditUnitOfWork.AplikaciaData.Cesty.TempNewGuid

        lNazovSuboru = "Harmonogram revízií_" & lOrganizacia.Nazov
        If Not lPrevadzka Is Nothing AndAlso Not String.IsNullOrEmpty(lPrevadzka.Nazov) Then
            lNazovSuboru += "_" & lPrevadzka.Nazov
        End If
        lNazovSuboru += ".xlsx"
        Dim lAdresarCYREZA As String = IO.Path.Combine(lAdresar, lNazovSuboru)

        ' Saved as xlsx before the dialog, so the file exists whether or not the user confirms.
        wbk.SaveDocument(lAdresarCYREZA, DevExpress.Spreadsheet.DocumentFormat.OpenXml)

        ' The dialog starts in the temporary directory with the saved name preselected; the
        ' pattern part of the filter is *.xlsx, so the saved workbook is listed. On OK the chosen
        ' path is opened through the shell by the application registered for its extension.
        Dim dlg = New OpenFileDialog
        dlg.InitialDirectory = lAdresar
        dlg.Filter = "XLS súbory (*.xls)|*.xlsx"
        dlg.FilterIndex = 1
        dlg.FileName = lNazovSuboru
        If dlg.ShowDialog() = DialogResult.OK Then
            '----- otvorenie Excelu
            Dim lProc As New Process
            lProc.StartInfo.UseShellExecute = True
            lProc.StartInfo.FileName = dlg.FileName
            lProc.Start()

        End If

    End Sub

    ''' <summary>
    ''' Priced schedule: same header, device rows and location grouping as HarmonogramRevizii, but
    ''' each year takes a date column and a price column in L to AG, with the year titles merged
    ''' over each pair in row 4 and sums under the last row. Monthly definitions can spread over
    ''' several rows, one per date in a year, and decommissioned devices are not filtered out.
    ''' </summary>
    Private Sub HarmonogramReviziiCeny(lOrganizacia As tOrganizacia, lPrevadzka As tPrevadzka)
        Dim wbk As DevExpress.Spreadsheet.Workbook = New DevExpress.Spreadsheet.Workbook()
        Dim lRiadok As String = String.Empty
        Dim lPocetRiadkov As Integer = 1
        Dim lPocStlpcov As Integer = 0

        Dim lOrganizaciaKlient As tOrganizacia = DirectCast(EditUnitOfWork.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
        Dim lPocetZariadeni As Integer
        Dim lSort As SortingCollection = New SortingCollection
        Dim ldoZariadenia As CriteriaOperator

        '--- critéria na tojto úrovni sa opätovne používajú preto korektné použitie zátvoriek!!
        Dim crZariadeniaZakladna As CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse("Organizacia = ?", lOrganizacia)
        Dim crPrehliadky As CriteriaOperator = Nothing
        Dim crOddelovacPrehliadok As CriteriaOperator
        Dim lDatumPrehliadky, lDatumTermin As Date
        Dim lTerminKonecny As Date
        Dim lPrehliadka As tPrehliadka

        Dim lZariadenie As String = String.Empty
        Dim lEvidencneCislo As String = String.Empty
        Dim lSerioveCislo As String = String.Empty
        Dim lDatumZaradenia As String = String.Empty
        Dim lOpaos As String = String.Empty

        '---overenie či existuje aspoň jedno zariadenie s prehliadkou 
        If Not lPrevadzka Is Nothing Then
            crOddelovacPrehliadok = DevExpress.Data.Filtering.CriteriaOperator.Parse("PrehliadkyZariadenia[GetDate(Termin) >= ? And GetDate(Termin) < ? And Prevadzka = ?].Count() > 0", datumOd, datumDo.AddDays(1), lPrevadzka)
        Else
            crOddelovacPrehliadok = DevExpress.Data.Filtering.CriteriaOperator.Parse("PrehliadkyZariadenia[GetDate(Termin) >= ? And GetDate(Termin) < ?].Count() > 0", datumOd, datumDo.AddDays(1))
        End If
        EditCollection = New XPCollectionSun(EditUnitOfWork, GetType(tZariadenie),
                                             CriteriaOperator.And(crZariadeniaZakladna, crOddelovacPrehliadok))

        lSort.Add(New SortProperty(tZariadenie.Fields.Organizacia.PropertyName & "." & tOrganizaciaBase.Fields.Nazov.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
        lSort.Add(New SortProperty(tZariadenie.Fields.Prevadzka.PropertyName & "." & tOrganizaciaBase.Fields.Nazov.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
        lSort.Add(New SortProperty(tZariadenie.Fields.Nazov.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
        EditCollection.Sorting = lSort
        Dim lPocetDefinicii As Integer

        If EditCollection.Count < 1 Then
            ObneDor.Fw.Win.Info.Vystraha("Neexistuje žiadna plánovaná revízia na nasledujúcich 10 rokov !")
            Exit Sub
        End If


        Dim lSS As DevExpress.Spreadsheet.WorksheetCollection = wbk.Worksheets
        Dim lWsh As Worksheet = wbk.Worksheets(0)
        Dim lPocetSlpcov As Integer
        lWsh.Name = "Harmonogram revízií"

        '----- nastavenia základných štruktúr worksheetu
        lWsh.Rows.Insert(1, EditCollection.Count)
        lWsh.Columns.Insert(1, 21)

        lWsh.Cells(0, 0).ColumnWidthInCharacters = 5.71
        lWsh.Cells(0, 1).ColumnWidthInCharacters = 7.29
        lWsh.Cells(0, 2).ColumnWidthInCharacters = 30.86
        lWsh.Cells(0, 3).ColumnWidthInCharacters = 13.5
        lWsh.Cells(0, 4).ColumnWidthInCharacters = 13.5
        lWsh.Cells(0, 5).ColumnWidthInCharacters = 9.15
        lWsh.Cells(0, 6).ColumnWidthInCharacters = 5.7
        lWsh.Cells(0, 7).ColumnWidthInCharacters = 6
        lWsh.Cells(0, 8).ColumnWidthInCharacters = 5.71
        lWsh.Cells(0, 9).ColumnWidthInCharacters = 8.29
        lWsh.Cells(0, 10).ColumnWidthInCharacters = 12
        ' Eleven column pairs start at L: the date columns L, N, … AF are narrow, and the price
        ' columns M, O, … AG (indexes 12 to 32) get the number format # ##0.00 and right
        ' alignment.
        lWsh.Cells(0, 11).ColumnWidthInCharacters = 5.93
        lWsh.Cells(0, 12).ColumnWidthInCharacters = 8.43
        lWsh.Columns(12).NumberFormat = "# ##0.00"
        lWsh.Columns(12).Alignment.Horizontal = SpreadsheetHorizontalAlignment.Right
        lWsh.Cells(0, 13).ColumnWidthInCharacters = 5.93
        lWsh.Cells(0, 14).ColumnWidthInCharacters = 7.43
        lWsh.Columns(14).NumberFormat = "# ##0.00"
        lWsh.Columns(14).Alignment.Horizontal = SpreadsheetHorizontalAlignment.Right
        lWsh.Cells(0, 15).ColumnWidthInCharacters = 5.93
        lWsh.Cells(0, 16).ColumnWidthInCharacters = 7.43
        lWsh.Columns(16).NumberFormat = "# ##0.00"
        lWsh.Columns(16).Alignment.Horizontal = SpreadsheetHorizontalAlignment.Right
        lWsh.Cells(0, 17).ColumnWidthInCharacters = 5.93
        lWsh.Cells(0, 18).ColumnWidthInCharacters = 7.43
        lWsh.Columns(18).NumberFormat = "# ##0.00"
        lWsh.Columns(18).Alignment.Horizontal = SpreadsheetHorizontalAlignment.Right
        lWsh.Cells(0, 19).ColumnWidthInCharacters = 5.93
        lWsh.Cells(0, 20).ColumnWidthInCharacters = 7.43
        lWsh.Columns(20).NumberFormat = "# ##0.00"
        lWsh.Columns(20).Alignment.Horizontal = SpreadsheetHorizontalAlignment.Right
        lWsh.Cells(0, 21).ColumnWidthInCharacters = 5.93
        lWsh.Cells(0, 22).ColumnWidthInCharacters = 7.43
        lWsh.Columns(22).NumberFormat = "# ##0.00"
        lWsh.Columns(22).Alignment.Horizontal = SpreadsheetHorizontalAlignment.Right
        lWsh.Cells(0, 23).ColumnWidthInCharacters = 5.93
        lWsh.Cells(0, 24).ColumnWidthInCharacters = 7.43
        lWsh.Columns(24).NumberFormat = "# ##0.00"
        lWsh.Columns(24).Alignment.Horizontal = SpreadsheetHorizontalAlignment.Right
        lWsh.Cells(0, 25).ColumnWidthInCharacters = 5.93
        lWsh.Cells(0, 26).ColumnWidthInCharacters = 7.43
        lWsh.Columns(26).NumberFormat = "# ##0.00"
        lWsh.Columns(26).Alignment.Horizontal = SpreadsheetHorizontalAlignment.Right
        lWsh.Cells(0, 27).ColumnWidthInCharacters = 5.93
        lWsh.Cells(0, 28).ColumnWidthInCharacters = 7.43
        lWsh.Columns(28).NumberFormat = "# ##0.00"
        lWsh.Columns(28).Alignment.Horizontal = SpreadsheetHorizontalAlignment.Right
        lWsh.Cells(0, 29).ColumnWidthInCharacters = 5.93
        lWsh.Cells(0, 30).ColumnWidthInCharacters = 7.43
        lWsh.Columns(30).NumberFormat = "# ##0.00"
        lWsh.Columns(30).Alignment.Horizontal = SpreadsheetHorizontalAlignment.Right
        lWsh.Cells(0, 31).ColumnWidthInCharacters = 5.93
        lWsh.Cells(0, 32).ColumnWidthInCharacters = 7.43
        lWsh.Columns(32).NumberFormat = "# ##0.00"
        lWsh.Columns(32).Alignment.Horizontal = SpreadsheetHorizontalAlignment.Right


        If EditUnitOfWork.AplikaciaData.SpolocneAppData.Dalveria Then
            Dim lImage As Image = My.Resources.Dalveria
            wbk.Unit = DevExpress.Office.DocumentUnit.Centimeter
            lWsh.Pictures.AddPicture(lImage, 19, 0.1, 2.7, 0.69, True)
        End If

        lWsh.Cells(0, 0).Value = "Harmonogram pravidelných revízií"
        lWsh.Cells(0, 0).Font.Size = 11
        lWsh.Cells(0, 0).Font.Bold = True
        '--- údaje pre zákazníka
        If Not lOrganizacia Is Nothing Then
            lWsh.Cells(1, 0).Value = "Zákazník: "
            lWsh.Cells(1, 0).Font.Name = "Arial"
            lWsh.Cells(1, 0).Font.Size = 8
            lWsh.Cells(1, 2).Value = lOrganizacia.Nazov
            lWsh.Cells(1, 2).Font.Bold = True
        End If
        '--- údaje pre prevádzku
        If Not lPrevadzka Is Nothing Then
            lWsh.Cells(2, 0).Value = "Prevádzka: "
            lWsh.Cells(2, 0).Font.Name = "Arial"
            lWsh.Cells(2, 0).Font.Size = 8
            lWsh.Cells(2, 2).Value = lPrevadzka.Nazov
            lWsh.Cells(2, 2).Font.Bold = True
        End If
        '--- tvorca reportu a aktualizácia 
        lWsh.Cells(3, 0).Value = "Aktualizované: "
        lWsh.Cells(3, 2).Value = Today.ToString("dd.MM.yyyy")
        lWsh.Cells(3, 2).Font.Bold = True
        lWsh.Range("A4:C4").Font.Italic = True
        lWsh.Range("A4:E4").Font.Size = 7
        '----- Údaje dodávateľa
        lWsh.Cells(0, 5).Value = lOrganizaciaKlient.Nazov
        If Not lOrganizaciaKlient.PostovaAdresa Is Nothing Then
            lWsh.Cells(1, 5).Value = lOrganizaciaKlient.PostovaAdresa.CelaAdresa
        End If
        lWsh.Cells(2, 5).Value = lRiadok
        lRiadok = String.Empty
        If Not lOrganizaciaKlient.Web Is Nothing Then
            lRiadok = lOrganizaciaKlient.Web
        End If
        If Not lOrganizaciaKlient.Mail Is Nothing Then
            lRiadok += ", e-mail: " & lOrganizaciaKlient.Mail.Cislo
        End If
        lWsh.Cells(3, 5).Value = lRiadok

        lWsh.Range("F1:J4").Font.Size = 8

        '----- názvy stĺpcov
        lWsh.Cells(4, 0).Value = "Objekt"
        lWsh.Cells(4, 1).Value = "Oblasť"
        lWsh.Cells(4, 2).Value = "Zariadenie"
        lWsh.Cells(4, 3).Value = "Evidenčné číslo"
        lWsh.Cells(4, 4).Value = "Výrobné číslo"
        lWsh.Cells(4, 5).Value = "Dátum zaradenia"
        lWsh.Cells(4, 6).Value = "OPaOS"
        lWsh.Cells(4, 7).Value = "Skupina"
        lWsh.Cells(4, 8).Value = "Lehota"
        lWsh.Cells(4, 9).Value = "Dátum poslednej realizácie"
        lWsh.Cells(4, 10).Value = "Termín nerealizovaný - po expirácii"
        lPocetSlpcov = 0
        ' Row 5 gets alternating Termín and Cena titles, two per year starting at L; the year
        ' numbers go into row 4 below, one merged pair per year.
        For lRok = datumOd.Year To datumDo.Year
            lPocetSlpcov = lPocetSlpcov + 1
            lWsh.Cells(4, 10 + lPocetSlpcov).Value = "Termín"
            lPocetSlpcov = lPocetSlpcov + 1
            lWsh.Cells(4, 10 + lPocetSlpcov).Value = "Cena "
        Next

        ' These merges fix eleven years counted from datumOd.Year, matching the eleven-year period
        ' the click handler sets; a period of another length would leave them out of step with the
        ' title loop above.
        lWsh.MergeCells(lWsh.Range("L4:M4"))
        lWsh.Range("L4").Value = datumOd.Year.ToString
        lWsh.Range("L4").Alignment.Horizontal = SpreadsheetHorizontalAlignment.Center
        lWsh.MergeCells(lWsh.Range("N4:O4"))
        lWsh.Range("N4").Value = (datumOd.Year + 1).ToString
        lWsh.Range("N4").Alignment.Horizontal = SpreadsheetHorizontalAlignment.Center
        lWsh.MergeCells(lWsh.Range("P4:Q4"))
        lWsh.Range("P4").Value = (datumOd.Year + 2).ToString
        lWsh.Range("P4").Alignment.Horizontal = SpreadsheetHorizontalAlignment.Center
        lWsh.MergeCells(lWsh.Range("R4:S4"))
        lWsh.Range("R4").Value = (datumOd.Year + 3).ToString
        lWsh.Range("R4").Alignment.Horizontal = SpreadsheetHorizontalAlignment.Center
        lWsh.MergeCells(lWsh.Range("T4:U4"))
        lWsh.Range("T4").Value = (datumOd.Year + 4).ToString
        lWsh.Range("T4").Alignment.Horizontal = SpreadsheetHorizontalAlignment.Center
        lWsh.MergeCells(lWsh.Range("V4:W4"))
        lWsh.Range("V4").Value = (datumOd.Year + 5).ToString
        lWsh.Range("V4").Alignment.Horizontal = SpreadsheetHorizontalAlignment.Center
        lWsh.MergeCells(lWsh.Range("X4:Y4"))
        lWsh.Range("X4").Value = (datumOd.Year + 6).ToString
        lWsh.Range("X4").Alignment.Horizontal = SpreadsheetHorizontalAlignment.Center
        lWsh.MergeCells(lWsh.Range("Z4:AA4"))
        lWsh.Range("Z4").Value = (datumOd.Year + 7).ToString
        lWsh.Range("Z4").Alignment.Horizontal = SpreadsheetHorizontalAlignment.Center
        lWsh.MergeCells(lWsh.Range("AB4:AC4"))
        lWsh.Range("AB4").Value = (datumOd.Year + 8).ToString
        lWsh.Range("AB4").Alignment.Horizontal = SpreadsheetHorizontalAlignment.Center
        lWsh.MergeCells(lWsh.Range("AD4:AE4"))
        lWsh.Range("AD4").Value = (datumOd.Year + 9).ToString
        lWsh.Range("AD4").Alignment.Horizontal = SpreadsheetHorizontalAlignment.Center
        lWsh.MergeCells(lWsh.Range("AF4:AG4"))
        lWsh.Range("AF4").Value = (datumOd.Year + 10).ToString
        lWsh.Range("AF4").Alignment.Horizontal = SpreadsheetHorizontalAlignment.Center


        lWsh.Range("A5:AG5").Font.Name = "Arial"
        lWsh.Range("A5:AG5").Font.Bold = True
        lWsh.Range("A5:AG5").Font.Size = 8
        lWsh.Range("A5:AG5").Alignment.WrapText = True

        lWsh.Cells(4, 6).Font.Size = 7
        lWsh.Cells(4, 7).Font.Size = 7

        lWsh.Cells(4, 10).Font.Color = Color.Red

        lWsh.Range("A5:AG5").Borders.SetAllBorders(Color.Black, BorderLineStyle.Thin)
        lWsh.Range("A5:AG5").Borders.SetOutsideBorders(Color.Black, BorderLineStyle.Medium)
        lWsh.Range("L4:AG4").Borders.SetAllBorders(Color.Black, BorderLineStyle.Thin)
        lWsh.Range("L4:AG4").Borders.SetOutsideBorders(Color.Black, BorderLineStyle.Medium)

        Dim lxqZariadenia As New XPQuery(Of tZariadenie)(EditUnitOfWork)
        ' Declared without a type, so the list, its Count and the loop variable below are
        ' late-bound Object accesses resolved at run time.
        Dim lZariadeniaList

        If Not lPrevadzka Is Nothing Then
            lZariadeniaList = (From zar In lxqZariadenia
                               Where zar.Organizacia.Oid = lOrganizacia.Oid AndAlso zar.Prevadzka.Oid = lPrevadzka.Oid
                               Order By zar.UmiestnenieZariadenia.Popis, zar.Nazov
                               Select zar
            ).ToList

        Else
            lZariadeniaList = (From zar In lxqZariadenia
                               Where zar.Organizacia.Oid = lOrganizacia.Oid
                               Order By zar.UmiestnenieZariadenia.Popis
                               Select zar
            ).ToList
        End If

        lPocStlpcov = 5
        Dim lPosledyHarokUmiestnenie As Integer = 6
        Dim lUmiestnenie As String = String.Empty
        Dim lUmiestnieEko As String = String.Empty
        Dim lZariadeniePocet As Integer
        Dim lAktZariadenie As tZariadenie


        ' No decommissioned filter applies here, so every device in the list is processed and
        ' lZariadeniePocet reaches the list count on the last one.
        For Each lZariadeni In lZariadeniaList
            lZariadeniePocet += 1

            lAktZariadenie = lZariadeni
            Dim lDefiniciePrehliadok As XPCollectionSun = Nothing

            '--- kvôli problematickej tyve - musí byť do prepadákov vždy doplnené nové typy
            Select Case lAktZariadenie.DruhVtz
                Case EnumDruhVTZ.Dráha
                    lDefiniciePrehliadok = (CType(lZariadeni, tVtzZariadenieDraha).DefiniciePrehliadok)

                Case EnumDruhVTZ.Elektrické
                    lDefiniciePrehliadok = (CType(lZariadeni, tVtzZariadenieElektricke).DefiniciePrehliadok)

                Case EnumDruhVTZ.Hydrant
                    lDefiniciePrehliadok = (CType(lZariadeni, tVtzZariadenieHydrant).DefiniciePrehliadok)

                Case EnumDruhVTZ.Nezaradené
                    lDefiniciePrehliadok = (CType(lZariadeni, tVtzZariadenieNezaradene).DefiniciePrehliadok)

                Case EnumDruhVTZ.PHP
                    lDefiniciePrehliadok = (CType(lZariadeni, tVtzZariadeniePHP).DefiniciePrehliadok)

                Case EnumDruhVTZ.Plynové
                    lDefiniciePrehliadok = (CType(lZariadeni, tVtzZariadeniePlynove).DefiniciePrehliadok)

                Case EnumDruhVTZ.Tlakové
                    lDefiniciePrehliadok = (CType(lZariadeni, tVtzZariadenieTlakove).DefiniciePrehliadok)

                Case EnumDruhVTZ.Uzavery
                    lDefiniciePrehliadok = (CType(lZariadeni, tVtzPoziarnyUzaver).DefiniciePrehliadok)

                Case EnumDruhVTZ.Zdvíhacie
                    lDefiniciePrehliadok = (CType(lZariadeni, tVtzZariadenieZdvihacie).DefiniciePrehliadok)

                Case EnumDruhVTZ.Kalibrácia
                    lDefiniciePrehliadok = (CType(lZariadeni, tVtzZariadenieKalibracia).DefiniciePrehliadok)

            End Select

            If lDefiniciePrehliadok Is Nothing Then
                Continue For
            End If

            lPocetDefinicii += lDefiniciePrehliadok.Count

            For Each lPrehliadkaDefnica As tDefiniciaPrehliadky In lDefiniciePrehliadok

                lPocStlpcov = lPocStlpcov + 1

                '--- umiestnenie zariadenia
                If Not lAktZariadenie.UmiestnenieZariadenia Is Nothing AndAlso Not String.IsNullOrEmpty(lAktZariadenie.UmiestnenieZariadenia.Popis) Then

                    lUmiestnieEko = lAktZariadenie.UmiestnenieZariadenia.Popis
                    ' Same grouping rules as in the plain schedule. Here extra rows for monthly
                    ' definitions also advance lPocStlpcov, so the test against 5 +
                    ' lPocetDefinicii matches only while no such rows have been added.
                    If (Not String.IsNullOrEmpty(lUmiestnenie) AndAlso lUmiestnenie <> lUmiestnieEko) _
                         Or (lZariadeniePocet = lZariadeniaList.Count And lPocStlpcov = 5 + lPocetDefinicii) Then

                        If lZariadeniePocet = lZariadeniaList.Count AndAlso lUmiestnenie <> lUmiestnieEko Then
                            lWsh.Cells(lPosledyHarokUmiestnenie + 1, 0).Value = lUmiestnieEko
                            lWsh.Range("A" & (lPosledyHarokUmiestnenie + 2).ToString & ":S" & (lPocStlpcov + 1).ToString).Borders.SetOutsideBorders(Color.Black, BorderLineStyle.Medium)
                        End If

                        If lZariadeniePocet = lZariadeniaList.Count AndAlso lUmiestnenie = lUmiestnieEko Then
                            If lPocStlpcov - lPosledyHarokUmiestnenie > 0 Then
                                lWsh.Range("A" & (lPosledyHarokUmiestnenie + 1).ToString & ":A" & (lPocStlpcov + 1).ToString).Merge()
                                lWsh.Cells(lPosledyHarokUmiestnenie, 0).Alignment.Horizontal = DevExpress.Spreadsheet.SpreadsheetHorizontalAlignment.Center
                                lWsh.Cells(lPosledyHarokUmiestnenie, 0).Alignment.Vertical = DevExpress.Spreadsheet.SpreadsheetVerticalAlignment.Center
                                lWsh.Cells(lPosledyHarokUmiestnenie, 0).Alignment.RotationAngle = 90
                            End If
                            lWsh.Range("A" & (lPosledyHarokUmiestnenie + 1).ToString & ":S" & (lPocStlpcov + 1).ToString).Borders.SetOutsideBorders(Color.Black, BorderLineStyle.Medium)
                        Else
                            If lPocStlpcov - lPosledyHarokUmiestnenie > 1 Then
                                lWsh.Range("A" & (lPosledyHarokUmiestnenie + 1).ToString & ":A" & (lPocStlpcov).ToString).Merge()
                                lWsh.Cells(lPosledyHarokUmiestnenie, 0).Alignment.Horizontal = DevExpress.Spreadsheet.SpreadsheetHorizontalAlignment.Center
                                lWsh.Cells(lPosledyHarokUmiestnenie, 0).Alignment.Vertical = DevExpress.Spreadsheet.SpreadsheetVerticalAlignment.Center
                                lWsh.Cells(lPosledyHarokUmiestnenie, 0).Alignment.RotationAngle = 90
                            End If
                            lWsh.Range("A" & (lPosledyHarokUmiestnenie + 1).ToString & ":S" & (lPocStlpcov).ToString).Borders.SetOutsideBorders(Color.Black, BorderLineStyle.Medium)
                        End If
                        lWsh.Cells(lPosledyHarokUmiestnenie, 0).Value = lUmiestnenie
                        lPosledyHarokUmiestnenie = lPocStlpcov

                    End If
                    lUmiestnenie = lUmiestnieEko
                End If

                If lZariadeni.DruhVtz = EnumDruhVTZ.Elektrické Then
                    lWsh.Cells(lPocStlpcov, 1).Value = CType(lZariadeni, tVtzZariadenieElektricke).TypZariadeniaElektricke.ToString
                End If

                lZariadenie = lAktZariadenie.Nazov

                If Not lAktZariadenie.EvidencneCislo Is Nothing Then
                    lEvidencneCislo = lAktZariadenie.EvidencneCislo
                Else
                    lEvidencneCislo = String.Empty
                End If

                If Not lAktZariadenie.SerioveCislo Is Nothing Then
                    lSerioveCislo = lAktZariadenie.SerioveCislo
                Else
                    lSerioveCislo = String.Empty
                End If

                If lAktZariadenie.DatumZaradenia <> Nothing Then
                    lDatumZaradenia = lAktZariadenie.DatumZaradenia.ToString("dd.MM.yyyy")
                Else
                    lDatumZaradenia = String.Empty
                End If

                '--- vytiahnutie poslednej prehliadky
                crPrehliadky = DevExpress.Data.Filtering.CriteriaOperator.Parse("Zariadenie = ? AND DefiniciaPrehliadky = ? AND Dokoncene = 1", lAktZariadenie, lPrehliadkaDefnica)

                lDatumPrehliadky = CDate(EditUnitOfWork.Evaluate(Of tPrehliadka)(CriteriaOperator.Parse(String.Format("Max({0})", tPrehliadka.Fields.Datum.PropertyName)), crPrehliadky))
                If lDatumPrehliadky = Nothing Then
                    lPrehliadka = Nothing
                Else
                    lPrehliadka = EditUnitOfWork.FindObject(Of ObneDor.EcoSun.Data.tPrehliadka)(CriteriaOperator.Parse("Zariadenie = ? AND DefiniciaPrehliadky = ? AND Dokoncene = 1 AND Datum = ?", lAktZariadenie, lPrehliadkaDefnica, lDatumPrehliadky))
                End If

                '--- pokiaľ neexistuje dokončená prehliadka, zoberieme aspoň nedokončenú
                If lPrehliadka Is Nothing Then
                    crPrehliadky = DevExpress.Data.Filtering.CriteriaOperator.Parse("Zariadenie = ? AND DefiniciaPrehliadky = ?", lAktZariadenie, lPrehliadkaDefnica)
                    lDatumPrehliadky = CDate(EditUnitOfWork.Evaluate(Of tPrehliadka)(CriteriaOperator.Parse(String.Format("Max({0})", tPrehliadka.Fields.Termin.PropertyName)), crPrehliadky))
                    If lDatumPrehliadky = Nothing Then
                        lPrehliadka = Nothing
                    Else
                        lPrehliadka = EditUnitOfWork.FindObject(Of ObneDor.EcoSun.Data.tPrehliadka)(CriteriaOperator.Parse("Zariadenie = ? AND DefiniciaPrehliadky = ? AND Termin = ?", lAktZariadenie, lPrehliadkaDefnica, lDatumPrehliadky))
                    End If

                End If

                lOpaos = String.Empty
                If Not lPrehliadka Is Nothing Then
                    If Not lPrehliadka.DruhPrehliadky Is Nothing Then
                        lOpaos = lPrehliadka.DruhPrehliadky.Nazov
                    End If

                    ' Not completed: unlike the plain schedule, a future term is kept, shown in
                    ' red in K and used as the start of the normal projection below.
                    If Not lPrehliadka.Dokoncene Then
                        '--- pokiaľ nie je ukončené
                        lDatumPrehliadky = lPrehliadka.Termin
                        If lDatumPrehliadky = Nothing Then
                            lDatumPrehliadky = lPrehliadka.Zariadenie.DatumZaradenia
                        End If
                        lWsh.Cells(lPocStlpcov, 10).Value = lDatumPrehliadky.ToString("dd.MM.yyyy")
                        lWsh.Cells(lPocStlpcov, 10).Font.Color = Color.Red
                    Else
                        lWsh.Cells(lPocStlpcov, 9).Value = lDatumPrehliadky.ToString("dd.MM.yyyy")

                        ' Next due date: an interval under 12 months is added as months, any
                        ' interval in days or weeks becomes one year, and 12 months or more become
                        ' Interval / 12 years after banker's rounding. Example: 3 months gives
                        ' three months later, 5 weeks gives one year later. The monthly branch
                        ' below starts from this value.
                        If lDatumPrehliadky <= Today Then
                            If lPrehliadkaDefnica.Interval < 12 Or lPrehliadkaDefnica.Mierka <> eMierka.Mesiace Then
                                If lPrehliadkaDefnica.Mierka = eMierka.Mesiace Then
                                    lTerminKonecny = lDatumPrehliadky.AddMonths(lPrehliadkaDefnica.Interval)
                                Else
                                    lTerminKonecny = lDatumPrehliadky.AddYears(1)
                                End If
                            Else
                                lTerminKonecny = lDatumPrehliadky.AddYears(lPrehliadkaDefnica.Interval / 12)
                            End If


                            If lTerminKonecny <= Today Then
                                lWsh.Cells(lPocStlpcov, 10).Value = lTerminKonecny.ToString("dd.MM.yyyy")
                                lWsh.Cells(lPocStlpcov, 10).Font.Color = Color.Red
                            End If
                        End If
                    End If
                End If

                lWsh.Cells(lPocStlpcov, 2).Value = lZariadenie
                lWsh.Cells(lPocStlpcov, 3).Value = lEvidencneCislo
                lWsh.Cells(lPocStlpcov, 4).Value = lSerioveCislo
                lWsh.Cells(lPocStlpcov, 5).Value = lDatumZaradenia
                lWsh.Cells(lPocStlpcov, 6).Value = lOpaos
                lWsh.Cells(lPocStlpcov, 8).Value = lPrehliadkaDefnica.Interval

                ' Projection needs a known date and a positive interval, as in the plain schedule.
                If lDatumPrehliadky <> Nothing AndAlso lPrehliadkaDefnica.Interval > 0 Then

                    Dim lPocetPrehliadok As Integer = 0
                    Dim lPocetRiadkovPrehliadok As Integer = 0

                    For lRok = datumOd.Year To datumDo.Year
                        ' The row restarts at the device's own row each year, so the dates of
                        ' different years share rows and differ only by column pair.
                        lPocetRiadkovPrehliadok = lPocStlpcov
                        '--- kvôli prehliadkam v mesačnej frekvencii
                        If lPrehliadkaDefnica.Interval > 0 AndAlso lPrehliadkaDefnica.Interval < 12 AndAlso lPrehliadkaDefnica.Mierka = eMierka.Mesiace Then
                            If lTerminKonecny.Year < lRok Then
                                Do While True
                                    lTerminKonecny = lTerminKonecny.AddMonths(lPrehliadkaDefnica.Interval)
                                    If lTerminKonecny.Year = lRok Then
                                        Exit Do
                                    End If
                                Loop
                            End If
                            ' Each extra row repeats device name, numbers, inspection type and
                            ' interval, with the price right of the date. A reached date turns red
                            ' only when no inspection was found for this definition at all.
                            Do While lTerminKonecny.Year = lRok
                                lWsh.Cells(lPocetRiadkovPrehliadok, 11 + lPocetPrehliadok).Value = lTerminKonecny.ToString("dd.MM.")
                                If lPrehliadka Is Nothing AndAlso lTerminKonecny <= Today Then
                                    lWsh.Cells(lPocetRiadkovPrehliadok, 11 + lPocetPrehliadok).Font.Color = Color.Red
                                End If
                                If lPrehliadkaDefnica.CenaPrehliadky > 0 Then
                                    lWsh.Cells(lPocetRiadkovPrehliadok, 11 + lPocetPrehliadok + 1).Value = lPrehliadkaDefnica.CenaPrehliadky
                                End If
                                lWsh.Cells(lPocetRiadkovPrehliadok, 2).Value = lZariadenie
                                lWsh.Cells(lPocetRiadkovPrehliadok, 3).Value = lEvidencneCislo
                                lWsh.Cells(lPocetRiadkovPrehliadok, 4).Value = lSerioveCislo
                                lWsh.Cells(lPocetRiadkovPrehliadok, 6).Value = lOpaos
                                lWsh.Cells(lPocetRiadkovPrehliadok, 8).Value = lPrehliadkaDefnica.Interval
                                lPocetRiadkovPrehliadok += 1
                                lTerminKonecny = lTerminKonecny.AddMonths(lPrehliadkaDefnica.Interval)
                            Loop
                            ' Two columns per year, date and price, whether or not the year had
                            ' dates.
                            lPocetPrehliadok += 2
                        Else

                            '----- normálne prehliadky

                            Do While lDatumPrehliadky.Year < lRok
                                ' Same stepping as in the plain schedule; the row is the device's
                                ' own row, because this branch never advances
                                ' lPocetRiadkovPrehliadok.
                                If lPrehliadkaDefnica.Interval < 12 Or lPrehliadkaDefnica.Mierka <> eMierka.Mesiace Then
                                    lDatumPrehliadky = lDatumPrehliadky.AddYears(1)
                                Else
                                    lDatumPrehliadky = lDatumPrehliadky.AddYears(lPrehliadkaDefnica.Interval / 12)
                                End If
                            Loop

                            If lDatumPrehliadky.Year = lRok Then
                                lWsh.Cells(lPocetRiadkovPrehliadok, 11 + lPocetPrehliadok).Value = lDatumPrehliadky.ToString("dd.MM.")

                                lPrehliadka = EditUnitOfWork.FindObject(Of ObneDor.EcoSun.Data.tPrehliadka)(CriteriaOperator.Parse("Zariadenie = ? AND DefiniciaPrehliadky = ? AND Dokoncene = 1 AND Datum >= ?", lAktZariadenie, lPrehliadkaDefnica, lDatumPrehliadky))

                                '-- ak dátum je neskorší ako dnešný deň alebo sa našla prehliadka, tak ok
                                If lPrehliadka Is Nothing AndAlso lDatumPrehliadky <= Today Then
                                    lWsh.Cells(lPocetRiadkovPrehliadok, 11 + lPocetPrehliadok).Font.Color = Color.Red
                                End If
                            End If
                            ' This increment moves to the price column, right of the date column.
                            lPocetPrehliadok = lPocetPrehliadok + 1
                            '----- suma
                            If lDatumPrehliadky.Year = lRok AndAlso lPrehliadkaDefnica.CenaPrehliadky > 0 Then
                                ' A price shows only in a year that has a date. An interval under
                                ' 12 is scaled to a yearly amount by 12 / Interval, e.g. price 40
                                ' with Interval 4 gives 120; monthly intervals under 12 take the
                                ' branch above, so here this applies to days and weeks.
                                If lPrehliadkaDefnica.Interval < 12 Then
                                    lWsh.Cells(lPocetRiadkovPrehliadok, 11 + lPocetPrehliadok).Value = CDbl(lPrehliadkaDefnica.CenaPrehliadky) * (12 / lPrehliadkaDefnica.Interval)
                                Else
                                    lWsh.Cells(lPocetRiadkovPrehliadok, 11 + lPocetPrehliadok).Value = lPrehliadkaDefnica.CenaPrehliadky
                                End If
                            End If
                            lPocetPrehliadok = lPocetPrehliadok + 1
                        End If
                    Next
                    ' The current row moves to the last row written in the final year, so the next
                    ' definition starts below the monthly rows. Example: four dates from row 10
                    ' leave the counter at 14 and the current row at 13.
                    If lPocStlpcov < lPocetRiadkovPrehliadok Then
                        lPocStlpcov = lPocetRiadkovPrehliadok - 1
                    End If
                End If
            Next
        Next

        '--- formatovanie celej tabulky
        lWsh.Range("A7:AG" & (lPocStlpcov + 1).ToString).Font.Name = "Arial"
        ' Styling spans A to AG down to the last data row.
        lWsh.Range("A7:AG" & (lPocStlpcov + 1).ToString).Font.Size = 8
        lWsh.Range("A7:AG" & (lPocStlpcov + 1).ToString).Borders.SetAllBorders(Color.Black, BorderLineStyle.Thin)

        lWsh.Range("A7:A" & (lPocStlpcov + 1).ToString).Font.Bold = True
        lWsh.Range("I7:K" & (lPocStlpcov + 1).ToString).Alignment.Horizontal = SpreadsheetHorizontalAlignment.Center
        lWsh.Range("J7:J" & (lPocStlpcov + 1).ToString).Font.Bold = True


        '----- súčty
        lWsh.Range("M" & (lPocStlpcov + 2).ToString).Formula = "=SUM(M7:M" & (lPocStlpcov + 1).ToString & ")"
        ' Each price column M, O, … AG gets a SUM from row 7 to the last data row, placed in the
        ' row just below it. Example: last row index 20 means data ends in Excel row 21 and the
        ' sums sit in row 22.
        lWsh.Range("O" & (lPocStlpcov + 2).ToString).Formula = "=SUM(O7:O" & (lPocStlpcov + 1).ToString & ")"
        lWsh.Range("Q" & (lPocStlpcov + 2).ToString).Formula = "=SUM(Q7:Q" & (lPocStlpcov + 1).ToString & ")"
        lWsh.Range("S" & (lPocStlpcov + 2).ToString).Formula = "=SUM(S7:S" & (lPocStlpcov + 1).ToString & ")"
        lWsh.Range("U" & (lPocStlpcov + 2).ToString).Formula = "=SUM(U7:U" & (lPocStlpcov + 1).ToString & ")"
        lWsh.Range("W" & (lPocStlpcov + 2).ToString).Formula = "=SUM(W7:W" & (lPocStlpcov + 1).ToString & ")"
        lWsh.Range("Y" & (lPocStlpcov + 2).ToString).Formula = "=SUM(Y7:Y" & (lPocStlpcov + 1).ToString & ")"
        lWsh.Range("AA" & (lPocStlpcov + 2).ToString).Formula = "=SUM(AA7:AA" & (lPocStlpcov + 1).ToString & ")"
        lWsh.Range("AC" & (lPocStlpcov + 2).ToString).Formula = "=SUM(AC7:AC" & (lPocStlpcov + 1).ToString & ")"
        lWsh.Range("AE" & (lPocStlpcov + 2).ToString).Formula = "=SUM(AE7:AE" & (lPocStlpcov + 1).ToString & ")"
        lWsh.Range("AG" & (lPocStlpcov + 2).ToString).Formula = "=SUM(AG7:AG" & (lPocStlpcov + 1).ToString & ")"


        lWsh.PrintOptions.FitToPage = True
        lWsh.PrintOptions.FitToWidth = 1
        lWsh.PrintOptions.FitToHeight = 0

        lWsh.ActiveView.Orientation = PageOrientation.Landscape
        lWsh.ActiveView.ViewType = WorksheetViewType.PageLayout
        lWsh.ActiveView.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4
        lWsh.ActiveView.Zoom = 100

        '----- práca so súbormi
        Dim lNazovSuboru As String
        Dim lAdresar As String = EditUnitOfWork.AplikaciaData.Cesty.TempNewGuid

        ' Here the organisation name passes through KorektnyNazovSuboru before it goes into the
        ' file name; the operation name is still appended unchanged.
        lNazovSuboru = "Harmonogram revízií_" & KorektnyNazovSuboru(lOrganizacia.Nazov)
        If Not lPrevadzka Is Nothing AndAlso Not String.IsNullOrEmpty(lPrevadzka.Nazov) Then
            lNazovSuboru += "_" & lPrevadzka.Nazov
        End If
        lNazovSuboru += ".xlsx"
        Dim lAdresarCYREZA As String = IO.Path.Combine(lAdresar, lNazovSuboru)

        wbk.SaveDocument(lAdresarCYREZA, DevExpress.Spreadsheet.DocumentFormat.OpenXml)

        Dim dlg = New OpenFileDialog
        dlg.InitialDirectory = lAdresar
        dlg.Filter = "XLS súbory (*.xls)|*.xlsx"
        dlg.FilterIndex = 1
        dlg.FileName = lNazovSuboru
        If dlg.ShowDialog() = DialogResult.OK Then
            '----- otvorenie Excelu
            Dim lProc As New Process
            lProc.StartInfo.UseShellExecute = True
            lProc.StartInfo.FileName = dlg.FileName
            lProc.Start()

        End If

    End Sub

#End Region

#Region "FormEvents"

    ''' <summary>
    ''' An organisation is required and the operation is optional; without an organisation the user
    ''' is warned and nothing is built.
    ''' </summary>
    Private Sub BSimpleButtonHarmonogram_Click(sender As Object, e As EventArgs) Handles BSimpleButtonHarmonogram.Click
        Dim lOrganizacia As tOrganizacia
        Dim lPrevadzka As tPrevadzka = Nothing

        If Not MaHodnotu(BSearchLookUpEditXnoOrganizacia.EditValue) Then
            Info.Vystraha("Vyberte organizáciu !")
            Exit Sub
        End If
        ' EditValue is converted implicitly to tOrganizacia, so the lookup must hold the
        ' organisation object itself.
        lOrganizacia = BSearchLookUpEditXnoOrganizacia.EditValue
        ' The period runs from 1 January of the current year through 31 December ten years later,
        ' eleven calendar years, because one day is taken off the start plus eleven years. Both
        ' reports read these fields, so they must be set before the call.
        datumOd = New Date(Today.Year, 1, 1)
        datumDo = datumOd.AddYears(11)
        datumDo = datumDo.AddDays(-1)

        If MaHodnotu(BSearchLookUpEditXnoPrevadzka.EditValue) Then
            lPrevadzka = BSearchLookUpEditXnoPrevadzka.EditValue
        End If

        If AjCenyPrehliadok Then
            Call HarmonogramReviziiCeny(lOrganizacia, lPrevadzka)
        Else
            Call HarmonogramRevizii(lOrganizacia, lPrevadzka)
        End If

    End Sub

    ''' <summary>
    ''' Forwards to SpolFun.BindXpoLookup, adding the current EditCollection and 0.
    ''' </summary>
    Public Overloads Sub BindXpoLookup(lLookUpEdit As DevExpress.XtraEditors.LookupEdit, lDisplayMember As String, lDataSource As Object, lDataMember As String, lStlpce() As String)
        Call SpolFun.BindXpoLookup(lLookUpEdit, lDisplayMember, lDataSource, lDataMember, lStlpce, EditCollection, 0)
    End Sub

    ''' <summary>
    ''' Forwards to SpolFun.BindSearchLookUpEdit with the current EditCollection, 0 and an empty
    ''' string. InitProperties calls it during construction, so the bindings get the collection made
    ''' in the constructor; later reassignments of the field in the reports do not reach them.
    ''' </summary>
    Public Overloads Sub BindSearchLookUpEdit(lLookUpEdit As bSearchLookUpEdit, lDisplayMember As String, lDataSource As Object, lDataMember As String, lStlpce() As String)
        Call SpolFun.BindSearchLookUpEdit(lLookUpEdit, lDisplayMember, lDataSource, lDataMember, lStlpce, EditCollection, 0, "")
    End Sub

    ''' <summary>
    ''' Every organisation change reapplies the operation lookup setup through
    ''' NastavLookupyPodlaOrganizacie.
    ''' </summary>
    Private Sub BSearchLookUpEditXnoOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditXnoOrganizacia.EditValueChanged
        Call NastavLookupyPodlaOrganizacie()
    End Sub

    ''' <summary>
    ''' Only stores the flag; the report type is chosen on the next button click.
    ''' </summary>
    Private Sub BCheckEditCenyPrehliadok_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditCenyPrehliadok.CheckedChanged
        AjCenyPrehliadok = BCheckEditCenyPrehliadok.Checked
    End Sub
#End Region
End Class
End Namespace
