' Turns an inherited grid of document items into a bulk-edit grid whose editable columns depend on
' RezimHz. InitColumns clears bold styling and swaps the mode's bound columns for new columns on
' the same fields, keeping their old place and width. It then sets captions, numeric or text
' editors and bold emphasis. The document comes from the parent GridHromadZmenaMnozstvo form, and
' in Vydaj_Prijem and CenaBezDPH modes it must be a tDokladFenrevelShop. CustomRowCellEdit later
' unlocks cells by checking nazovEditStlpca. Option Compare Text makes string comparisons
' case-insensitive, so "CenaBezDph" matches "CenaBezDPH".
Option Compare Text

Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace SelneRix.Win.Fenrevel

Public Class uPanelGridHromadZmenaMnozstvo
    Inherits uPanelGrid

    ''' <summary>
    ''' One calc editor item shared by the numeric edit columns; NastavCalcEditStlpec reconfigures
    ''' and renames it each time it is attached, including for price columns.
    ''' </summary>
    Public WithEvents RepositoryCalcEditMnozstvo As New RepositoryItemCalcEdit
    Public WithEvents RepositoryCalcEditCena As New RepositoryItemCalcEdit

    ''' <summary>
    ''' Text editor attached to the note column in Poznamka and CenaBezDPH modes.
    ''' </summary>
    Public WithEvents RepositoryStringEditPoznamka As New RepositoryItemTextEdit

    ''' <summary>
    ''' Set by NastavEditStlpec only for the columns the current mode creates; the others stay
    ''' Nothing, so later steps may touch only the columns of their own mode.
    ''' </summary>
    Private StlpecRucneZadaneMnozstvo As GridColumn
    Private StlpecRucneZadaneCena As GridColumn
    Private StlpecRucneZadanaPoznamka As GridColumn

    ''' <summary>
    ''' Field name of the editable column that CustomRowCellEdit compares against. In Objednat mode
    ''' it ends up holding a caption, so that mode depends on the field names listed in the handler
    ''' instead.
    ''' </summary>
    Private nazovEditStlpca As String

    ''' <summary>
    ''' Read by every step of column setup and by the row handlers, so it must be set before
    ''' InitColumns runs.
    ''' </summary>
    Public RezimHz As eRezimHzPol = eRezimHzPol.Vydaj_Prijem

    ''' <summary>
    ''' Keeps the base view-only switch and additionally sets the inherited NechcemEditEnter flag.
    ''' </summary>
    Public Overrides Sub ZapniLenPrezeranie()
        MyBase.ZapniLenPrezeranie()
        NechcemEditEnter = True
    End Sub

    ''' <summary>
    ''' Must run after NastavEditStlpec, because it writes captions onto the columns that method
    ''' created.
    ''' </summary>
    Private Sub NastavCaptionEditStlpca(ByVal doklad As tDoklad)


        If RezimHz = eRezimHzPol.TagNum1 Then
            StlpecRucneZadaneMnozstvo.Caption = "Chýba"

        ElseIf RezimHz = eRezimHzPol.Poznamka Then
            StlpecRucneZadaneMnozstvo.Caption = "Poznámka"

        ElseIf RezimHz = eRezimHzPol.CenaBezDPH Then
            StlpecRucneZadaneCena.Caption = "Cena bez DPH"
            StlpecRucneZadanaPoznamka.Caption = "Poznámka"

        ElseIf (RezimHz = eRezimHzPol.CenaBezDPH Or RezimHz = eRezimHzPol.Vydaj_Prijem) Then
            ' DirectCast throws InvalidCastException unless the document is a tDokladFenrevelShop.
            Select Case DirectCast(doklad, tDokladFenrevelShop).Tpoh

                ' Only Vydaj_Prijem mode gets here, because CenaBezDPH is taken by the branch
                ' above. A Tpoh that is not listed keeps the "Vydaj" or "Prijem" caption that
                ' DajNovyStlpec gave it.
                Case eTpoh.PouzitDodanyTovar, eTpoh.PouzitDodanyTovarRychlyPrijem,
               eTpoh.ReklamaciaRucneDodaneOdoslanie

                    StlpecRucneZadaneMnozstvo.Caption = "Množstvo"

                Case eTpoh.InventurnaKontrola

                    StlpecRucneZadaneMnozstvo.Caption = "Nájdené"

                Case eTpoh.ObjednavateMnozstvoPrijem, eTpoh.ObjednavateMnozstvoVydaj
                    StlpecRucneZadaneMnozstvo.Caption = "Objednané"


                Case eTpoh.PrijatiePraznychSchranok, eTpoh.OdoslanieNaPrecistenie,
                     eTpoh.OdoslanieNaPrekategorizovanie, eTpoh.OdoslanieNaOprav,
                     eTpoh.OdoslanieNaReklamaciu

                    StlpecRucneZadaneMnozstvo.Caption = "Výdaj"


                Case eTpoh.VrateniePraznychSchranok, eTpoh.VratenePrecistene,
                     eTpoh.VratenePrekategorizovane, eTpoh.VrateniePoOprave

                    StlpecRucneZadaneMnozstvo.Caption = "Príjem"


            End Select
        ElseIf RezimHz = eRezimHzPol.Objednat Then
            StlpecRucneZadaneMnozstvo.Caption = "Množstvo objednať"
            StlpecRucneZadaneCena.Caption = "Cena bez DPH nákupná"
        End If


    End Sub

    ''' <summary>
    ''' Replaces each bound column that the mode edits with a fresh column on the same field, at the
    ''' old position and width. index and sirka start at 0 and 75, and Objednat keeps those values
    ''' because it appends its columns at the end.
    ''' </summary>
    Private Sub NastavEditStlpec(ByVal doklad As tDoklad)

        Dim index As Integer = 0
        Dim sirka As Integer = 75

        If RezimHz = eRezimHzPol.TagNum1 Then
            nazovEditStlpca = "TagNum1"
            ' ResetStlpcov has already removed the TagNum1 column, so this lookup normally falls
            ' back to index 1 and width 75, which puts the new column first.
            DajIndexSirku(index, sirka, "TagNum1")

            'pridam po stlpec tagnum1 novy
            GridView.Columns.Remove(GridView.Columns.Item("TagNum1"))
            StlpecRucneZadaneMnozstvo = DajNovyStlpec("Chýba", index, sirka)
            GridView.Columns.Add(StlpecRucneZadaneMnozstvo)

        ElseIf RezimHz = eRezimHzPol.Poznamka Then

            nazovEditStlpca = "PoznamkaText"
            DajIndexSirku(index, sirka, "PoznamkaText")

            'pridam po stlpec poznamka_text novy
            GridView.Columns.Remove(GridView.Columns.Item("PoznamkaText"))
            StlpecRucneZadaneMnozstvo = DajNovyStlpec("Poznámka", index, sirka)
            GridView.Columns.Add(StlpecRucneZadaneMnozstvo)

        ElseIf RezimHz = eRezimHzPol.CenaBezDPH Then

            'pridam po stlpec poznamka_text novy
            DajIndexSirku(index, sirka, "PoznamkaText")

            GridView.Columns.Remove(GridView.Columns.Item("PoznamkaText"))
            StlpecRucneZadanaPoznamka = DajNovyStlpec("Poznámka", index, sirka)
            GridView.Columns.Add(StlpecRucneZadanaPoznamka)


            ' The note column is swapped first; index and sirka are then overwritten by the
            ' CenaBezDph lookup for the price column.
            nazovEditStlpca = "CenaBezDph"
            DajIndexSirku(index, sirka, "CenaBezDph")

            GridView.Columns.Remove(GridView.Columns.Item("CenaBezDph"))
            StlpecRucneZadaneCena = DajNovyStlpec("Cena bez DPH", index, sirka)
            GridView.Columns.Add(StlpecRucneZadaneCena)


        ElseIf RezimHz = eRezimHzPol.Objednat Then

            GridView.Columns.Remove(GridView.Columns.Item("MnozstvoObjednat"))
            GridView.Columns.Remove(GridView.Columns.Item("CenaBezDPHNakupna"))

            nazovEditStlpca = "Množstvo objednať"
            StlpecRucneZadaneMnozstvo = DajNovyStlpec(nazovEditStlpca, index, sirka)
            GridView.Columns.Add(StlpecRucneZadaneMnozstvo)

            nazovEditStlpca = "Cena bez DPH nákupná"
            StlpecRucneZadaneCena = DajNovyStlpec(nazovEditStlpca, index, sirka)
            GridView.Columns.Add(StlpecRucneZadaneCena)

        End If


        ' CenaBezDPH mode also lands here, so its nazovEditStlpca is overwritten with Vydaj or
        ' Prijem and it gets a quantity column as well.
        If RezimHz = eRezimHzPol.CenaBezDPH Or RezimHz = eRezimHzPol.Vydaj_Prijem Then

            Dim index_Prijem As Integer
            Dim sirka_Prijem As Integer

            ' Both positions are read while both columns still exist, before either one is
            ' removed.
            DajIndexSirku(index, sirka, "Vydaj")

            DajIndexSirku(index_Prijem, sirka_Prijem, "Prijem")

            Dim Stlpec_Vydaj = GridView.Columns("Vydaj")
            Dim Stlpec_Prijem = GridView.Columns("Prijem")

            GridView.Columns.Remove(GridView.Columns.Item("Vydaj"))
            GridView.Columns.Remove(GridView.Columns.Item("Prijem"))

            ' Only the column for the document's direction comes back as editable, and the other
            ' of Vydaj and Prijem stays removed. If neither flag is set, neither column returns.
            If DirectCast(doklad, tDokladFenrevelShop).TpohVydaj Then
                nazovEditStlpca = "Vydaj"
                StlpecRucneZadaneMnozstvo = DajNovyStlpec(nazovEditStlpca, index, sirka)
                GridView.Columns.Add(StlpecRucneZadaneMnozstvo)

            ElseIf DirectCast(doklad, tDokladFenrevelShop).TpohPrijem Then
                nazovEditStlpca = "Prijem"
                StlpecRucneZadaneMnozstvo = DajNovyStlpec(nazovEditStlpca, index_Prijem, sirka_Prijem)
                GridView.Columns.Add(StlpecRucneZadaneMnozstvo)

            End If


        End If

    End Sub

    ''' <summary>
    ''' Returns through the ByRef arguments the visible index and width of the column bound to pole.
    ''' When no such column exists it returns 1 and 75, which DajNovyStlpec turns into visible index
    ''' 0.
    ''' </summary>
    Private Sub DajIndexSirku(ByRef index As Integer, ByRef Width As Integer, ByVal pole As String)

        index = If(GridView.Columns.Item(pole) Is Nothing, 1, GridView.Columns.Item(pole).VisibleIndex)
        Width = If(GridView.Columns.Item(pole) Is Nothing, 75, GridView.Columns.Item(pole).Width)

    End Sub


    ''' <summary>
    ''' Builds a detached column whose field is chosen from its caption; a caption that is not
    ''' listed leaves the field name empty. "Vydaj" and "Prijem" serve as both caption and field.
    ''' </summary>
    Private Function DajNovyStlpec(ByVal nazovStlpca As String, ByVal index As Integer, ByVal width As Integer) As GridColumn

        Dim stlpec As New GridColumn()

        Dim nazovpola As String = ""
        Select Case nazovStlpca
            Case "Vydaj"
                nazovpola = "Vydaj"
            Case "Prijem"
                nazovpola = "Prijem"
            Case "Chýba"
                nazovpola = "TagNum1"
            Case "Poznámka"
                nazovpola = "PoznamkaText"
            Case "Cena bez DPH"
                nazovpola = "CenaBezDph"
            Case "Množstvo objednať"
                nazovpola = "MnozstvoObjednat"
            Case "Cena bez DPH nákupná"
                nazovpola = "CenaBezDPHNakupna"
        End Select


        stlpec.FieldName = nazovpola
        stlpec.Caption = nazovStlpca
        ' Objednat appends after all current columns. Other modes place the column one before the
        ' old index: an old index of 4 gives 3, while 0, 1 or a hidden column's -1 all give 0.
        If RezimHz = eRezimHzPol.Objednat Then
            stlpec.VisibleIndex = GridView.Columns.Count
        Else
            stlpec.VisibleIndex = If(index <= 0, 0, index - 1)
        End If

        stlpec.Width = width


        Return stlpec
    End Function

    ''' <summary>
    ''' Fails unless the panel sits on a GridHromadZmenaMnozstvo form, because of the ParentForm
    ''' casts. The order of reset, create, caption and editors matters, since captions and editors
    ''' need the new columns.
    ''' </summary>
    Public Sub InitColumns()


        If Systemove.IsDesignMode Then Return

        GridView.OptionsBehavior.Editable = True
        GridView.OptionsBehavior.ReadOnly = False

        ResetStlpcov()

        NastavEditStlpec(CType(Me.ParentForm, GridHromadZmenaMnozstvo).dokladPoloziek)

        NastavCaptionEditStlpca(CType(Me.ParentForm, GridHromadZmenaMnozstvo).dokladPoloziek)

        'nastavenie formatu
        Dim decPlacesCena As Integer = 2
        ' Two-decimal format string, used both as the display format and as the edit mask.
        Dim myFormatPola As String = SpolFun.NastavFormatCisla(decPlacesCena)

        If RezimHz = eRezimHzPol.Objednat Then
            NastavCalcEditStlpec(myFormatPola, StlpecRucneZadaneMnozstvo, RepositoryCalcEditMnozstvo)
            ' Both Objednat columns share RepositoryCalcEditMnozstvo, and the second call renames
            ' it after the price field.
            NastavCalcEditStlpec(myFormatPola, StlpecRucneZadaneCena, RepositoryCalcEditMnozstvo)

            NastavFormatStlpca(StlpecRucneZadaneCena)
            NastavFormatStlpca(StlpecRucneZadaneMnozstvo)

            GridControl.Refresh()

        Else

            ' Guards modes where no quantity column was created, such as Vydaj_Prijem with neither
            ' direction flag set.
            If StlpecRucneZadaneMnozstvo IsNot Nothing Then

                If RezimHz = eRezimHzPol.Poznamka Then

                    ' Poznamka mode stores the note column in StlpecRucneZadaneMnozstvo, so here
                    ' it gets the text editor instead of the calc editor.
                    StlpecRucneZadaneMnozstvo.DisplayFormat.FormatType = FormatType.Custom

                    GridControl.RepositoryItems.Add(RepositoryStringEditPoznamka)
                    StlpecRucneZadaneMnozstvo.ColumnEdit = RepositoryStringEditPoznamka
                Else
                    NastavCalcEditStlpec(myFormatPola, StlpecRucneZadaneMnozstvo, RepositoryCalcEditMnozstvo)
                End If

                If RezimHz = eRezimHzPol.CenaBezDPH Then

                    StlpecRucneZadanaPoznamka.DisplayFormat.FormatType = FormatType.Custom

                    GridControl.RepositoryItems.Add(RepositoryStringEditPoznamka)
                    StlpecRucneZadanaPoznamka.ColumnEdit = RepositoryStringEditPoznamka

                    NastavFormatStlpca(StlpecRucneZadanaPoznamka)

                    NastavCalcEditStlpec(myFormatPola, StlpecRucneZadaneCena, RepositoryCalcEditMnozstvo)

                    NastavFormatStlpca(StlpecRucneZadaneCena)
                End If

                NastavFormatStlpca(StlpecRucneZadaneMnozstvo)

            End If


            GridControl.Refresh()

        End If

        'zapnem stlpce
        GridView.OptionsBehavior.Editable = True
        ' Re-applied because CustomRowCellEdit switches the whole view to read-only whenever it
        ' runs while nazovEditStlpca is still Nothing.
        GridView.OptionsBehavior.ReadOnly = False
    End Sub

    ''' <summary>
    ''' Makes an edit column bold in its header and cells and blocks hiding it. It also locks the
    ''' column; CustomRowCellEdit switches AllowEdit back on per cell.
    ''' </summary>
    Private Sub NastavFormatStlpca(ByVal stlpecRucneZadane As GridColumn)

        stlpecRucneZadane.OptionsColumn.AllowEdit = False
        stlpecRucneZadane.OptionsColumn.AllowShowHide = False

        stlpecRucneZadane.AppearanceHeader.FontStyleDelta = FontStyle.Bold
        stlpecRucneZadane.AppearanceCell.FontStyleDelta = FontStyle.Bold

        stlpecRucneZadane.AppearanceHeader.Options.UseFont = True
        stlpecRucneZadane.AppearanceCell.Options.UseFont = True

    End Sub

    ''' <summary>
    ''' Gives the column a numeric display format and attaches the calc editor with its buttons
    ''' cleared and the same mask. The editor is named from the field with dots turned into
    ''' underscores, so field CenaBezDph gives "RICE_CenaBezDph".
    ''' </summary>
    Private Sub NastavCalcEditStlpec(ByVal formatPola As String, ByVal stlpecRucneZadane As GridColumn, ByVal RepositoryCalcEdit As RepositoryItemCalcEdit)

        stlpecRucneZadane.DisplayFormat.FormatType = FormatType.Numeric
        stlpecRucneZadane.DisplayFormat.FormatString = formatPola

        RepositoryCalcEdit.Buttons.Clear()
        RepositoryCalcEdit.Name = "RICE_" & stlpecRucneZadane.FieldName.Replace(".", "_")
        RepositoryCalcEdit.Appearance.BackColor = Skin.GetFarbaFocusedControl()
        RepositoryCalcEdit.EditMask = formatPola
        GridControl.RepositoryItems.Add(RepositoryCalcEdit)

        stlpecRucneZadane.ColumnEdit = RepositoryCalcEdit

    End Sub

    ''' <summary>
    ''' Drops the TagNum1 column, then resets every column to regular font so that bold emphasis
    ''' from an earlier InitColumns call is cleared.
    ''' </summary>
    Private Sub ResetStlpcov()
        ' najprv sa zbavujem edit stlpcov
        GridView.Columns.Remove(GridView.Columns.Item("TagNum1"))

        For Each stlpec As GridColumn In GridView.Columns
            stlpec.AppearanceHeader.FontStyleDelta = FontStyle.Regular
            stlpec.AppearanceCell.FontStyleDelta = FontStyle.Regular

            stlpec.AppearanceHeader.Options.UseFont = True
            stlpec.AppearanceCell.Options.UseFont = True
        Next
    End Sub

    ''' <summary>
    ''' Runs as the grid picks an editor for a cell and sets that column's options. Columns matching
    ''' nazovEditStlpca, or the fixed field pairs of Objednat and CenaBezDPH modes, become editable
    ''' without incremental search; all others are locked and searchable.
    ''' </summary>
    Private Sub GridView_CustomRowCellEdit(sender As Object, e As CustomRowCellEditEventArgs) Handles GridView.CustomRowCellEdit
        'zapnutie/vypnutie editu podla toho aky model dokumentu sme si nastavili
        If nazovEditStlpca IsNot Nothing Then

            If e.Column.FieldName = nazovEditStlpca Or
                   (RezimHz = eRezimHzPol.Objednat And (e.Column.FieldName = "CenaBezDPHNakupna" Or e.Column.FieldName = "MnozstvoObjednat")) Or
                   (RezimHz = eRezimHzPol.CenaBezDPH And (e.Column.FieldName = "CenaBezDph" Or e.Column.FieldName = "PoznamkaText")) Then
                e.Column.OptionsColumn.AllowIncrementalSearch = False

                e.Column.OptionsColumn.AllowEdit = True
                e.Column.OptionsColumn.ReadOnly = False
                If e.Column.ColumnEdit IsNot Nothing Then
                    e.Column.ColumnEdit.Appearance.Options.UseBackColor = AplikaciaBase.PouzitFarbuAktivnyPrvok
                End If
            Else

                e.Column.OptionsColumn.AllowEdit = False
                e.Column.OptionsColumn.AllowIncrementalSearch = True

            End If
        Else
            ' With no edit column chosen, the whole view becomes read-only until InitColumns turns
            ' editing back on.
            GridView.OptionsBehavior.Editable = False
            GridView.OptionsBehavior.ReadOnly = True

        End If

    End Sub

    ''' <summary>
    ''' Objednat mode is skipped entirely. Rows with discounts get red text, and in TagNum1 mode a
    ''' row with TagNum1 above 0 takes its assigned catalog entry's color as BackColor2, unless that
    ''' is the all-zero ARGB color.
    ''' </summary>
    Private Sub GridView_RowStyle(sender As Object, e As RowStyleEventArgs) Handles GridView.RowStyle

        If RezimHz = eRezimHzPol.Objednat Then Exit Sub

        Dim view As bGridView = TryCast(sender, bGridView)
        ' Negative handles are not data rows, so there is no tPol to read.
        If e.RowHandle < 0 Then Exit Sub

        If CType(view.GetRow(e.RowHandle), tPol).MaZlavy Then
            e.Appearance.ForeColor = Color.Red
        End If

        If RezimHz = eRezimHzPol.TagNum1 Then

            Dim pol As tPol = view.GetRow(e.RowHandle)

            If pol.TagNum1 > 0 Then
                If pol.Katalog.Priradeny IsNot Nothing Then
                    If pol.Katalog.Priradeny.Farba <> Color.FromArgb(0, 0, 0, 0) Then
                        e.Appearance.BackColor2 = pol.Katalog.Priradeny.Farba
                    End If
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Only an editor opened in the Vydaj column is refreshed once shown; editors in other columns
    ''' are left alone.
    ''' </summary>
    Private Sub GridView_ShownEditor(sender As Object, e As EventArgs) Handles GridView.ShownEditor

        If GridView.FocusedColumn.FieldName = "Vydaj" Then

            If GridView.ActiveEditor IsNot Nothing Then
                GridView.ActiveEditor.Refresh()
            End If

        End If


    End Sub

End Class

End Namespace
