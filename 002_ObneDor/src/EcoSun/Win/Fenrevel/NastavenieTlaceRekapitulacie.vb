' Supplies the option lists for a recapitulation print-settings dialog. These are checked list
' items for card types, warehouses and HS records, the goods-group names, the month numbers and a
' two-row sorting table. All database reads go through the unit of work passed to the constructor.
' When a parent panel is given, the constructor inspects its grid. For each of three columns that
' carries a filter, it loads the matching tSklad, tKartaSkupina or tHS records into the FromPanel
' lists. DajZoznamTovarSkupin then lists only the goods groups taken from the panel instead of the
' whole table.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel

Namespace EcoSun.Win.Fenrevel
    Public Class NastavenieTlaceRekapitulacie

        Private uow As UnitOfWorkEcoSun
        Private parentPanel As uPanelGridRekapitulacia
        ''' <summary>
        ''' skladyFromPanel is filled only when the panel grid filters the warehouse column, while
        ''' _sklady backs VybraneSklady and is assigned only through that property.
        ''' </summary>
        Private skladyFromPanel, _sklady As List(Of tSklad)
        Private tovSkupinyFromPanel, _tovSkupiny As List(Of tKartaSkupina)
        Private HSFromPanel As List(Of tHS)

#Region "properties"
        Public Property VybraneSklady As List(Of tSklad)
            Get
                Return _sklady
            End Get
            Set(value As List(Of tSklad))
                _sklady = value
            End Set
        End Property

        Public Property VybraneTovSkupiny As List(Of tKartaSkupina)
            Get
                Return _tovSkupiny
            End Get
            Set(value As List(Of tKartaSkupina))
                _tovSkupiny = value
            End Set
        End Property

