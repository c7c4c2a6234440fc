' Exports the grid panel's view to an Excel file, removes or edits columns, and fits column
' editors with images, enum image combos or an editable numeric editor. ExportDoExcelu picks the
' extension from Systemove.ExcelVerzia, gets the target path from DajCestuKSuboru, and temporarily
' changes selection and filter. It then exports, logs, restores the filter and opens the file. The
' methods share GridView, GridControl.RepositoryItems and ColumnImageList, so editors and images
' added here stay registered on the control. The three format-condition lookups at the end scan
' GridView.FormatConditions by expression text.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.Globalization

Partial Public Class uPanelGrid
    Inherits bPanelData

    ''' <summary>
    ''' With no report folder set for the user, the name goes through SpolFun.GetFileName with an
    ''' *.xlsx filter and the resource text. Otherwise it is appended to the folder, with
    ''' Retazce.AddBs placed between them. A returned empty string makes ExportDoExcelu skip the
    ''' export.
    ''' </summary>
    Private Function DajCestuKSuboru(ByVal lFileName As String) As String
        Dim lcestaKUlozisku As String = oAplikaciaData.NastaveniaFw.Uzivatel.DajCestuPreZostavy()
        If String.IsNullOrEmpty(lcestaKUlozisku) Then
            lFileName = SpolFun.GetFileName(lFileName, "*.xlsx", My.Resources.XLS_dokument_xls_xls_XLSX_doku, Retazce.AddBs(lcestaKUlozisku))
        Else
            lFileName = Retazce.AddBs(lcestaKUlozisku) & lFileName
        End If
        Return lFileName
    End Function


    ''' <summary>
    ''' Subclasses override this to change the base file name. The default asks TlacUni for the name
    ''' of the panel's parent, and the caller appends the extension and optional timestamp.
    ''' </summary>
    Protected Overridable Function DajNazovPreExportDoExcelu() As String
        Return TlacUni.DajNazovRodicaPanelu(Me)
    End Function

    ''' <summary>
    ''' The order is: build the file name, free or replace an existing file, set print options,
    ''' narrow rows by mode, export, log, undo the row changes, then open the file. The filter and
    ''' temporary selection must be undone before the file is opened, because opening can block on a
    ''' modal form.
    ''' </summary>
    Public Sub ExportDoExcelu(ByVal CoeAkeZaznamyGridu As eAkeZaznamyGridu)
        Dim lverziaExcel As Integer

        Dim lPripona As String = ".xlsx"
        lverziaExcel = Systemove.ExcelVerzia

        ' Version 11 gives ".xls", while 12 and above or 0 give ".xlsx"; 0 also decides at the end
        ' whether the in-app FormExcel viewer is used.
        If lverziaExcel < 12 AndAlso lverziaExcel <> 0 Then
            lPripona = ".xls"
        End If
        Dim lFileName As String = DajNazovPreExportDoExcelu() & lPripona
        ' The name is corrected before the folder is added, so only the file part is adjusted and
        ' path separators are left alone.
        lFileName = Retazce.KorektnyNazovSuboru(lFileName)

        lFileName = DajCestuKSuboru(lFileName)

        Dim lNewFileInfo As New System.IO.FileInfo(lFileName)
        ' An existing file is deleted so the export starts fresh. If deletion throws, a name with
        ' "_" and a yyMMddHHmmssffff stamp is built instead, and that new name is not checked for
        ' existence.
        If lNewFileInfo.Exists Then
            Try
                lNewFileInfo.Delete()
            Catch ex As Exception
                lFileName = DajNazovPreExportDoExcelu() & "_" & Now.ToString("yyMMddHHmmssffff") & lPripona
                lFileName = Retazce.KorektnyNazovSuboru(lFileName)
                lFileName = DajCestuKSuboru(lFileName)
            End Try
        End If

        If String.IsNullOrEmpty(lFileName) = False Then
            ' Groups are expanded here and in the print options so rows hidden inside collapsed
            ' groups are exported too.
            GridView.ExpandAllGroups()

            With GridView.OptionsPrint
                .PrintHeader = True
                .EnableAppearanceEvenRow = False
                .EnableAppearanceOddRow = False
                .ExpandAllDetails = True
                .AutoWidth = False
                .ExpandAllGroups = True
                .PrintFooter = False
                .PrintGroupFooter = False
                .PrintHorzLines = False
                ' The option is reset to False on each call, so the True set for the selected-rows
                ' mode does not carry over into later exports.
                .PrintSelectedRowsOnly = False
                .PrintVertLines = False
                .UsePrintStyles = True

                .ShowPrintExportProgress = True
                .AllowCancelPrintExport = True
            End With

            ' The current filter is kept so the marker filters added below can be replaced by it
            ' again after the export.
            Dim lFilter As CriteriaOperator = Me.GridView.ActiveFilterCriteria

            Dim lAddSelectedRows As Boolean = False
            ' Ziadne leaves rows as they are. The selected-rows mode selects the focused row when
            ' nothing is selected and remembers that, so only that row is unselected afterwards.
            If CoeAkeZaznamyGridu = eAkeZaznamyGridu.Ziadne Then
            ElseIf CoeAkeZaznamyGridu = eAkeZaznamyGridu.OznaceneZaznamyAleboAktualnyZaznam Then
                If GridView.SelectedRowsCount = 0 Then
                    GridView.SelectRow(GridView.FocusedRowHandle)
                    lAddSelectedRows = True
                End If
                GridView.OptionsPrint.PrintSelectedRowsOnly = True
            ElseIf CoeAkeZaznamyGridu = eAkeZaznamyGridu.SpolocnaZnackaX Then
                ' The marker modes combine the user's existing filter with an extra condition
                ' instead of replacing it: OznacX must equal "X", or OznacVx must contain the
                ' current user ID followed by ";".
                GridView.ActiveFilterCriteria = CriteriaOperator.And(lFilter, CriteriaOperator.Parse("OznacX=?", "X"))
            ElseIf CoeAkeZaznamyGridu = eAkeZaznamyGridu.VlastnaZnackaX Then
                Dim ls As String = "Contains([OznacVx], ?)"
                GridView.ActiveFilterCriteria = CriteriaOperator.And(lFilter, CriteriaOperator.Parse(ls, AplikaciaData.IDAktUzivatel & ";"))
            End If


            ' This repeats the version test used for the extension, so the export format matches
            ' the file name.
            If Systemove.ExcelVerzia >= 12 Or Systemove.ExcelVerzia = 0 Then
                Dim xlsex As New XlsxExportOptionsEx
                xlsex.TextExportMode = TextExportMode.Value
                xlsex.ShowGridLines = True
                xlsex.ExportHyperlinks = False
                xlsex.AllowConditionalFormatting = DevExpress.Utils.DefaultBoolean.True
                xlsex.ShowGroupSummaries = DevExpress.Utils.DefaultBoolean.True
                xlsex.ShowTotalSummaries = DevExpress.Utils.DefaultBoolean.True
                xlsex.DocumentCulture = CultureInfo.CurrentCulture

                ' The export is retried once without conditional formatting, and only when the
                ' exception message is exactly that text; the user is told first, and any other
                ' error is rethrown unchanged.
                Try
                    GridView.ExportToXlsx(lFileName, xlsex)
                Catch ex As Exception

                    If ex.Message = "Input string was not in a correct format." Then
                        Info.Zakaz("Exportované údaje obsahujú podmienené formátovanie na vypočítaných stĺpoch, ktoré nie je možné korektne previsť do Excelu",
                                   "Údaje budú vyexportované bez podmieneného formátovania.")
                        xlsex.AllowConditionalFormatting = DevExpress.Utils.DefaultBoolean.False
                        GridView.ExportToXlsx(lFileName, xlsex)
                    Else
                        Throw
                    End If
                End Try

            Else
                Dim xlsex2 As New XlsExportOptionsEx
                xlsex2.TextExportMode = TextExportMode.Value
                xlsex2.ShowGridLines = True
                xlsex2.ExportHyperlinks = False
                xlsex2.AllowConditionalFormatting = DevExpress.Utils.DefaultBoolean.False

                ' The older format is exported in Value text mode through a fresh XlsExportOptions
                ' object.
                GridView.ExportToXls(lFileName, New XlsExportOptions(TextExportMode.Value, True, False))
            End If


            ' Each visible column caption is followed by a CRLF, giving the log entry a list of
            ' exported columns.
            Dim lXY As String = ""
            For Each lcol As GridColumn In GridView.VisibleColumns
                lXY = lXY & lcol.Caption & vbCrLf
            Next

            ' DataRowCount is read while the export filter is still active, so the logged count
            ' reflects the narrowed rows.
            DataSpolFun.ZapisLog(oAplikaciaData, "Export", ObjectType?.Name, $"Export do Excelu ({GridView.DataRowCount.ToString()} záznamov)", lXY)

            If lAddSelectedRows = True Then
                GridView.UnselectRow(GridView.FocusedRowHandle)
            End If

            ' Restoring the saved filter removes the marker condition; in the other modes this
            ' assignment leaves the filter unchanged.
            GridView.ActiveFilterCriteria = lFilter

            ' Version 0 shows the file in a modal FormExcel, which is disposed after closing; any
            ' other version hands the path to Process.Start to open with the associated program.
            If lverziaExcel = 0 Then
                Dim lformExcel As New FormExcel(oAplikaciaWin)
                lformExcel.OpenXlsFile(lFileName)
                lformExcel.Text = lFileName
                lformExcel.ShowDialog()
                lformExcel.Dispose()
            Else
                Process.Start(lFileName)
            End If
        End If

    End Sub


