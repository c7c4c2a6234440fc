' Extends the card grid panel with column ordering driven by the search settings and a
' manual-quantity multi-selection mode. InitPoradieStlpcovPodlaNastaveniaVyhladavania turns up to
' five search enums into column field names, renames some per customer and setting, moves the
' columns it finds to the front and sorts by the first one. InitRucneZadaneMnozstvo switches the
' grid between read-only browsing and editing with quantity editors. In editing mode, the
' selection handler, the quantity editor handler and AktualizujObjectMultiMnozstvo keep the
' selection, the quantity cells, VybranyObjectMulti and the button caption in step. selectedRows
' lets ColumnFilterChanged reselect the chosen cards after filtering.
Option Compare Text
Imports System.ComponentModel
Imports DevExpress.Data

Imports DevExpress.Images
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.tPohybTovaru
Imports ObneDor.EcoSun.Data.tDoklad
Imports Typ = ObneDor.EcoSun.Data.tKarta
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.Data.Mask
Imports DevExpress.XtraGrid.Columns

Namespace EcoSun.Win.Fenrevel

    Partial Public Class uPanelGridKarta
        Inherits uPanelGrid

        ''' <summary>
        ''' Removes every format condition with the given Name. Under Option Compare Text the =
        ''' match ignores case. The matches are copied into an array first, so the loop never
        ''' removes items from the collection it is enumerating.
        ''' </summary>
        Private Sub VymazStyleFormatConditions(ByVal name As String)
            Dim StyleFormat As StyleFormatCondition() = (From StyleFormatCondition As StyleFormatCondition In GridView.FormatConditions Where StyleFormatCondition.Name = name).ToList.ToArray
            For Each SFC As StyleFormatCondition In StyleFormat
                GridView.FormatConditions.Remove(SFC)
            Next
        End Sub

        ''' <summary>
        ''' Always clears the "hladanie" highlight conditions first. For a new document it focuses
        ''' the first row. Otherwise it restores state by calling ObnovNacitanyPrvyRiadokIndex and
        ''' then ObnovNacitanyFocusedRowPlusJeden, in that order.
        ''' </summary>
        Public Sub SkokNaRiadok(NovyDoklad As Boolean)
            VymazStyleFormatConditions("hladanie")
            If NovyDoklad Then
                NastavSaNaPrvyRiadok()
            Else
                ObnovNacitanyPrvyRiadokIndex()
                ObnovNacitanyFocusedRowPlusJeden()
            End If
        End Sub
        ''' <summary>
        ''' Swaps the two values through a temporary. Because both parameters are ByRef, the
        ''' caller's own variables are exchanged.
        ''' </summary>
        Private Sub PrehadzovacHladania(ByRef pHladanie1 As System.Enum, ByRef pHladanie2 As System.Enum)
            Dim prevod As System.Enum = pHladanie1
            pHladanie1 = pHladanie2
            pHladanie2 = prevod
        End Sub

        ''' <summary>
        ''' A modifier key promotes a different search field to first place: Ctrl swaps 1 with 2,
        ''' Alt swaps 1 with 3, Shift swaps 1 with 4, and any other value keeps the order. For
        ''' example, with fields A, B, C, D, E, all present as columns, and Alt, the columns end up
        ''' at visible indexes 0 to 4 as C, B, A, D, E.
        ''' </summary>
        Public Sub InitPoradieStlpcovPodlaNastaveniaVyhladavania(ByVal Hladanie1 As System.Enum, ByVal Hladanie2 As System.Enum, ByVal Hladanie3 As System.Enum, ByVal Hladanie4 As System.Enum, ByVal Hladanie5 As System.Enum, ByVal pModifikator As GridKarta.eKlavesModifikator)
            Dim HladaniePrvyStlpec As DevExpress.XtraGrid.Columns.GridColumn = Nothing
            Dim HladanieDruhyStlpec As DevExpress.XtraGrid.Columns.GridColumn = Nothing
            Dim HladanieTretiStlpec As DevExpress.XtraGrid.Columns.GridColumn = Nothing
            Dim HladanieStvrtyStlpec As DevExpress.XtraGrid.Columns.GridColumn = Nothing
            Dim HladaniePiatyStlpec As DevExpress.XtraGrid.Columns.GridColumn = Nothing

            Dim DataHladanie1 As String 'prvý stĺpec, podľa ktorého sa vyhľadáva
            Dim DataHladanie2 As String
            Dim DataHladanie3 As String
            Dim DataHladanie4 As String
            Dim DataHladanie5 As String

            ' Next visible index to hand out. It advances only when a column is found, so missing
            ' columns leave no gaps. If the second field has no column, the third one gets index
            ' 1.
            Dim IndexVisibleIndexZaciatok As Integer = 0

            ' The whole reordering only happens when RezimUtraModerne is set.
            If RezimUtraModerne = False Then
                Exit Sub
            End If

            Select Case pModifikator
                Case GridKarta.eKlavesModifikator.Ctrl
                    PrehadzovacHladania(Hladanie1, Hladanie2)
                Case GridKarta.eKlavesModifikator.Alt
                    PrehadzovacHladania(Hladanie1, Hladanie3)
                Case GridKarta.eKlavesModifikator.Shift
                    PrehadzovacHladania(Hladanie1, Hladanie4)
            End Select

            ' Field names come from each enum value's HladanieTabulkaStlpecAttribute. Because the
            ' swap above has already run, the names follow the swapped order.
            DataHladanie1 = EnumHelper.GetCustomAttribute(Hladanie1, True, GetType(HladanieTabulkaStlpecAttribute))
            DataHladanie2 = EnumHelper.GetCustomAttribute(Hladanie2, True, GetType(HladanieTabulkaStlpecAttribute))
            DataHladanie3 = EnumHelper.GetCustomAttribute(Hladanie3, True, GetType(HladanieTabulkaStlpecAttribute))
            DataHladanie4 = EnumHelper.GetCustomAttribute(Hladanie4, True, GetType(HladanieTabulkaStlpecAttribute))
            DataHladanie5 = EnumHelper.GetCustomAttribute(Hladanie5, True, GetType(HladanieTabulkaStlpecAttribute))


            ' The renames run in a fixed order. The Agua substitution yields
            ' "Katalog.KartaSkupina.Nazov", which the prefix strip below then shortens too. The
            ' numeric-number swap runs after the strip, so it only matches names that still start
            ' with "Katalog.".
            If ADE.SpolocneAppDataEcoSun.Agua Then
                AguaVymenaCisloPLUMatSkup(DataHladanie1, DataHladanie2, DataHladanie3, DataHladanie4, DataHladanie5)
            End If

            If ADE.Nastavenia.UzivatelOasis.VyberKarietVlastneStlpce = True Then
                DataHladanie1 = DataHladanie1.Replace("Katalog.", "")
                DataHladanie2 = DataHladanie2.Replace("Katalog.", "")
                DataHladanie3 = DataHladanie3.Replace("Katalog.", "")
                DataHladanie4 = DataHladanie4.Replace("Katalog.", "")
                DataHladanie5 = DataHladanie5.Replace("Katalog.", "")
            End If

            ' Note that when VyberKarietVlastneStlpce is set, the prefix has already been
            ' stripped, so "Katalog.Cislo" no longer exists to be matched here.
            If ADE.Nastavenia.GlobalOasis.CislaKarietNumericke Then
                VymenaCislaKarietNumericke(DataHladanie1, DataHladanie2, DataHladanie3, DataHladanie4, DataHladanie5)
            End If


            ' Empty names are skipped. A field name with no matching column leaves its variable
            ' Nothing, and the null checks below simply drop it.
            If String.IsNullOrEmpty(DataHladanie1) = False Then
                HladaniePrvyStlpec = GridView.Columns(DataHladanie1)
            End If

            If String.IsNullOrEmpty(DataHladanie2) = False Then
                HladanieDruhyStlpec = GridView.Columns(DataHladanie2)
            End If

            If String.IsNullOrEmpty(DataHladanie3) = False Then
                HladanieTretiStlpec = GridView.Columns(DataHladanie3)
            End If


            If String.IsNullOrEmpty(DataHladanie4) = False Then
                HladanieStvrtyStlpec = GridView.Columns(DataHladanie4)
            End If

            If String.IsNullOrEmpty(DataHladanie5) = False Then
                HladaniePiatyStlpec = GridView.Columns(DataHladanie5)
            End If

            ' When none of the five fields resolves to a column, the layout and sorting are left
            ' as they were.
            If HladaniePrvyStlpec Is Nothing And HladanieDruhyStlpec Is Nothing And HladanieTretiStlpec Is Nothing And HladanieStvrtyStlpec Is Nothing And HladaniePiatyStlpec Is Nothing Then
                Exit Sub
            End If

            ' BeginUpdate and EndUpdate batch all the index and sort changes into a single
            ' refresh.
            GridControl.BeginUpdate()

            ' Setting VisibleIndex moves the column to that position and shifts the others right.
            ' Doing this in search order leaves the found columns leading, in the chosen order.
            If Not HladaniePrvyStlpec Is Nothing Then
                HladaniePrvyStlpec.VisibleIndex = IndexVisibleIndexZaciatok
                IndexVisibleIndexZaciatok = IndexVisibleIndexZaciatok + 1
            End If

            If Not HladanieDruhyStlpec Is Nothing Then
                HladanieDruhyStlpec.VisibleIndex = IndexVisibleIndexZaciatok
                IndexVisibleIndexZaciatok = IndexVisibleIndexZaciatok + 1
            End If
            If Not HladanieTretiStlpec Is Nothing Then
                HladanieTretiStlpec.VisibleIndex = IndexVisibleIndexZaciatok
                IndexVisibleIndexZaciatok = IndexVisibleIndexZaciatok + 1
            End If
            If Not HladanieStvrtyStlpec Is Nothing Then
                HladanieStvrtyStlpec.VisibleIndex = IndexVisibleIndexZaciatok
                IndexVisibleIndexZaciatok = IndexVisibleIndexZaciatok + 1
            End If
            If Not HladaniePiatyStlpec Is Nothing Then
                HladaniePiatyStlpec.VisibleIndex = IndexVisibleIndexZaciatok
                IndexVisibleIndexZaciatok = IndexVisibleIndexZaciatok + 1
            End If

            ' Any previous sort is dropped, so the grid is sorted ascending only by the column now
            ' at visible index 0, which also receives the focus.
            GridView.ClearSorting()
            GridView.GetVisibleColumn(0).SortOrder = ColumnSortOrder.Ascending
            GridView.FocusedColumn = GridView.GetVisibleColumn(0)

            ' The customer-specific secondary sorts run on the new order, after the primary sort
            ' is set, and only add a second ascending column.
            If ADE.SpolocneAppDataEcoSun.Agua Then
                AguaTriedenieDalsiehoStlpca(GridView.GetVisibleColumn(0), GridView.GetVisibleColumn(1))
            End If

            If ADE.SpolocneAppDataEcoSun.Pelmevex Then
                PelmevexTriedenieDalsiehoStlpca(GridView.GetVisibleColumn(0))
            End If

            GridControl.EndUpdate()
        End Sub

        ''' <summary>
        ''' For issue documents, the PLU number column is replaced by the card group name. This
        ''' assumes the parent document is a tDokladFenrevelShop, because the cast throws otherwise.
        ''' </summary>
        Private Sub AguaVymenaCisloPLUMatSkup(ByRef pDataHladanie1 As String, ByRef pDataHladanie2 As String, ByRef pDataHladanie3 As String, ByRef pDataHladanie4 As String, ByRef pDataHladanie5 As String)
            Dim Doklad As tDoklad = Nothing
            If TypeOf ParentForm Is GridKarta Then
                Doklad = CType(ParentForm, GridKarta).ParentDoklad
            End If
            If Doklad IsNot Nothing Then
                If CType(Doklad, tDokladFenrevelShop).TpohVydaj Then
                    ' Equals is an ordinal, case-sensitive comparison that Option Compare Text
                    ' does not affect, so only the exact spelling "CisloPLU" is replaced.
                    If pDataHladanie1.Equals("CisloPLU") Then
                        pDataHladanie1 = "Katalog.KartaSkupina.Nazov"
                    End If
                    If pDataHladanie2.Equals("CisloPLU") Then
                        pDataHladanie2 = "Katalog.KartaSkupina.Nazov"
                    End If
                    If pDataHladanie3.Equals("CisloPLU") Then
                        pDataHladanie3 = "Katalog.KartaSkupina.Nazov"
                    End If
                    If pDataHladanie4.Equals("CisloPLU") Then
                        pDataHladanie4 = "Katalog.KartaSkupina.Nazov"
                    End If
                    If pDataHladanie5.Equals("CisloPLU") Then
                        pDataHladanie5 = "Katalog.KartaSkupina.Nazov"
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' When card numbers are numeric, each exact "Katalog.Cislo" becomes "Katalog.CisloNum",
        ''' and every other name passes through unchanged. For example, ("Katalog.Cislo", "Nazov")
        ''' becomes ("Katalog.CisloNum", "Nazov").
        ''' </summary>
        Private Sub VymenaCislaKarietNumericke(ByRef pDataHladanie1 As String, ByRef pDataHladanie2 As String, ByRef pDataHladanie3 As String, ByRef pDataHladanie4 As String, ByRef pDataHladanie5 As String)

            If pDataHladanie1.Equals("Katalog.Cislo") Then
                pDataHladanie1 = "Katalog.CisloNum"
            End If
            If pDataHladanie2.Equals("Katalog.Cislo") Then
                pDataHladanie2 = "Katalog.CisloNum"
            End If
            If pDataHladanie3.Equals("Katalog.Cislo") Then
                pDataHladanie3 = "Katalog.CisloNum"
            End If
            If pDataHladanie4.Equals("Katalog.Cislo") Then
                pDataHladanie4 = "Katalog.CisloNum"
            End If
            If pDataHladanie5.Equals("Katalog.Cislo") Then
                pDataHladanie5 = "Katalog.CisloNum"
            End If
        End Sub


        ''' <summary>
        ''' Adds an ascending secondary sort on the second visible column. This happens only for an
        ''' issue document whose first visible column is the card group name. It makes the same
        ''' tDokladFenrevelShop cast as AguaVymenaCisloPLUMatSkup.
        ''' </summary>
        Private Sub AguaTriedenieDalsiehoStlpca(ByVal pStlpec1 As DevExpress.XtraGrid.Columns.GridColumn, ByVal pStlpec2 As DevExpress.XtraGrid.Columns.GridColumn)
            Dim Doklad As tDoklad = Nothing
            ' Both columns must exist. A grid with a single visible column passes Nothing as the
            ' second column and leaves here.
            If pStlpec1 Is Nothing Or pStlpec2 Is Nothing Then Exit Sub

            If TypeOf ParentForm Is GridKarta Then
                Doklad = CType(ParentForm, GridKarta).ParentDoklad
            End If
            If Not Doklad Is Nothing Then
                If CType(Doklad, tDokladFenrevelShop).TpohVydaj Then
                    If pStlpec1.FieldName.Equals("Katalog.KartaSkupina.Nazov") Then pStlpec2.SortOrder = ColumnSortOrder.Ascending
                End If
            End If
        End Sub

        Private Sub PelmevexTriedenieDalsiehoStlpca(ByVal pStlpec1 As DevExpress.XtraGrid.Columns.GridColumn)
            Dim Doklad As tDoklad = Nothing
            If pStlpec1 Is Nothing Then Exit Sub

            If TypeOf ParentForm Is GridKarta Then
                Doklad = CType(ParentForm, GridKarta).ParentDoklad
            End If
            ' This runs when there is a parent document or when the application mode is Pelmevex.
            ' Only the first visible column whose field name contains "Nazov" gets the secondary
            ' sort.
            If Not Doklad Is Nothing Or RezimAplikacia = eAplikaciaTyp.Pelmevex Then
                ' The secondary sort is considered only when the primary column's field name
                ' contains "KatalogoveCislo". Contains is case-sensitive. VisibleColumns is in
                ' on-screen order, so the match nearest the left wins.
                If pStlpec1.FieldName.Contains("KatalogoveCislo") Then
                    For Each ColumnItem As GridColumn In GridView.VisibleColumns
                        If ColumnItem.FieldName.Contains("Nazov") Then
                            ColumnItem.SortOrder = ColumnSortOrder.Ascending
                            Exit For
                        End If
                    Next
                End If
            End If
        End Sub


        ''' <summary>
        ''' Spin editor for the quantity column. It is declared WithEvents so its EditValueChanged
        ''' reaches the handler below. It is configured and registered in InitRucneZadaneMnozstvo.
        ''' </summary>
        Public WithEvents RepositoryCalcEditRucneZadaneMnozstvo As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit

        ''' <summary>
        ''' Has three outcomes. With NeriesRezimRucneZadaneMnozstvo, the quantity column is only
        ''' hidden. With RezimRucneZadaneMnozstvo off, the grid becomes a read-only browser without
        ''' checkbox selection. Otherwise the grid becomes editable, with checkbox selection, a
        ''' quantity editor and an optional unit lookup.
        ''' </summary>
        Public Sub InitRucneZadaneMnozstvo()

            If NeriesRezimRucneZadaneMnozstvo Then
                StlpecRucneZadaneMnozstvo = GridView.Columns("RucneZadaneMnozstvo")
                If StlpecRucneZadaneMnozstvo IsNot Nothing Then
                    StlpecRucneZadaneMnozstvo.Visible = False
                End If
            Else
                If RezimRucneZadaneMnozstvo = False Then
                    GridView.OptionsBehavior.Editable = False

                    NerobSelectedRow = False
                    CheckBoxRowSelect = False
                    SetSelectionStyle()
                    Rezim = ePanelRezim.Prehliadanie
                    If StlpecRucneZadaneMnozstvo IsNot Nothing Then
                        StlpecRucneZadaneMnozstvo.Visible = False
                    End If
                Else
                    StlpecRucneZadaneMnozstvo = GridView.Columns("RucneZadaneMnozstvo")
                    Dim StlpecRucneZadaneMJPV As DevExpress.XtraGrid.Columns.GridColumn = GridView.Columns("RucneZadaneMJPV")
                    ' When the view lacks the column, bGridView.PreverVyrobStlpec supplies one. It
                    ' gets a caption and a high visible index so it appears after the other
                    ' columns.
                    If StlpecRucneZadaneMnozstvo Is Nothing Then
                        StlpecRucneZadaneMnozstvo = CType(GridView, bGridView).PreverVyrobStlpec("RucneZadaneMnozstvo")
                        StlpecRucneZadaneMnozstvo.Caption = "Množstvo"
                        StlpecRucneZadaneMnozstvo.VisibleIndex = 50
                    End If

                    GridControl.BeginUpdate()
                    Rezim = ePanelRezim.Uprava

                    GridView.OptionsBehavior.Editable = True
                    NerobSelectedRow = True
                    CheckBoxRowSelect = True
                    ' The comparison ignores case under Option Compare Text. SetSelectionStyle is
                    ' not run again when the checkbox selector column already leads the grid.
                    If GridView.VisibleColumns(0).FieldName <> "DX$CheckboxSelectorColumn" Then
                        SetSelectionStyle()
                    End If

                    ' The same three-decimal format string serves as both the editor mask and the
                    ' cell display format, so edited and displayed values look alike.
                    Dim Mask As String = SpolFun.NastavFormatCisla(3)

                    ' The editor name comes from the field name with dots replaced by underscores,
                    ' e.g. "RucneZadaneMnozstvo" gives "RICE_RucneZadaneMnozstvo". The cast to
                    ' RepositoryItemTextEdit reaches the Mask settings, which the spin item
                    ' inherits.
                    RepositoryCalcEditRucneZadaneMnozstvo.Name = "RICE_" & (StlpecRucneZadaneMnozstvo.FieldName).Replace(".", "_")
                    RepositoryCalcEditRucneZadaneMnozstvo.Appearance.BackColor = Skin.GetFarbaFocusedControl
                    CType(RepositoryCalcEditRucneZadaneMnozstvo, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = Mask
                    CType(RepositoryCalcEditRucneZadaneMnozstvo, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
                    GridControl.RepositoryItems.Add(RepositoryCalcEditRucneZadaneMnozstvo)

                    StlpecRucneZadaneMnozstvo.Visible = True
                    StlpecRucneZadaneMnozstvo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                    StlpecRucneZadaneMnozstvo.DisplayFormat.FormatString = Mask
                    StlpecRucneZadaneMnozstvo.ColumnEdit = RepositoryCalcEditRucneZadaneMnozstvo
                    StlpecRucneZadaneMnozstvo.OptionsColumn.AllowEdit = True
                    StlpecRucneZadaneMnozstvo.AppearanceHeader.FontStyleDelta = FontStyle.Bold
                    StlpecRucneZadaneMnozstvo.AppearanceCell.FontStyleDelta = FontStyle.Bold

                    ' The unit column is optional. When it exists, its lookup editor shows and
                    ' sorts by the "Nazov" field, and BestFit sizes it before registration.
                    If StlpecRucneZadaneMJPV IsNot Nothing Then
                        RepositoryCalcEditRucneZadaneMJPV.Name = "RICE_" & (StlpecRucneZadaneMJPV.FieldName).Replace(".", "_")
                        RepositoryCalcEditRucneZadaneMJPV.Appearance.BackColor = Skin.GetFarbaFocusedControl
                        Dim LucKkolona As String = "Nazov"
                        Dim firstColumn1 As New DevExpress.XtraEditors.Controls.LookUpColumnInfo(LucKkolona)
                        Me.RepositoryCalcEditRucneZadaneMJPV.Columns.Add(firstColumn1)
                        Me.RepositoryCalcEditRucneZadaneMJPV.DisplayMember = LucKkolona
                        Me.RepositoryCalcEditRucneZadaneMJPV.Columns(LucKkolona).SortOrder = ColumnSortOrder.Ascending
                        Me.RepositoryCalcEditRucneZadaneMJPV.SortColumnIndex = 0
                        Me.RepositoryCalcEditRucneZadaneMJPV.BestFit()
                        GridControl.RepositoryItems.Add(RepositoryCalcEditRucneZadaneMJPV)

                        StlpecRucneZadaneMJPV.Visible = True
                        StlpecRucneZadaneMJPV.ColumnEdit = RepositoryCalcEditRucneZadaneMJPV

                        StlpecRucneZadaneMJPV.OptionsColumn.AllowEdit = True
                        StlpecRucneZadaneMJPV.AppearanceHeader.FontStyleDelta = FontStyle.Bold
                        StlpecRucneZadaneMJPV.AppearanceCell.FontStyleDelta = FontStyle.Bold

                    End If
                    GridControl.EndUpdate()

                    ' After EndUpdate, the quantity column is focused and its editor opened, so a
                    ' value can be typed at once.
                    GridView.FocusedColumn = StlpecRucneZadaneMnozstvo
                    GridView.ShowEditor()

                End If
            End If
        End Sub

        ''' <summary>
        ''' Keeps the quantity cells and VybranyObjectMulti in step with the checkbox selection, but
        ''' only in Uprava mode with a focused object. It ignores selection changes made while
        ''' ColumnFilterChanged reselects rows or while a typed quantity is being applied.
        ''' </summary>
        Private Sub gridView1_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles GridView.SelectionChanged
            If filtrujeSa Then
                Return
            End If

            If PrebiehaZmenaMnozstva Then
                Exit Sub
            End If

            Dim oznacenaKarta As Typ
            If Rezim = ePanelRezim.Uprava Then

                If FocusedObject IsNot Nothing Then

                    Dim Mnozstvo As Decimal

                    ' Selecting a row writes 1, or the card's stock in inventory-with-stock mode,
                    ' into the quantity cell and the multi collection. The card is also remembered
                    ' in selectedRows so the selection survives filtering.
                    If e.Action = CollectionChangeAction.Add Then
                        Mnozstvo = VratJednotkuAleboStavPodlaRezimInventuraSoStavmi(CType(FocusedObject, Typ))
                        GridView.SetRowCellValue(GridView.FocusedRowHandle, StlpecRucneZadaneMnozstvo, Mnozstvo)
                        AktualizujObjectMultiMnozstvo(Mnozstvo, CType(FocusedObject, Typ))

                        ' zozbieranie vybranych riadkov aby sa opakovali pri filtrovani
                        If TypeOf (GridView.GetFocusedRow) Is Typ Then
                            oznacenaKarta = CType(GridView.GetFocusedRow, Typ)
                            selectedRows.Add(oznacenaKarta)
                        End If

                    ElseIf e.Action = CollectionChangeAction.Remove Then
                        ' Unselecting writes 0, which removes the card from the multi collection,
                        ' and forgets it in selectedRows.
                        GridView.SetRowCellValue(GridView.FocusedRowHandle, StlpecRucneZadaneMnozstvo, 0)
                        AktualizujObjectMultiMnozstvo(0, CType(FocusedObject, Typ))
                        If TypeOf (GridView.GetFocusedRow) Is Typ Then
                            oznacenaKarta = CType(GridView.GetFocusedRow, Typ)
                            selectedRows.Remove(oznacenaKarta)
                        End If
                    ElseIf e.Action = CollectionChangeAction.Refresh Then
                        Dim Grid As bGridView = CType(Me.GridView, bGridView)
                        Cursor = Cursors.WaitCursor
                        GridView.BeginUpdate()
                        Try
                            ' ak sa refreshli s myskou tak oznacene sa mozu fitrovat 
                            If GridView.GetSelectedRows().Count > 0 Then
                                For Each i As Integer In GridView.GetSelectedRows()
                                    Mnozstvo = VratJednotkuAleboStavPodlaRezimInventuraSoStavmi(CType(GridView.GetRow(i), Typ))
                                    GridView.SetRowCellValue(i, StlpecRucneZadaneMnozstvo, Mnozstvo)
                                    AktualizujObjectMultiMnozstvo(Mnozstvo, CType(GridView.GetRow(i), Typ))
                                    Me.NastavCaptionVybranyObjectMulti()

                                    ' zozbieranie vybranych riadkov aby sa opakovali pri filtrovani
                                    If TypeOf (GridView.GetRow(i)) Is Typ Then
                                        oznacenaKarta = CType(GridView.GetRow(i), Typ)
                                        If Not selectedRows.Contains(oznacenaKarta) Then selectedRows.Add(oznacenaKarta)
                                    End If

                                Next
                            Else
                                ' When the bulk change leaves nothing selected, the multi
                                ' collection is emptied and the caption returns to "Výber".
                                If VybranyObjectMulti IsNot Nothing Then
                                    VybranyObjectMulti.RemoveAll()
                                    Me.NastavCaptionVybranyObjectMulti()
                                End If
                            End If
                        Catch ex As Exception
                        End Try
                        GridView.EndUpdate()
                        Cursor = Cursors.Default
                    End If

                End If

            End If

        End Sub

        ''' <summary>
        ''' Rebuilds VybranyObjectMulti from selectedRows after the filter changes. filtrujeSa makes
        ''' SelectionChanged ignore the SelectRow calls made here. Only cards still present in the
        ''' filtered view (FindRow &gt;= 0) are added. Filtered-out cards stay in selectedRows, so
        ''' they return when the filter is loosened.
        ''' </summary>
        Public Overrides Sub ColumnFilterChanged()
            filtrujeSa = True

            If VybranyObjectMulti IsNot Nothing Then
                VybranyObjectMulti.RemoveAll()

                For Each xfullyQualifiedName As Typ In selectedRows
                    Dim ri As Integer = GridView.FindRow(xfullyQualifiedName)
                    GridView.SelectRow(ri)
                    If ri < 0 Then Continue For
                    VybranyObjectMulti.Add(xfullyQualifiedName)
                Next

                Me.NastavCaptionVybranyObjectMulti()
            End If
            filtrujeSa = False
        End Sub

        ''' <summary>
        ''' Returns the starting quantity for a newly selected card. It returns 1 unless
        ''' inventory-with-stock mode is on and a card is given, in which case it returns the card's
        ''' Stav. For example, a card with Stav 12 gives 12 in that mode and 1 otherwise.
        ''' </summary>
        Private Function VratJednotkuAleboStavPodlaRezimInventuraSoStavmi(ByVal pKarta As Typ) As Decimal
            If RezimInventuraSoStavmi = False Then
                Return 1
            End If

            If pKarta Is Nothing Then
                Return 1
            End If

            Return pKarta.Stav
        End Function

        Private Sub RepositoryCalcEditRucneZadaneMnozstvo_EditValueChanged(sender As Object, e As EventArgs) Handles RepositoryCalcEditRucneZadaneMnozstvo.EditValueChanged
            AktualizujObjectMultiSelection(sender)
        End Sub

        ''' <summary>
        ''' PrebiehaZmenaMnozstva is raised for the whole method so the SelectRow and UnselectRow
        ''' calls below do not make SelectionChanged overwrite the typed value. Typing 0 unselects
        ''' the row; typing 5 on an unselected row selects it. BeginSelection and EndSelection batch
        ''' the change.
        ''' </summary>
        Private Sub AktualizujObjectMultiSelection(ByVal sender As Object)
            PrebiehaZmenaMnozstva = True
            Dim Karta As Typ = CType(GridView.GetRow(GridView.FocusedRowHandle), Typ)
            ' The quantity is read from the editor's current EditValue, not from the grid cell.
            Dim Mnozstvo As Decimal = Convert.ToDecimal(CType(sender, DevExpress.XtraEditors.SpinEdit).EditValue)

            AktualizujObjectMultiMnozstvo(Mnozstvo, Karta)

            GridView.BeginSelection()

            If Mnozstvo = 0 Then
                If GridView.IsRowSelected(GridView.FocusedRowHandle) Then
                    GridView.UnselectRow(GridView.FocusedRowHandle)
                End If
            Else
                If GridView.IsRowSelected(GridView.FocusedRowHandle) = False Then
                    GridView.SelectRow(GridView.FocusedRowHandle)
                End If
            End If


            GridView.EndSelection()

            PrebiehaZmenaMnozstva = False
        End Sub

        ''' <summary>
        ''' Creates the collection in the card's own Session when none exists or it is not loaded. A
        ''' non-zero value updates the matching entry, or adds the card when no entry equals it.
        ''' Zero removes the card. The caption is refreshed in every case.
        ''' </summary>
        Private Sub AktualizujObjectMultiMnozstvo(ByVal Hodnota As Decimal, ByVal EditRiadokKarta As Typ)
            If VybranyObjectMulti Is Nothing OrElse VybranyObjectMulti.IsLoaded = False Then
                VybranyObjectMulti = New XPCollectionSun(EditRiadokKarta.Session, GetType(Typ), False)
            End If

            Dim RiadokNeJeVOObjekte As Boolean = True

            If Hodnota <> 0 Then
                For Each vCurrentSolution As Typ In VybranyObjectMulti
                    If vCurrentSolution.Equals(EditRiadokKarta) Then
                        vCurrentSolution.RucneZadaneMnozstvo = EditRiadokKarta.RucneZadaneMnozstvo
                        RiadokNeJeVOObjekte = False
                        Exit For
                    End If
                Next
            Else
                VybranyObjectMulti.Remove(EditRiadokKarta)
                RiadokNeJeVOObjekte = False
            End If

            If RiadokNeJeVOObjekte Then VybranyObjectMulti.Add(EditRiadokKarta)

            Me.NastavCaptionVybranyObjectMulti()

        End Sub

        ''' <summary>
        ''' Picks the Slovak plural form from the count. 0 gives "Výber", 1 gives "Pridať 1
        ''' položku", 2 to 4 give e.g. "Pridať 3 položky", and 5 or more give e.g. "Pridať 7
        ''' položiek".
        ''' </summary>
        Private Sub NastavCaptionVybranyObjectMulti()
            If VybranyObjectMulti.Count = 0 Then
                BarButtonItemVyber1.Caption = "Výber"
            ElseIf VybranyObjectMulti.Count = 1 Then
                BarButtonItemVyber1.Caption = "Pridať 1 položku"
            ElseIf VybranyObjectMulti.Count <= 4 Then
                BarButtonItemVyber1.Caption = String.Format("Pridať {0} položky", VybranyObjectMulti.Count)
            Else
                BarButtonItemVyber1.Caption = String.Format("Pridať {0} položiek", VybranyObjectMulti.Count)
            End If
        End Sub

        ''' <summary>
        ''' Finishing a multi-selection goes through the base class's KoniecFormuVyberom.
        ''' </summary>
        Protected Overrides Sub UkonciFormVyberomMulti()
            MyBase.KoniecFormuVyberom()
        End Sub

        ''' <summary>
        ''' Returns -1 when the data source is not an IListServer or no focused-row key was saved.
        ''' Otherwise PoslednaVybrataKarta takes precedence over NacitaneFocusedRowGuid as the
        ''' lookup key. The list index found by key is then converted into a view row handle.
        ''' </summary>
        Private Function VratNacitanyFocusedRowHandle() As Integer
            Dim RowIndex As Integer
            Dim DataSource As DevExpress.Data.IListServer = TryCast(GridControl.MainView.DataSource, DevExpress.Data.IListServer)
            If DataSource Is Nothing Or NacitaneFocusedRowGuid.Equals(Guid.Empty) Then Return -1
            If PoslednaVybrataKarta <> Guid.Empty Then
                RowIndex = DataSource.GetRowIndexByKey(PoslednaVybrataKarta)
            Else
                RowIndex = DataSource.GetRowIndexByKey(NacitaneFocusedRowGuid)
            End If
            Return GridView.GetRowHandle(RowIndex)

        End Function

        ''' <summary>
        ''' Does nothing when no handle can be restored. The grid is force-initialized before the
        ''' handle is set, and MakeRowVisible then scrolls the restored row into view.
        ''' </summary>
        Public Sub ObnovNacitanyFocusedRow()
            Dim FocusedRowHandle = VratNacitanyFocusedRowHandle()
            If FocusedRowHandle = -1 Then Exit Sub
            GridView.GridControl.ForceInitialize()
            GridView.FocusedRowHandle = FocusedRowHandle
            GridView.MakeRowVisible(GridView.FocusedRowHandle)
        End Sub

    End Class
End Namespace