#End Region

        Public Function GetListOfTypyKariet() As DevExpress.XtraEditors.Controls.CheckedListBoxItem()
            ' Builds one item per eTypKarty member, every one pre-checked, with the parsed member
            ' as Value and its name as Description.
            Return [Enum].GetValues(GetType(eTypKarty)).Cast(Of eTypKarty).Select(Function(tk) New DevExpress.XtraEditors.Controls.CheckedListBoxItem With {
                .Value = [Enum].Parse(GetType(eTypKarty), tk),
                .Description = tk.ToString,
                .CheckState = System.Windows.Forms.CheckState.Checked
                }).ToArray()
        End Function

        Public Function GetListOfSklad() As DevExpress.XtraEditors.Controls.CheckedListBoxItem()
            ' Value is the persistent tSklad itself, so a caller reading checked items gets
            ' objects bound to this uow, sorted by Cislo.
            Dim res = (From s In New XPQuery(Of tSklad)(uow) Order By s.Cislo _
                Select New DevExpress.XtraEditors.Controls.CheckedListBoxItem With {
                    .Value = s,
                    .Description = s.CisloNazov}).ToArray()
            Return res
        End Function

        Public Function GetListOfHS() As DevExpress.XtraEditors.Controls.CheckedListBoxItem()
            Dim res = (From h In New XPQuery(Of tHS)(uow) Order By h.Cislo _
                Select New DevExpress.XtraEditors.Controls.CheckedListBoxItem With {
                    .Value = h,
                    .Description = h.CisloNazov}).ToArray()
            Return res
        End Function

        Public Function DajZoznamTovarSkupin() As List(Of String)
            Dim result As New List(Of String)
            ' The fixed no-group label always sits at index 0, ahead of the group names.
            result.Add("Bez tovarovej skupiny")
            ' When the list is Nothing, the null-conditional comparison yields Nothing and the If
            ' treats it as false, so the full table query runs.
            If tovSkupinyFromPanel?.Count > 0 Then
                result.AddRange((From ts In tovSkupinyFromPanel Order By ts.Skupina Select ts.Skupina).ToList())

            Else
                result.AddRange((From ts In New XPQuery(Of tKartaSkupina)(uow) Order By ts.Skupina Select ts.Skupina).ToList())
            End If
            Return result
        End Function

        Public Function GetListOfObdobie() As List(Of String)
            Dim result As New List(Of String)
            For index As Integer = 1 To 12
                ' D2 pads to two digits, so 3 becomes "03", giving "01" through "12".
                result.Add(index.ToString("D2"))
            Next
            Return result
        End Function

        ''' <summary>
        ''' Index 187 selects card sorting with ids 3 and 4, and any other value selects
        ''' delivery-note and invoice sorting with ids 0 and 1; for 187 the rows are (3, "Podľa
        ''' čísla karty") and (4, "Podľa názvu karty").
        ''' </summary>
        Public Function VratSposobTriedenia(index As Decimal) As DataTable

            Dim tableData As DataTable = Nothing
            Dim zDokladov As List(Of eZotriedenieDokladov)
            Dim strNazovDok1, strNazovDok2 As String

            Dim vIndex, vIndex2 As Decimal
            If index = 187 Then
                zDokladov = New List(Of eZotriedenieDokladov) From {eZotriedenieDokladov.podlaCisla, eZotriedenieDokladov.podlaNazvu}
                strNazovDok1 = "Podľa čísla karty"
                strNazovDok2 = "Podľa názvu karty"
                vIndex = 3
                vIndex2 = 4
            Else
                zDokladov = New List(Of eZotriedenieDokladov) From {eZotriedenieDokladov.podlaDL, eZotriedenieDokladov.podlaFA}
                strNazovDok1 = "Podľa čísla dodacieho listu"
                strNazovDok2 = "Podľa čísla faktúry"
                vIndex = 0
                vIndex2 = 1
            End If

            If tableData Is Nothing Then

                tableData = New DataTable()
                tableData.Columns.Add(New DataColumn("Id", GetType(Integer)))
                tableData.Columns.Add(New DataColumn("Zotriedenie", GetType(String)))
            End If

            ' Each enum value maps to either the first or the second label, so the table always
            ' ends up with exactly two rows, in list order.
            For Each z As eZotriedenieDokladov In zDokladov
                Select Case z
                    Case eZotriedenieDokladov.podlaDL, eZotriedenieDokladov.podlaCisla
                        tableData.Rows.Add(vIndex, strNazovDok1)
                    Case eZotriedenieDokladov.podlaFA, eZotriedenieDokladov.podlaNazvu
                        tableData.Rows.Add(vIndex2, strNazovDok2)
                End Select
            Next

            Return tableData
        End Function

        ''' <summary>
        ''' Handles three grid columns (warehouse number, goods-group name, HS number) the same way.
        ''' Only a column that exists and has filter criteria is read. Up to RowCount distinct
        ''' values are collected from that column, and the records whose key is among them are
        ''' loaded.
        ''' </summary>
        Private Sub InitZoznamyFromPanel(lGridView As DevExpress.XtraGrid.Views.Grid.GridView)

            Dim nazovStlp As String = "Sklad.Cislo"
            Dim nazovStlpNazovTS As String = "Katalog.KartaSkupina.Nazov"
            Dim nazovStlpHS As String = "HS.Cislo"

            Dim column As DevExpress.XtraGrid.Columns.GridColumn = lGridView.Columns(nazovStlp)
            If column?.FilterInfo?.FilterCriteria IsNot Nothing Then

                Dim distinctValues As List(Of Object) = lGridView.DataController.GetUniqueColumnValues(nazovStlp, lGridView.RowCount, False).ToList
                skladyFromPanel = (From s In New XPQuery(Of tSklad)(uow) Where distinctValues.Contains(s.Cislo) Select s).ToList
            End If

            Dim columnNazovTS As DevExpress.XtraGrid.Columns.GridColumn = lGridView.Columns(nazovStlpNazovTS)
            If columnNazovTS?.FilterInfo?.FilterCriteria IsNot Nothing Then
                Dim distinctValuesNazovTS As List(Of Object) = lGridView.DataController.GetUniqueColumnValues(nazovStlpNazovTS, lGridView.RowCount, False).ToList
                ' Goods groups are matched on Nazov, the field the grid column shows.
                tovSkupinyFromPanel = (From ts In New XPQuery(Of tKartaSkupina)(uow) Where distinctValuesNazovTS.Contains(ts.Nazov) Select ts).ToList
            End If

            Dim columnHS As DevExpress.XtraGrid.Columns.GridColumn = lGridView.Columns(nazovStlpHS)
            If columnHS?.FilterInfo?.FilterCriteria IsNot Nothing Then

                Dim distinctValuesHS As List(Of Object) = lGridView.DataController.GetUniqueColumnValues(nazovStlpHS, lGridView.RowCount, False).ToList
                HSFromPanel = (From hs In New XPQuery(Of tHS)(uow) Where distinctValuesHS.Contains(hs.Cislo) Select hs).ToList
            End If
        End Sub

        Public Sub New(lUow As UnitOfWorkEcoSun, lParentPanel As uPanelGridRekapitulacia)
            ' uow must be set before InitZoznamyFromPanel, whose queries use it. With a Nothing
            ' panel the FromPanel lists stay Nothing and the list methods fall back to full
            ' tables.
            uow = lUow
            If lParentPanel IsNot Nothing Then
                InitZoznamyFromPanel(lParentPanel.GridView)
            End If

            parentPanel = lParentPanel
        End Sub
    End Class
End Namespace