#Region "Nastavenie stlpca"

    ''' <summary>
    ''' When NoveStlpce is False, a modal ParametreStlpca form edits the column. Otherwise the
    ''' column goes to oStlpceHelper, and nothing happens when that helper is missing.
    ''' </summary>
    Private Sub ParametreStlpca(lgridColumn As GridColumn)
        If oAplikaciaData.SpolocneAppData.NoveStlpce = False Then
            Dim loform As New ParametreStlpca(oAplikaciaWin, Me, lgridColumn)
            loform.ShowDialog()
            loform.Dispose()
        Else
            If oStlpceHelper IsNot Nothing Then
                oStlpceHelper.OpravaZaznamuGTitlePG(lgridColumn)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Removes the given column and, after a confirmation, every other column bound to the same
    ''' FieldName. For example, with three columns on one field, one is removed first, the loop
    ''' removes two and reports 2. With AjzTabulkStlpcov the stored column records for the field are
    ''' deleted as well.
    ''' </summary>
    Private Sub VymazStlpce(lGridView As GridView, lgridColumn As GridColumn, AjzTabulkStlpcov As Boolean)
        If lgridColumn IsNot Nothing Then
            Dim lfieldName As String = lgridColumn.FieldName
            lGridView.Columns.Remove(lgridColumn)
            Dim ngridColumn As GridColumn = Nothing
            ' The lookup by field name is repeated after removal to find another column bound to
            ' the same field.
            ngridColumn = lGridView.Columns(lfieldName)
            If ngridColumn IsNot Nothing Then
                If Info.Yn(My.Resources.Odstrániť_aj_ostatné_stĺpce_pr & lfieldName) Then
                    Dim lcount As Integer = 0
                    ' The loop removes one column per pass and ends when the lookup by field name
                    ' returns Nothing.
                    Do
                        If ngridColumn Is Nothing Then
                            Exit Do
                        End If
                        lcount = lcount + 1
                        lGridView.Columns.Remove(ngridColumn)
                        ngridColumn = lGridView.Columns(lfieldName)
                    Loop
                    If lcount > 0 Then
                        Info.Oznam(My.Resources.Odstránených & lcount.ToString() & My.Resources._stĺpcov_poľa & lfieldName)
                    End If
                End If
            End If

            If AjzTabulkStlpcov Then
                Dim loType As Type = Me.ObjectType
                ' The object type's ToString is the key the stored column records use for their
                ' table, and the Boolean result is ignored here.
                NajdiVzoznameStlpcov(loType, lfieldName)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Loads tStlpec records whose ZoznamStlpcov.Tabulka equals the type string and whose Stlpec
    ''' equals the field name, deletes them, and commits in its own unit of work. Records are copied
    ''' into a list first so deleting does not change the collection being enumerated. The commit
    ''' runs only when something matched, and True is returned even when nothing did.
    ''' </summary>
    Private Function NajdiVzoznameStlpcov(TypNacitavanehoObjektu As Type, lnazovFieldu As String) As Boolean
        Using luowStlp As New UnitOfWorkSun(oAplikaciaData)
            Dim lColl As New XPCollectionSun(Of tStlpec)(luowStlp, CriteriaOperator.Parse("[ZoznamStlpcov.Tabulka] = ?  and Stlpec=?", TypNacitavanehoObjektu.ToString, lnazovFieldu))
            If lColl IsNot Nothing Then
                If lColl.Count > 0 Then
                    Dim lList As New List(Of tStlpec)
                    For Each lStlpec As tStlpec In lColl
                        lList.Add(lStlpec)
                    Next
                    For Each lZmazStlpec As tStlpec In lList
                        lZmazStlpec.Delete()
                    Next
                    luowStlp.CommitChanges()
                End If
                Return True
            Else
                Return False
            End If
        End Using
    End Function
