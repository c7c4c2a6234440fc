' Handles footer and group summaries for grid columns, the column context menu, row marking
' through the OznacX, OznacV and OznacVx members, and saving or restoring default column layouts.
' A context menu item carries a StruMenuPom in its Tag, and RevidujStlpceGV picks the action from
' it. The summary action runs NastavSumarStlpca, which ends with ZapniSumarnyRiadok to decide
' whether the footer is shown. A click in a row cell goes through ZobrazPopupOknom and
' ZobrazPopupOknomRozhodni, then ZnackujRiadky, then ZnackujRiadkyZapis, while bulk marking loops
' HromadneZnackujRiadkyUni over rows. All paths share GridView and the unit of work, skip commits
' in ChildEdit mode, and let IsLinqDatasource decide how row objects are fetched.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Drawing
Imports System.Drawing.Design
Imports System.IO
Imports System.Runtime.InteropServices.ComTypes
Imports System.Windows.Forms
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Html
Imports DevExpress.Utils.Extensions
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils.Svg
Imports DevExpress.Utils.Design


Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraPrinting
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Partial Public Class uPanelGrid
    Inherits bPanelData

    Implements IPanelRozlozenia, IPanelStlpce, IBarColorController

#Region "##################################### Helper classes =========================================================================="
    ''' <summary>
    ''' Sets the column's summary from the tuple returned by
    ''' DajPodmienkyPrePovolenieNastaveniaSumaraStlpcu. If Item1 is False it warns and clears. If
    ''' Item2 is False it clears silently. If Item3 is True it clears and warns. Otherwise DateTime
    ''' and TimeSpan columns get a Max summary and all other columns get a Sum footer plus a
    ''' matching Sum group summary.
    ''' </summary>
    Private Sub NastavSumarStlpca(ByVal lMenuPom2 As StruMenuPom)
        Dim lDataType As SummaryItemType
        ' The previous type is captured before any change so that the check after
        ' ZapniSumarnyRiadok reports a layout change only when the type really differs.
        lDataType = lMenuPom2.Stlpec.SummaryItem.SummaryType
        Dim lBolSumaraj As Boolean = False
        Dim lPodmienkyNastaveniaSumaraStlpcu = DajPodmienkyPrePovolenieNastaveniaSumaraStlpcu(lMenuPom2.Stlpec, Me.GridView, Me.ObjectType, Me.oAplikaciaData)
        If lPodmienkyNastaveniaSumaraStlpcu.Item1 = True Then
            If lPodmienkyNastaveniaSumaraStlpcu.Item2 = True Then
                If lPodmienkyNastaveniaSumaraStlpcu.Item3 Then
                    lMenuPom2.Stlpec.SummaryItem.SummaryType = SummaryItemType.None
                    lMenuPom2.Stlpec.SummaryItem.DisplayFormat = ""
                    Info.Vystraha(My.Resources.Resources.Stĺpec_nie_je_možné_sumovať)
                Else
                    If lMenuPom2.Stlpec.ColumnType Is GetType(DateTime) Or lMenuPom2.Stlpec.ColumnType Is GetType(TimeSpan) Then
                        lMenuPom2.Stlpec.SummaryItem.SummaryType = SummaryItemType.Max
                        lMenuPom2.Stlpec.SummaryItem.DisplayFormat = "Max:{0}"
                        lBolSumaraj = True
                    Else
                        lMenuPom2.Stlpec.SummaryItem.SummaryType = SummaryItemType.Sum
                        ' The footer reuses the column's own format string; for example,
                        ' FormatString "n2" gives "{0:n2}".
                        lMenuPom2.Stlpec.SummaryItem.DisplayFormat = "{0:" & lMenuPom2.Stlpec.DisplayFormat.FormatString & "}"
                        Me.GridView.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, lMenuPom2.Stlpec.FieldName, lMenuPom2.Stlpec, "{0:" & lMenuPom2.Stlpec.DisplayFormat.FormatString & "}")
                        lBolSumaraj = True
                    End If
                End If
            Else
                lBolSumaraj = False
            End If
        Else
            lBolSumaraj = False
            Info.Vystraha(My.Resources.Resources.Stĺpec_nie_je_možné_sumovať)
        End If
        ' Clearing removes every non-Count group summary in the whole view, not only the ones tied
        ' to this column.
        If lBolSumaraj = False Then
            lMenuPom2.Stlpec.SummaryItem.SummaryType = SummaryItemType.None
            lMenuPom2.Stlpec.SummaryItem.DisplayFormat = ""
            ' The items are copied into a list first, because removing items from GroupSummary
            ' while enumerating that same collection would break the enumeration.
            Dim lListSummary As List(Of GridSummaryItem) = (From g In Me.GridView.GroupSummary Where g IsNot Nothing Select g).ToList
            For Each lgsi As GridSummaryItem In lListSummary
                If lgsi IsNot Nothing Then
                    If lgsi.SummaryType <> SummaryItemType.Count Then
                        Me.GridView.GroupSummary.Remove(lgsi) 'Nesmiem mazat Count, len ak existuje viacero, TJ to hlada cez iny stlpec ako FeldName
                    End If
                End If
            Next
        End If
        ' Footer visibility is recalculated after every outcome, including the warnings, since
        ' another visible column may still carry a summary.
        Me.ZapniSumarnyRiadok()
        If lDataType <> lMenuPom2.Stlpec.SummaryItem.SummaryType Then
            ' The panel's own layout manager is preferred; the parent panel's manager is used only
            ' when this panel has none, and nothing is flagged when neither exists.
            If Me.SpravcaRozlozeni IsNot Nothing Then
                Me.SpravcaRozlozeni.ZapniZmeniloSaRozlozenieVyfarbiNaCerveno()
            Else
                If ParentPanel?.SpravcaRozlozeni IsNot Nothing Then
                    ParentPanel.SpravcaRozlozeni.ZapniZmeniloSaRozlozenieVyfarbiNaCerveno()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Walks every column. String columns get the Excel-style filter popup, and any column whose
    ''' property has a description gets a two-line tooltip of caption and description. The footer is
    ''' turned on only when at least one visible column has a summary, either a SummaryItem type
    ''' other than None or entries in Summary.
    ''' </summary>
    Public Sub ZapniSumarnyRiadok()
        Dim pomSt As Integer = 0
        Dim objTyp = Me.ObjectType

        For Each lColumn As GridColumn In Me.GridView.Columns
            If lColumn.ColumnType Is GetType(String) Then lColumn.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.Excel
            Dim aDesc As String
            If String.IsNullOrEmpty(lColumn.FieldName) = False Then
                ' Only the first segment of a dotted field name, with "!" removed, is looked up;
                ' for example, "!Customer.Name" looks up "Customer".
                aDesc = ObneDor.Fw.Data.DataSpolFun.GetDescriptionFromProperty(objTyp, lColumn.FieldName.Split(New Char() {"."c})(0).Replace("!", ""), Me.oAplikaciaData)
                If aDesc.IsEmpty = False Then
                    lColumn.ToolTip = lColumn.Caption & Chr(13) & Chr(10) & aDesc
                End If
            End If
            'Pokud viditelny sumarny stlpec a neskryty
            If lColumn.VisibleIndex = -1 Then Continue For
            If (lColumn.SummaryItem.SummaryType <> SummaryItemType.None) Or (lColumn.Summary.Count > 0) Then 'Pokud ma nejaky sumarny radek
                pomSt = pomSt + 1
            End If
        Next lColumn
        If pomSt = 0 Then
            Me.GridView.OptionsView.ShowFooter = False
        Else
            Me.GridView.OptionsView.ShowFooter = True
        End If
    End Sub

#Region "###################################################### VOLBY Z MENU ====================================================="

    ''' <summary>
    ''' Click handler shared by the column context menu items. Items without a Tag do nothing, and
    ''' the Tag is expected to be a StruMenuPom whose CoRobitTyp selects one action. CoRobitTyp
    ''' values not listed here are ignored.
    ''' </summary>
    Private Sub RevidujStlpceGV(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim itm As DXMenuItem = CType(sender, DXMenuItem)
        If itm.Tag IsNot Nothing Then
            Dim lMenuPom As StruMenuPom = CType(itm.Tag, StruMenuPom)
            If lMenuPom.CoRobitTyp = eVolbyKontextoveho.ZobrazitNastavenia Then
                ZobrazNastavenia(lMenuPom.Stlpec.FieldName)
            ElseIf lMenuPom.CoRobitTyp = eVolbyKontextoveho.VlastnostiStlpca Then
                Dim listForm As New PropertyFormSun(Me.oAplikaciaWin, lMenuPom.Stlpec)
                listForm.Show()
            ElseIf lMenuPom.CoRobitTyp = eVolbyKontextoveho.ParametreStlpca Then
                Me.ParametreStlpca(lMenuPom.Stlpec)
            ElseIf lMenuPom.CoRobitTyp = eVolbyKontextoveho.ZmazatStlpec Then
                VymazStlpce(Me.GridView, lMenuPom.Stlpec, False)
            ElseIf lMenuPom.CoRobitTyp = eVolbyKontextoveho.ZmazatSumar Then
                VymazStlpce(Me.GridView, lMenuPom.Stlpec, True)
            ElseIf lMenuPom.CoRobitTyp = eVolbyKontextoveho.ResetColumns Then
                Me.MenuResetGridColumns()
            ElseIf lMenuPom.CoRobitTyp = eVolbyKontextoveho.SaveAsDefaultGridColumns Then
                Me.MenuSaveDefaultGridColumns(False)
            ElseIf lMenuPom.CoRobitTyp = eVolbyKontextoveho.SaveAsDefaultGridColumnsInfoText Then
                Me.MenuSaveDefaultGridColumns(True)
            ElseIf lMenuPom.CoRobitTyp = eVolbyKontextoveho.RestoreDefautGridColumns Then
                Me.MenuRestoreDefaultGridColumns()
            ElseIf lMenuPom.CoRobitTyp = eVolbyKontextoveho.DC_SDF Then
                Me.RestoreSDFaDC()
            ElseIf lMenuPom.CoRobitTyp = eVolbyKontextoveho.ZrusitNastavenia Then
                ' An empty field name is passed to cancel the settings display, and the row style
                ' is reapplied afterwards.
                ZobrazNastavenia("")
                SetRowStyle()
            ElseIf lMenuPom.CoRobitTyp = eVolbyKontextoveho.SumarnyRiadok Then
                Me.NastavSumarStlpca(lMenuPom)
            End If
        End If
    End Sub

#End Region
    ''' <summary>
    ''' Only hits on a row cell with a column go on to ZobrazPopupOknomRozhodni. The field name is
    ''' upper-cased and trimmed to match its Select Case labels. The row passed on is the focused
    ''' row, not the row under the hit point. The hit point is converted to screen coordinates for
    ''' placing a form.
    ''' </summary>
    Private Function ZobrazPopupOknom(ByVal View As GridView, ByRef HitInfo As GridHitInfo) As Boolean
        Dim Vstup As Boolean = False
        If HitInfo.InColumn Then
        End If
        If HitInfo.InRowCell Then
            If HitInfo.Column IsNot Nothing Then
                Dim lColumnFieldName As String = HitInfo.Column.FieldName.ToUpper.Trim
                Dim p1 As Point = Me.GridControl.PointToScreen(HitInfo.HitPoint)
                Dim aRiadok As Object = View.GetRow(View.FocusedRowHandle)
                ZobrazPopupOknomRozhodni(Vstup, lColumnFieldName, p1, aRiadok)
            End If
        End If
        Return Vstup
    End Function

    ''' <summary>
    ''' Dispatch by column name for a row-cell click; being Overridable, a derived panel can replace
    ''' it. shouldReturn is set True only in the PRILOHA case, after the attachment dialog closes.
    ''' That dialog may commit only when the panel is not in ChildEdit mode.
    ''' </summary>
    Public Overridable Sub ZobrazPopupOknomRozhodni(ByRef shouldReturn As Boolean, lColumnFieldName As String, lPointToScreen As Point, lViewGetRow As Object)
        Select Case lColumnFieldName
            Case "PRILOHA"
                Dim form As GridListDokument = New GridListDokument(Me.oAplikaciaWin, lPointToScreen)
                form.AktualnyRiadok = lViewGetRow
                If Me.Rezim = ePanelRezim.ChildEdit Then
                    form.MozemComitovat = False
                Else
                    form.MozemComitovat = True
                End If
                form.ShowDialog()
                shouldReturn = True
            Case "OZNACX"
                ' The call passes zClicku True, so ZnackujRiadky marks the row only while Ctrl is
                ' held.
                Me.ZnackujRiadky(False, True, False)
            Case "OZNACV"
                ' Per-user marking through OznacV runs only when each user keeps separate marks.
                If MaVXkovyStlpce = VXOznacAttribute.TypOznacovaniaVX.KazdyMaVlastne Then
                    Me.ZnackujRiadky(True, True, False)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Flips the mark of one row. The current state is read from oznacV: empty becomes "X", "X"
    ''' becomes empty, and any other value becomes "X". If reading that member throws, a warning
    ''' naming the member is shown instead and nothing is written. The new state is then written to
    ''' KtoryStlpec, either directly or, when mamIne is set, as a per-user token list.
    ''' </summary>
    Private Sub ZnackujRiadkyZapis(MaPosunut As Boolean, lViewGetRow As XPObjectObneDor, KtoryStlpec As String, oznacV As String, mamIne As Boolean)
        Dim aceptx As Object = Nothing
        Dim aETest As Boolean = False
        Try
            aceptx = lViewGetRow.GetMemberValue(oznacV)
        Catch ex As System.Exception
            aETest = True
        End Try
        If aETest = False Then
            If String.IsNullOrEmpty(aceptx) Then
                aceptx = "X"
            ElseIf aceptx = "X" Then
                aceptx = String.Empty
            ElseIf aceptx <> "X" Then
                aceptx = "X"
            End If
            If mamIne Then 'Uživateľsky pohľad viac užívateľov - nedá sa použiť iba bit vypnuté
                ' Each user is stored as an "id;" token. For example, with id 7, marking turns
                ' "3;" into "3;7;" and unmarking turns "3;7;" back into "3;".
                Dim Id As String = AplikaciaData.IDAktUzivatel & ";"
                Dim oznacenia As String = lViewGetRow.GetMemberValue(KtoryStlpec)
                If String.IsNullOrEmpty(oznacenia) Then oznacenia = ""
                If aceptx = "X" Then
                    oznacenia = oznacenia.Trim & Id
                Else
                    oznacenia = oznacenia.Replace(Id, "").Trim
                End If
                lViewGetRow.SetMemberValue(KtoryStlpec, oznacenia)
            Else
                lViewGetRow.SetMemberValue(KtoryStlpec, aceptx)
            End If
            ' In ChildEdit mode the change stays uncommitted in the row's session.
            If Me.Rezim <> ePanelRezim.ChildEdit Then
                CType(lViewGetRow.Session, UnitOfWorkSun).CommitChanges()
            End If
            ' With a Linq source the whole focused row is refreshed; otherwise only the oznacV
            ' cell is refreshed.
            If IsLinqDatasource Then
                Me.GridView.RefreshRow(Me.GridView.FocusedRowHandle)
            Else
                Me.GridView.RefreshRowCell(Me.GridView.FocusedRowHandle, Me.GridView.Columns(oznacV))
            End If
            ' Moves focus one row down and scrolls by one when that row is not fully visible, so
            ' that only the new focused row stays selected.
            If MaPosunut Then
                Me.GridView.UnselectRow(Me.GridView.FocusedRowHandle)
                Me.GridView.FocusedRowHandle += 1
                If Me.GridView.IsRowVisible(Me.GridView.FocusedRowHandle) <> RowVisibleState.Visible Then
                    Me.GridView.TopRowIndex += 1
                End If
                Me.GridView.SelectRow(Me.GridView.FocusedRowHandle)
            End If
        Else
            Info.Vystraha(My.Resources.Resources.Neexistuje_pole_na_označovanie & oznacV & "]")
        End If
    End Sub

    ''' <summary>
    ''' Applies one mark value to one row during bulk marking; a Nothing row is skipped and not
    ''' counted. Logging and application logic are switched off on the row and are not switched back
    ''' on here. Every 100th row triggers a commit, except in ChildEdit mode. poradc is checked
    ''' before it is incremented: at row 500 poradc is 499, the first value at least 400 on a
    ''' boundary, so the wait message appears there and malcakaj tells the caller to close it.
    ''' </summary>
    Private Sub HromadneZnackujRiadkyUni(akoX As String, lGridViewGetRow As Object, ByRef lViewGetRow As XPObjectObneDor, KtoryStlpec As String, ByRef pocet As Integer, ByRef poradc As Integer, ByRef malcakaj As Boolean)
        If lGridViewGetRow Is Nothing Then Exit Sub
        lViewGetRow = lGridViewGetRow
        lViewGetRow.WriteLog = False
        lViewGetRow.AplikacnaLogikaVypnuta = True
        ' The upper-cased comparison matches the "OznacVx" name passed by HromadneZnackujRiadky.
        If KtoryStlpec.ToUpper.Equals("OZNACVX") Then
            Dim aceptId As String = AplikaciaData.IDAktUzivatel & ";"
            Dim oznacenia As String = lViewGetRow.GetMemberValue(KtoryStlpec)
            If String.IsNullOrEmpty(oznacenia) Then oznacenia = ""
            If akoX = "X" Then
                ' Any existing token is removed before appending, so marking an already marked row
                ' leaves a single token.
                oznacenia = oznacenia.Replace(aceptId, "").Trim
                oznacenia = oznacenia.Trim & aceptId
            Else
                oznacenia = oznacenia.Replace(aceptId, "").Trim
            End If
            lViewGetRow.SetMemberValue(KtoryStlpec, oznacenia)
        Else
            lViewGetRow.SetMemberValue(KtoryStlpec, akoX)
        End If
        pocet += 1
        If pocet = 100 Then
            pocet = 0
            If Me.Rezim <> ePanelRezim.ChildEdit Then
                CType(lViewGetRow.Session, UnitOfWorkSun).CommitChanges()
            End If
            If poradc >= 400 Then
                SpolFun.WaitForStartApp(True, My.Resources.Resources.Moment_označujem_záznamy & poradc.ToString & "]", "", Me.AplikaciaWin.MainForm, New Point(), False)
                malcakaj = True
            End If
        End If
        poradc += 1
    End Sub

    ''' <summary>
    ''' Bulk marking driven by a code. HOSZ and HODSZ work on OznacX, while HOVZ and HODVZ work on
    ''' OznacVx. The codes with D clear the mark (akoX empty), and the others set "X". Panels that
    ''' do not use marking exit at once.
    ''' </summary>
    Public Sub HromadneZnackujRiadky(ako As String)
        If Me.MaVXkovyStlpce = VXOznacAttribute.TypOznacovaniaVX.Nerobi Then Exit Sub
        Dim akoX As String = String.Empty
        Dim lGridViewGetRow As Object
        Dim lViewGetRow As XPObjectObneDor = Nothing
        Dim KtoryStlpec As String = Nothing
        Dim rstlpce As String = ""
        If ako = "HODSZ" Or ako = "HOSZ" Then
            KtoryStlpec = "OznacX"
            rstlpce = String.Format("{0} = 'X'", KtoryStlpec)
        ElseIf ako = "HODVZ" Or ako = "HOVZ" Then
            KtoryStlpec = "OznacVx"
            ' The per-user filter matches the current user's id anywhere in the token list; for
            ' example, id 7 gives "OznacVx like '%7%'".
            rstlpce = String.Format("{0} like '%{1}%'", KtoryStlpec, CType(oAplikaciaData.AktualnyUzivatel, tUzivatelBase).Id)
        End If
        If ako = "HODSZ" Or ako = "HODVZ" Then
            akoX = String.Empty
        ElseIf ako = "HOSZ" Or ako = "HOVZ" Then
            akoX = "X"
        End If
        Dim aFilter As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        Dim lixRiadok As Integer = Me.GridView.FocusedRowHandle
        ' When clearing, the view is narrowed to already marked rows by ANDing that criterion with
        ' the current filter; the original filter is saved and restored after the commit.
        If akoX.IsEmpty Then
            'Potrebujem vypnut filter pre odznačenie!
            aFilter = Me.GridView.ActiveFilterCriteria
            Me.GridView.ActiveFilterCriteria = CriteriaOperator.And(Me.GridView.ActiveFilterCriteria, CriteriaOperator.Parse(rstlpce))
        End If
        ' SelectAll runs first, so the selected-rows branch handles every row whenever the view
        ' holds more than one, and the row walk below handles only a view with zero or one rows.
        Me.GridView.SelectAll()
        Me.GridView.BeginUpdate()
        Me.GridView.BeginDataUpdate()
        Dim pocet As Integer = 0
        Dim poradc As Integer = 0
        Dim malcakaj As Boolean = False
        If Me.GridView.SelectedRowsCount > 1 Then
            Dim sobjekty As New List(Of XPObjectObneDor)
            For i As Integer = 0 To Me.GridView.SelectedRowsCount - 1
                lGridViewGetRow = GetRowPodlaTypu(GridView.GetSelectedRows()(i))
                ' When clearing, objects are gathered before any is changed, since unmarking takes
                ' rows out of the temporary filter and would shift the selected handles being
                ' read.
                If akoX.IsEmpty Then
                    sobjekty.Add(lGridViewGetRow)
                Else
                    HromadneZnackujRiadkyUni(akoX, lGridViewGetRow, lViewGetRow, KtoryStlpec, pocet, poradc, malcakaj)
                End If
            Next i
            If akoX.IsEmpty Then
                For Each aobj As XPObjectObneDor In sobjekty
                    HromadneZnackujRiadkyUni(akoX, aobj, lViewGetRow, KtoryStlpec, pocet, poradc, malcakaj)
                Next
            End If
        Else
            ' Clearing with at most one row in the view changes nothing.
            If akoX.IsEmpty Then
            Else
                ' RobLogikuprechadzamGrid is off during the MoveFirst/MoveNext walk and back on
                ' when the walk ends.
                Me.RobLogikuprechadzamGrid = False
                Me.GridView.MoveFirst()
                Do
                    lGridViewGetRow = GetRowPodlaTypu(Me.GridView.FocusedRowHandle)
                    HromadneZnackujRiadkyUni(akoX, lGridViewGetRow, lViewGetRow, KtoryStlpec, pocet, poradc, malcakaj)
                    If Me.GridView.IsLastRow Then Exit Do
                    Me.GridView.MoveNext()
                Loop
                Me.RobLogikuprechadzamGrid = True
            End If
        End If
        ' The final commit covers the rows after the last 100-row boundary.
        If Me.Rezim <> ePanelRezim.ChildEdit Then
            Me.Uow.CommitChanges()
        End If

        If akoX.IsEmpty Then
            Me.GridView.ActiveFilterCriteria = aFilter
        End If
        Me.RefreshGrid()
        Me.GridView.EndDataUpdate()
        Me.GridView.EndUpdate()
        ' Focus returns to the handle that was focused before; only the focused row is unselected,
        ' and it is then selected again.
        Me.GridView.UnselectRow(Me.GridView.FocusedRowHandle)
        Me.GridView.FocusedRowHandle = lixRiadok
        Me.GridView.SelectRow(lixRiadok)
        ' Closes the wait message that HromadneZnackujRiadkyUni opened after 400 rows.
        If malcakaj Then
            SpolFun.WaitForStartApp(0, Me.AplikaciaWin.MainForm)
        End If
    End Sub

    ''' <summary>
    ''' Returns the persistent object behind a row handle. For a Linq source it reads the "Oid" cell
    ''' and loads the object of DataObjectType by that key from Uow, returning Nothing when the Oid
    ''' is missing or empty. Otherwise it returns the grid's own row object. Callers assign the
    ''' result to XPObjectObneDor.
    ''' </summary>
    Public Function GetRowPodlaTypu(poradie As Integer) As Object
        Dim lRiadok As Object
        If IsLinqDatasource Then
            Dim lOid As Object = Me.GridView.GetRowCellValue(poradie, "Oid")
            If lOid Is Nothing Or (lOid IsNot Nothing AndAlso String.IsNullOrEmpty(lOid.ToString)) Then
                lRiadok = Nothing
            Else
                lRiadok = Me.Uow.GetObjectByKey(Me.DataObjectType, lOid)
            End If
        Else
            lRiadok = Me.GridView.GetRow(poradie)
        End If
        Return lRiadok
    End Function

    ''' <summary>
    ''' Marks the focused row when the call did not come from a click, or when it came from a click
    ''' with Ctrl held. Vlastne selects per-user marking (reading OznacV, writing the OznacVx list)
    ''' or shared OznacX marking.
    ''' </summary>
    Private Sub ZnackujRiadky(Vlastne As Boolean, zClicku As Boolean, MaPosunut As Boolean)
        If zClicku = False Or (zClicku And Control.ModifierKeys.HasFlag(Keys.Control)) Then
            If Me.MaVXkovyStlpce = VXOznacAttribute.TypOznacovaniaVX.Nerobi Then Exit Sub
            Me.GridView.BeginUpdate()
            Dim lGridViewGetRow As Object = Me.GetRowPodlaTypu(Me.GridView.FocusedRowHandle)
            If lGridViewGetRow IsNot Nothing Then
                Dim lViewGetRow As XPObjectObneDor = lGridViewGetRow
                lViewGetRow.WriteLog = False
                lViewGetRow.AplikacnaLogikaVypnuta = True
                Try
                    If Vlastne = True Then
                        Me.ZnackujRiadkyZapis(MaPosunut, lViewGetRow, "OznacVx", "OznacV", True)
                    Else
                        Me.ZnackujRiadkyZapis(MaPosunut, lViewGetRow, "OznacX", "OznacX", False)
                    End If
                Catch ex As Exception
                    Throw
                Finally
                    ' Logging and application logic are switched back on in Finally, so they are
                    ' restored even when the write throws and the exception is rethrown.
                    lViewGetRow.WriteLog = True
                    lViewGetRow.AplikacnaLogikaVypnuta = False
                End Try
            End If
            ' A Linq source is refreshed by rebinding DataSource to LinqIFSource and then moving
            ' by the saved handle. Otherwise the focused row is scrolled into view with one extra
            ' row above it.
            If Me.IsLinqDatasource Then
                Me.GridView.EndUpdate()
                Dim lRiadok As Integer = Me.GridView.FocusedRowHandle
                Me.GridControl.DataSource = Nothing
                Me.GridControl.DataSource = Me.LinqIFSource
                Me.GridView.MoveBy(lRiadok)
            Else
                Me.GridView.EndUpdate()
                If Me.GridView.IsRowVisible(Me.GridView.FocusedRowHandle) <> RowVisibleState.Visible Then
                    Me.GridView.MakeRowVisible(Me.GridView.FocusedRowHandle)
                    Me.GridView.TopRowIndex -= 1
                End If
            End If
        End If
    End Sub
#End Region

#Region "########################################## - [Stlpce] - ======================================================================="
    ''' <summary>
    ''' Rebuilds the columns between upracStlpce(True) and upracStlpce(False). When a column helper
    ''' exists, it removes duplicates and reapplies its columns; without one, NacitajStlpce reloads
    ''' them.
    ''' </summary>
    Public Sub MenuResetGridColumns()
        Me.upracStlpce(True)
        If oStlpceHelper IsNot Nothing Then
            Me.oStlpceHelper.odstranDuplicity()
            Me.oStlpceHelper.SetGridColumns(True)
        Else
            Me.NacitajStlpce()
        End If
        Me.upracStlpce(False)
    End Sub

    ''' <summary>
    ''' The helper's columns are applied both before and after the saved default layout is loaded
    ''' over the reloaded columns, and then the row style is reapplied.
    ''' </summary>
    Public Sub MenuRestoreDefaultGridColumns()
        If oStlpceHelper IsNot Nothing Then
            Me.oStlpceHelper.SetGridColumns(True)
        End If
        Me.NacitajStlpce()
        RestoreDefaultGridColumns(Me.GridView, True)
        If oStlpceHelper IsNot Nothing Then
            Me.oStlpceHelper.SetGridColumns(True)
        End If
        Me.SetRowStyle()
    End Sub
    ''' <summary>
    ''' The helper's own restore is used when there is a helper; otherwise this falls back to
    ''' MenuRestoreDefaultGridColumns.
    ''' </summary>
    Public Sub RestoreSDFaDC()
        If oStlpceHelper IsNot Nothing Then
            Me.oStlpceHelper.RestoreToDefault()
        Else
            Me.MenuRestoreDefaultGridColumns()
        End If
    End Sub

    Private Sub MenuSaveDefaultGridColumns(ukazInfo As Boolean)
        SaveDefaultGridColumns(Me.GridView, True, ukazInfo)
    End Sub


    ''' <summary>
    ''' Saves the view layout, with all options, appearance and data settings, to
    ''' DC_&lt;name&gt;&lt;_postfix&gt;.xml in the default directory. The name is the override from
    ''' NedavajTypObjektuDoNazvuDCSuboru when its Item1 is True, else the object type name. For
    ''' example, type Order with DC_Postfix "A" gives "DC_Order_A.xml". When ukazInfo is True
    ''' nothing is written and the file is only reported.
    ''' </summary>
    Public Sub SaveDefaultGridColumns(oView As GridView, Optional Oznamovat As Boolean = False, Optional ukazInfo As Boolean = False)
        Dim opt As New DevExpress.Utils.OptionsLayoutGrid
        opt.LayoutVersion = Application.ProductVersion
        opt.StoreAllOptions = True
        opt.StoreVisualOptions = True
        opt.StoreDataSettings = True
        opt.Columns.StoreAllOptions = True
        opt.Columns.StoreLayout = True
        opt.Columns.StoreAppearance = True
        Dim nalW As EnumDefDir = EnumDefDir.LocAppData
        ' When either the Pravnik or Bukna flag is set, Info.VyberDirDef chooses the directory
        ' kind in place of LocAppData.
        If oAplikaciaData.SpolocneAppData.Pravnik = True Or oAplikaciaData.SpolocneAppData.Bukna = True Then nalW = Info.VyberDirDef(Me.oAplikaciaWin)
        Dim aDir As String = oAplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.Dc, nalW)
        If My.Computer.FileSystem.DirectoryExists(aDir) = False Then My.Computer.FileSystem.CreateDirectory(aDir)
        Dim aName As String
        Dim aSourcesafe As Boolean = False
        Dim aPost As String = ""
        If String.IsNullOrEmpty(Me.DC_Postfix) = False Then aPost = "_" & Me.DC_Postfix
        Dim aObjTyp As Type = Nothing
        ' The type is taken first from the DataSource element type, then from DataTypeCollection,
        ' then from PomObjectType; if all are Nothing, nothing is saved and no message appears.
        If Me.DataSource IsNot Nothing Then
            aObjTyp = GlobalData.GetCollectionObjectType(Me.DataSource)
        End If
        If aObjTyp Is Nothing Then
            aObjTyp = Me.DataTypeCollection
            If aObjTyp Is Nothing Then
                aObjTyp = Me.PomObjectType
            End If
        End If
        If aObjTyp IsNot Nothing Then
            If Me.NedavajTypObjektuDoNazvuDCSuboru.Item1 = True Then
                aName = String.Format("{0}DC_{1}{2}.xml", aDir, Me.NedavajTypObjektuDoNazvuDCSuboru.Item2, aPost)
            Else
                aName = String.Format("{0}DC_{1}{2}.xml", aDir, aObjTyp.Name, aPost)
            End If
            If ukazInfo = False Then
                If My.Computer.FileSystem.FileExists(aName) Then
                    ' An existing read-only file counts as locked. A message is shown, and both
                    ' the write and the final report are skipped.
                    If (File.GetAttributes(aName) And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                        aSourcesafe = True
                        Info.OznamSourcesafe(1, aName, My.Resources.Resources.Skúste_odstrániť_tento_zámok)
                    End If
                End If
            End If
            If aSourcesafe = False Then
                If ukazInfo = False Then
                    Try
                        ' The helper's ZamenaStlpcov(True) runs before the layout is written,
                        ' inside the same Try, so a failure in either shows the write-failure
                        ' message.
                        If Me.oStlpceHelper IsNot Nothing Then Me.oStlpceHelper.ZamenaStlpcov(True)
                        oView.SaveLayoutToXml(aName, opt)
                    Catch ex As System.Exception
                        Info.OznamSourcesafe(2, aName, My.Resources.Resources.Nepodarilo_sa_mi_zapísať_defau)
                    End Try
                End If
                ' The report shows the file name when the file exists, or a warning that it does
                ' not exist yet.
                If Oznamovat = True Or ukazInfo = True Then
                    If My.Computer.FileSystem.FileExists(aName) Then
                        Info.Oznam(aName)
                    Else
                        Info.Vystraha(aName, My.Resources.Resources.Subor_ešte_neexistuje)
                    End If
                End If
            End If
        End If
    End Sub

#End Region

End Class