#End Region



    ''' <summary>
    ''' Works only for an existing column and when VypniObrazkyNaStlpcoch is False. The image list
    ''' is created on first use and given to the view only if it has none, and each call appends the
    ''' picture and points the header at the last index. A CheckEdit repository item shows the two
    ''' bitmaps as checked and unchecked states. The caption becomes a space so the header shows
    ''' just the image.
    ''' </summary>
    Public Sub AddChceckBoxPictureInColumn(ByVal lFieldName As String,
                                           ByVal paper_Clippng As System.Drawing.Bitmap,
                                           ByVal none_clippng As System.Drawing.Bitmap)
        Dim StlpecJeNastaveny As GridColumn = Nothing

        StlpecJeNastaveny = GridView.Columns(lFieldName)

        If StlpecJeNastaveny IsNot Nothing Then
            If VypniObrazkyNaStlpcoch = False Then
                If ColumnImageList Is Nothing Then ColumnImageList = New ImageList
                If GridView.Images Is Nothing Then GridView.Images = ColumnImageList

                ColumnImageList.Images.Add(paper_Clippng)
                StlpecJeNastaveny.ImageIndex = ColumnImageList.Images.Count - 1

                Dim lRepositoryCheckEdit As RepositoryItemCheckEdit
                lRepositoryCheckEdit = TryCast(GridControl.RepositoryItems.Add("CheckEdit"), RepositoryItemCheckEdit)

                lRepositoryCheckEdit.PictureChecked = paper_Clippng
                lRepositoryCheckEdit.PictureUnchecked = none_clippng
                lRepositoryCheckEdit.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
                StlpecJeNastaveny.Caption = " "
                StlpecJeNastaveny.ColumnEdit = lRepositoryCheckEdit
            End If
        End If
    End Sub


    ''' <summary>
    ''' When the column exists, a LookUpEdit repository item is created by name on the grid control
    ''' and gets the picture as its context image, an empty NullText and the standard text edit
    ''' style. That new editor then replaces the column's editor.
    ''' </summary>
    Public Sub AddPicturesInColumnLookUpEdit(ByVal lFieldName As String,
                                             ByVal lValue As String,
                                             ByVal PriorityImage As System.Drawing.Bitmap)
        Dim StlpecJeNastaveny As GridColumn = Nothing

        StlpecJeNastaveny = GridView.Columns(lFieldName)

        If StlpecJeNastaveny IsNot Nothing Then

            Dim lRepositoryLookUpedit As RepositoryItemLookUpEdit
            If StlpecJeNastaveny.ColumnEdit IsNot Nothing AndAlso
                    TypeOf StlpecJeNastaveny.ColumnEdit Is RepositoryItemLookUpEdit Then
                lRepositoryLookUpedit = CType(StlpecJeNastaveny.ColumnEdit, RepositoryItemLookUpEdit)
            Else
                lRepositoryLookUpedit = New RepositoryItemLookUpEdit
            End If

            lRepositoryLookUpedit = TryCast(GridControl.RepositoryItems.Add("LookUpEdit"), RepositoryItemLookUpEdit)
            lRepositoryLookUpedit.ContextImageOptions.Image = PriorityImage
            lRepositoryLookUpedit.NullText = ""
            lRepositoryLookUpedit.TextEditStyle = TextEditStyles.Standard
            StlpecJeNastaveny.ColumnEdit = lRepositoryLookUpedit

        End If
    End Sub

    ''' <summary>
    ''' An image combo already on the column is refilled in place. Otherwise a new one is filled,
    ''' added to the repository items and assigned, so the editor is registered only once. A missing
    ''' resource manager falls back to the application's resources.
    ''' </summary>
    Public Sub AddImageComboPicturesInColumnEnum(ByVal lFieldName As String, ByVal TypEnumu As Type, NameImageRes() As String, lResourceManager As System.Resources.ResourceManager)
        Dim StlpecJeNastaveny As GridColumn = Nothing

        StlpecJeNastaveny = GridView.Columns(lFieldName)

        If StlpecJeNastaveny IsNot Nothing Then

            If lResourceManager Is Nothing Then
                lResourceManager = My.Resources.ResourceManager
            End If

            Dim lPoznamka As Boolean = False
            Dim lRepositoryImageCombo As RepositoryItemImageComboBox
            If StlpecJeNastaveny.ColumnEdit IsNot Nothing AndAlso
                    TypeOf StlpecJeNastaveny.ColumnEdit Is RepositoryItemImageComboBox Then
                lPoznamka = True
                lRepositoryImageCombo = CType(StlpecJeNastaveny.ColumnEdit, RepositoryItemImageComboBox)
            Else
                lRepositoryImageCombo = New RepositoryItemImageComboBox
            End If
            SetImageComboPicturesInColumnEnum(TypEnumu, lRepositoryImageCombo, NameImageRes, lResourceManager)
            If lPoznamka = False Then
                GridControl.RepositoryItems.Add(lRepositoryImageCombo)
                StlpecJeNastaveny.ColumnEdit = lRepositoryImageCombo
            End If
        End If
    End Sub

    ''' <summary>
    ''' Pairs non-negative enum values with image resource names in order and stops when the names
    ''' run out. Negative values are skipped and use no name. A name whose resource is not an image
    ''' still uses up its slot but adds no image. Example: values -1,0,1,2 with names "a","b": 0
    ''' gets "a", 1 gets "b", and 2 is not reached. If "b" is missing, item 1 gets index -1. In
    ''' design mode nothing is changed.
    ''' </summary>
    Public Shared Sub SetImageComboPicturesInColumnEnum(ByVal TypEnumu As Type, ByVal imageCombo As Object, ByVal NameImage() As String, lResourceManager As System.Resources.ResourceManager)
        If Systemove.IsDesignMode Then
            Exit Sub
        End If
        Dim imageCollection As New DevExpress.Utils.ImageCollection
        Dim imageIndexByValue As New Dictionary(Of Integer, Integer)
        If lResourceManager Is Nothing Then
            lResourceManager = My.Resources.ResourceManager
        End If

        Dim lname As String
        Dim limage1 As System.Drawing.Image
        Dim lindex As Integer = 0
        For Each enumValue As Integer In HodnotyEnumu(TypEnumu)
            If enumValue >= 0 Then
                If lindex >= NameImage.Length Then
                    Exit For
                End If
                limage1 = TryCast(lResourceManager.GetObject(NameImage(lindex)), System.Drawing.Image)
                lname = NazovHodnoty(CType([Enum].ToObject(TypEnumu, enumValue), [Enum]))

                If limage1 IsNot Nothing Then
                    imageCollection.AddImage(limage1, lname)
                    ' Values are mapped to the real position in the collection, because skipped or
                    ' missing images make those positions differ from the name index.
                    imageIndexByValue(enumValue) = imageCollection.Images.Count - 1
                End If
                lindex = lindex + 1
            End If
        Next


        ' A standalone ImageComboBoxEdit is filled from the enum only when it has no items. A
        ' bEnumGridLookUpEdit is left untouched. Any other object is cast to
        ' RepositoryItemImageComboBox and filled on every call, so other types fail at that cast.
        If TypeOf imageCombo Is ImageComboBoxEdit Then
            If CType(imageCombo, ImageComboBoxEdit).Properties.Items.Count = 0 Then
                EnumHelper.FillImageComboBoxWithEnum(CType(imageCombo, ImageComboBoxEdit), TypEnumu)
            End If
            CType(imageCombo, ImageComboBoxEdit).Properties.SmallImages = imageCollection
            For Each item As ImageComboBoxItem In CType(imageCombo, ImageComboBoxEdit).Properties.Items
                Dim aIndex As Integer
                ' Item values are converted with CInt, so combo items must hold values convertible
                ' to Integer to match the dictionary keys.
                If imageIndexByValue.TryGetValue(CInt(item.Value), aIndex) Then
                    item.ImageIndex = aIndex
                Else
                    ' Optionally assign a default image index if value is not found
                    item.ImageIndex = -1
                End If
            Next
        ElseIf TypeOf imageCombo Is bEnumGridLookUpEdit Then

        Else
            EnumHelper.FillRepositoryImageComboBoxWithEnum(CType(imageCombo, RepositoryItemImageComboBox), TypEnumu)
            CType(imageCombo, RepositoryItemImageComboBox).SmallImages = imageCollection
            For Each item As ImageComboBoxItem In CType(imageCombo, RepositoryItemImageComboBox).Items
                Dim aIndex As Integer
                If imageIndexByValue.TryGetValue(CInt(item.Value), aIndex) Then
                    item.ImageIndex = aIndex
                Else
                    ' Optionally assign a default image index if value is not found
                    item.ImageIndex = -1
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' A new calc editor is returned through the ByRef argument so the caller keeps a reference to
    ''' it. BeginUpdate and EndUpdate bracket the changes. The editor name turns dots into
    ''' underscores: field "Polozka.Kusy" gives "RICE_Polozka_Kusy". The same format string from
    ''' NastavFormatCisla(3) serves as edit mask and display format, so typed and shown values
    ''' agree.
    ''' </summary>
    Public Shared Sub NastavEditovatelnyStlpec(lgrid As uPanelGrid, zapnutedit As Boolean,
                                               ByRef lRepositoryKusy As bRepositoryItemCalcEdit, akyStlpec As String)
        Dim lColumn As GridColumn = lgrid.GridView.Columns(akyStlpec)
        If lColumn IsNot Nothing Then
            lgrid.GridControl.BeginUpdate()
            lRepositoryKusy = New bRepositoryItemCalcEdit

            Dim lFntStp As System.Drawing.Font

            ' The header font is read before any change so header and cells can both use it, with
            ' the bold delta applied to both.
            lFntStp = lColumn.AppearanceHeader.Font

            Dim lepocetD As String = SpolFun.NastavFormatCisla(3)

            lRepositoryKusy.Buttons.Clear()
            lRepositoryKusy.Name = "RICE_" & lColumn.FieldName.Replace(".", "_")
            lRepositoryKusy.Appearance.BackColor = Skin.GetFarbaFocusedControl
            lRepositoryKusy.EditMask = lepocetD
            lgrid.GridControl.RepositoryItems.Add(lRepositoryKusy)
            lColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            lColumn.DisplayFormat.FormatString = lepocetD
            lColumn.ColumnEdit = lRepositoryKusy
            lColumn.OptionsColumn.AllowEdit = True
            lColumn.OptionsColumn.AllowMove = False
            lColumn.OptionsColumn.AllowShowHide = False
            lColumn.AppearanceHeader.Font = lFntStp
            lColumn.AppearanceCell.Font = lFntStp
            lColumn.AppearanceHeader.FontStyleDelta = FontStyle.Bold
            lColumn.AppearanceCell.FontStyleDelta = FontStyle.Bold
            lColumn.AppearanceHeader.Options.UseFont = True
            lColumn.AppearanceCell.Options.UseFont = True
            ' Outside view mode the whole GridView becomes editable, not only this column. In view
            ' mode editing is switched off for the view and the column, and the custom fonts are
            ' disabled.
            If lgrid.jePrezeraciMod = False Then
                lgrid.GridView.OptionsBehavior.Editable = True

                lColumn.OptionsColumn.AllowEdit = True
                lColumn.OptionsColumn.AllowMove = False
                lColumn.OptionsColumn.AllowShowHide = False
                lColumn.AppearanceHeader.Font = lFntStp
                lColumn.AppearanceCell.Font = lFntStp
                lColumn.AppearanceHeader.FontStyleDelta = FontStyle.Bold
                lColumn.AppearanceCell.FontStyleDelta = FontStyle.Bold
                lColumn.AppearanceHeader.Options.UseFont = True
                lColumn.AppearanceCell.Options.UseFont = True

            Else
                lColumn.OptionsColumn.AllowEdit = False
                lColumn.OptionsColumn.AllowMove = False
                lColumn.AppearanceHeader.Options.UseFont = False
                lColumn.AppearanceCell.Options.UseFont = False
                lgrid.GridView.OptionsBehavior.Editable = False
            End If
            lgrid.GridView.FocusedColumn = lColumn
            lgrid.GridControl.EndUpdate()
        End If
    End Sub

#Region "Condition v gride"
    ''' <summary>
    ''' Matches on both expression text and column, and the column is compared by reference, so a
    ''' condition on another column with the same expression is not returned.
    ''' </summary>
    Public Overridable Function UzJeConditionExpresion(lStringExpresion As String, lColumnName As GridColumn) As StyleFormatCondition
        If GridView.FormatConditions.Count > 0 Then
            For Each astfc As StyleFormatCondition In GridView.FormatConditions
                If astfc.Expression = lStringExpresion And astfc.Column Is lColumnName Then
                    Return astfc
                End If
            Next
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Reports whether any condition uses the expression, whatever its column.
    ''' </summary>
    Public Overridable Function UzJeConditionExpresion(lStringExpresion As String) As Boolean
        If GridView.FormatConditions.Count > 0 Then
            For Each astfc As StyleFormatCondition In GridView.FormatConditions
                If astfc.Expression = lStringExpresion Then
                    Return True
                End If
            Next
        End If
        Return False
    End Function
    ''' <summary>
    ''' Returns the first condition in collection order with the expression, whatever its column, or
    ''' Nothing when none matches.
    ''' </summary>
    Public Overridable Function DajConditionExpresion(lStringExpresion As String) As StyleFormatCondition
        If GridView.FormatConditions.Count > 0 Then
            For Each astfc As StyleFormatCondition In GridView.FormatConditions
                If astfc.Expression = lStringExpresion Then
                    Return astfc
                End If
            Next
        End If
        Return Nothing
    End Function


#End Region


End Class
