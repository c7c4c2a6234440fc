' Handles user actions on the grid panel: opening the edit form, finishing a selection dialog,
' sorting, copying a cell to the clipboard, adding an icon column, showing warnings, and building
' database diagnostics and the print-report chooser. Double-click and Enter both go through the
' panel mode (Rezim) and its flags, and end either in EditacnyFormularSpust or in
' KoniecFormuVyberom. KoniecFormuVyberom stores the focused row in VybranyObject, sets
' DialogResult OK and closes the parent form, so a caller that shows the form modally can read the
' choice afterwards. SaveGridRowPosition and LoadGridRowPosition share AktualnyRiadok, so a save
' must come before the matching load. The Shared helpers need no panel instance, except where one
' is passed in.
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraVerticalGrid
Imports DevExpress.XtraVerticalGrid.ViewInfo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Views.Printing
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports DevExpress.Utils
Imports System.ComponentModel
Imports DevExpress.XtraPrinting

Partial Public Class uPanelGrid
    Inherits bPanelData
    Implements IPanelRozlozenia
    Implements IPanelStlpce
    Implements IBarColorController


    ''' <summary>
    ''' Looks through every open _frmEditDetail and activates the ones already editing the given
    ''' object, restoring any that are minimized. The result is True if at least one form matched,
    ''' so the caller can skip opening a second editor.
    ''' </summary>
    Public Shadows Function GetFormByOid(ByVal XpoObject As XPObjectObneDor) As Boolean
        Dim ReturnVal As Boolean = False
        Dim FormObjekt As Form
        For Each FormObjekt In Application.OpenForms
            If TypeOf FormObjekt Is _frmEditDetail Then
                Dim EditFrm As _frmEditDetail = DirectCast(FormObjekt, _frmEditDetail)
                If Not EditFrm.EditObject Is Nothing Then
                    ' With VB precedence this reads as (non-empty Oid And equal Oid) Or equal
                    ' object. A new object whose Oid is still Guid.Empty can therefore match only
                    ' by object equality. The loop does not stop at a match, so every matching
                    ' form is activated.
                    If Not EditFrm.EditObject.Oid = System.Guid.Empty And EditFrm.EditObject.Oid.Equals(XpoObject.Oid) Or EditFrm.EditObject.Equals(XpoObject) Then
                        EditFrm.Activate()
                        If EditFrm.WindowState = System.Windows.Forms.FormWindowState.Minimized Then EditFrm.WindowState = System.Windows.Forms.FormWindowState.Normal
                        ReturnVal = True
                    End If
                End If
            End If
        Next
        Return ReturnVal
    End Function

    ''' <summary>
    ''' Handles Enter in the grid. If the select button is enabled, Enter confirms the selection.
    ''' Multi-select mode ignores Enter. Otherwise Enter opens the focused record for editing, or,
    ''' when NechcemEditEnter is set, only commits the cell editor that is open.
    ''' </summary>
    Public Overridable Sub EnterVGride()
        If BarButtonItemVyber1.Enabled Then
            UkonciFormVyberom()
        Else
            If Rezim = ePanelRezim.VyberMulti Then Exit Sub

            If NechcemEditEnter = False Then
                Me.EditacnyFormularSpust(EditMod.Oprava, 0)
            Else
                If Not Me.GridView.ActiveEditor Is Nothing Then
                    If Me.GridView.ActiveEditor.IsEditorActive Then
                        Me.GridView.CloseEditor()
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns False only when the grid has no data source. In every other case it returns True,
    ''' even when nothing was copied or the clipboard stayed locked.
    ''' </summary>
    Public Function HodnotaDoClipboardu() As Boolean
        Dim Hodnota As Object
        If Not Me.GridControl.DataSource Is Nothing Then
            Hodnota = Me.GridView.FocusedValue
            ' Cells with no bound value, such as unbound columns, are read from the row object by
            ' the focused column's field name. Any failure, for example a row that is not an
            ' XPCustomObject, is swallowed and leaves Hodnota as Nothing.
            If Hodnota Is Nothing Then
                Dim XPObject As XPCustomObject
                XPObject = Me.GridView.GetRow(Me.GridView.FocusedRowHandle)
                Try
                    Hodnota = XPObject.GetMemberValue(Me.GridView.FocusedColumn.FieldName)
                Catch ex As Exception
                End Try
            End If
            If Not Hodnota Is Nothing Then
                ' Empty text is not copied, so the clipboard keeps its previous contents.
                If Hodnota.ToString.IsNotEmpty Then
                    If Not SafeSetClipboard(Hodnota.ToString) Then
                        Info.Vystraha("Hodnotu sa nepodarilo skopírovať do schránky. Schránku používa iná aplikácia; skúste kopírovanie zopakovať.")
                    End If
                End If
            End If
            Return True
        Else
            Return False
        End If
    End Function

    ' Bezpecne vlozenie textu do schranky
    ' Vždy nastaví aj textový formát
    ' Ak zlyhá pokusne sa to zopakovať
    Private Function SafeSetClipboard(ByVal hodnotaText As String) As Boolean
        ' With autoConvert set to True, the Unicode text can also be read in the other text
        ' formats that can be converted from it.
        Dim dataObj = New DataObject()
        dataObj.SetData(DataFormats.UnicodeText, True, hodnotaText)
        ' Up to 20 attempts. Each one asks SetDataObject for a single try with no delay, and the
        ' loop itself waits 100 ms after each failed attempt except the last. Worst case: 19 × 100
        ' ms = 1.9 s of waiting before it returns False.
        For i As Integer = 1 To 20
            Try
                Clipboard.SetDataObject(dataObj, True, 1, 0)
                Return True
            Catch ex As System.Runtime.InteropServices.ExternalException
                If (i < 20) Then
                    System.Threading.Thread.Sleep(100)
                End If
            End Try
        Next
        Return False
    End Function

    ''' <summary>
    ''' On a row, a double-click either confirms the selection or opens the record for editing. On
    ''' the footer it creates a new record. Multi-select mode and NieBaseGridDvojklik turn off this
    ''' base behaviour entirely.
    ''' </summary>
    Public Overridable Sub GridDvojklik()
        If NieBaseGridDvojklik Then Exit Sub
        If Rezim = ePanelRezim.VyberMulti Then Exit Sub
        ' The cursor's screen position is converted to grid client coordinates, because
        ' CalcHitInfo expects a point relative to the grid control.
        Dim klikBod As System.Drawing.Point = Me.GridControl.PointToClient(System.Windows.Forms.Control.MousePosition)
        Dim hitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = Me.GridView.CalcHitInfo(klikBod)
        If hitInfo.InRow Then
            ' Or does not short-circuit, so the cast to bXtraForm runs even in Vyber mode. The
            ' parent form must be a bXtraForm. The user setting VyberDvojklikOprava makes a
            ' double-click edit the record instead of selecting it.
            If (Rezim = ePanelRezim.Vyber Or CType(MyBase.ParentForm, bXtraForm).RezimFormu = eFormRezim.RelaciaM_N) And Not oAplikaciaData.NastaveniaFw.Uzivatel.VyberDvojklikOprava Then
                UkonciFormVyberom()
            Else
                ' A double-click on the empty area below the last row is reported as InRow with
                ' the EmptyRow hit test. It must not open an edit form for a record that does not
                ' exist.
                If Not hitInfo.HitTest = DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest.EmptyRow Then
                    Me.EditacnyFormularSpust(EditMod.Oprava, 0)
                End If
            End If
        Else
            If hitInfo.HitTest = DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest.Footer Then
                If Not NechcemNovyDvojklik Then
                    Me.EditacnyFormularSpust(EditMod.Novy, 0)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Overridable veto for finishing a selection. The base version always allows it.
    ''' </summary>
    Public Overridable Function mozemSkocitVyber() As Boolean
        Dim pomMozemSkocitVyber As Boolean = True
        Return pomMozemSkocitVyber
    End Function
    Public Sub KoniecFormuVyberom()
        If mozemSkocitVyber() Then
            ' DialogResult is set before the selected row is read and the form is closed. Nothing
            ' happens at all if mozemSkocitVyber refuses.
            MyBase.ParentForm.DialogResult = DialogResult.OK
            If Me.IsLinqDatasource Then
                ' LINQ sources are read through the Data helper. Other sources return the row
                ' object from GetRow on the focused handle.
                VybranyObject = CType(Me.Data.GetFocusedDataObject(Me.GridView), XPObjectObneDor)
            Else
                ' Pre XPServerCollection atd
                VybranyObject = Me.GridView.GetRow(Me.GridView.FocusedRowHandle)
            End If
            MyBase.ParentForm.Close()
        End If
    End Sub

    Protected Overridable Sub UkonciFormVyberom()
        KoniecFormuVyberom()
    End Sub

    Protected Overridable Sub UkonciFormVyberomMulti()
        ' Committing any open editor first makes the current cell's change, such as a selection
        ' checkbox, reach the rows before they are collected.
        Me.GridView.CloseEditor()
        VybranyObjectMulti = New XPCollectionSun(Me.Uow, Me.ObjectType, False)
        Dim vybraneRiadky() As Integer = Me.GridView.GetSelectedRows
        ' Rows are added in the order GetSelectedRows returns them. KoniecFormuVyberom still sets
        ' VybranyObject to the focused row as well.
        For Each i As Integer In vybraneRiadky
            VybranyObjectMulti.Add(Me.GridView.GetRow(i))
        Next
        Me.KoniecFormuVyberom()
    End Sub

    ''' <summary>
    ''' Toggles the focused column's direction. Any order other than Ascending, including none,
    ''' becomes Ascending. An unsorted column therefore sorts ascending on the first call and
    ''' descending on the next. With Add it appends another sort level; without it, it replaces all
    ''' sorting.
    ''' </summary>
    Sub SortColumn(Optional ByVal Add As Boolean = False)
        Dim strSmer As ColumnSortOrder
        ' prepinanie smeru
        If Me.GridView.FocusedColumn.SortOrder = ColumnSortOrder.Ascending Then
            strSmer = ColumnSortOrder.Descending
        Else
            strSmer = ColumnSortOrder.Ascending
        End If
        If Add = False Then
            ' Clearing the sort moves the focus, so the focused object is saved beforehand and
            ' looked up again afterwards.
            Me.SaveGridRowPosition(Me.GridView)
            Me.GridView.SortInfo.ClearSorting()
            Me.LoadGridRowPosition(Me.GridView)
        End If
        Me.GridView.SortInfo.Add(Me.GridView.FocusedColumn, strSmer)
        ' Notifies derived code after the new sort order is in place.
        OnColumnSorting(Me.GridView.FocusedColumn)
    End Sub
    ''' <summary>
    ''' Stores the focused row object in AktualnyRiadok for LoadGridRowPosition. In the LINQ case
    ''' the object is read from the panel's own GridView rather than from lGridView.
    ''' </summary>
    Public Sub SaveGridRowPosition(ByVal lGridView As DevExpress.XtraGrid.Views.Grid.GridView)
        If Not lGridView Is Nothing Then
            If Me.IsLinqDatasource Then
                AktualnyRiadok = CType(Me.Data.GetFocusedDataObject(Me.GridView), XPObjectObneDor)
            Else
                ' Pre XPServerCollection atd
                AktualnyRiadok = lGridView.GetRow(lGridView.FocusedRowHandle)
            End If
        End If
    End Sub
    Public Sub LoadGridRowPosition(ByVal lGridView As DevExpress.XtraGrid.Views.Grid.GridView)
        Dim RowPozicia As Integer
        If Not IsNothing(AktualnyRiadok) Then
            ' Matches type names containing "Anonymous" or "anonymous", as produced for projected
            ' rows. No position is restored for them.
            If AktualnyRiadok.GetType.Name.Contains("nonymous") Then
                Exit Sub
            End If
        End If
        ' The stored object is turned back into a row position and focused. A Nothing
        ' AktualnyRiadok is passed on to GetRowPosition as it is.
        RowPozicia = Me.GetRowPosition(AktualnyRiadok, False)
        Me.SetRowPosition(RowPozicia)
    End Sub

    Public Sub AddIconColumn(ByVal lColumnName As String)
        Dim Stlpec As GridColumn
        Dim StlpecIkona As GridColumn
        Dim repositoryItemPictureEdit1 As RepositoryItemPictureEdit
        ' Turns the parent form's layout helper flag on or off, so that swapping columns here is
        ' not recorded as a user layout change. It does nothing unless the grid sits directly in a
        ' uPanelGrid whose form is a bXtraForm with a PomocnySpravcaRozlozeni.
        Dim NastavMeniloSaRozlozenie = Sub(hodnota As Boolean)
                                           If Me.GridControl?.Parent IsNot Nothing AndAlso TypeOf Me.GridControl.Parent Is uPanelGrid AndAlso TypeOf CType(Me.GridControl.Parent, uPanelGrid).ParentForm Is bXtraForm AndAlso CType(CType(Me.GridControl.Parent, uPanelGrid).ParentForm, bXtraForm)?.PomocnySpravcaRozlozeni IsNot Nothing Then
                                               CType(CType(Me.GridControl.Parent, uPanelGrid).ParentForm, bXtraForm).PomocnySpravcaRozlozeni.NenastavujMeniloSaRozlozenie = hodnota
                                           End If
                                       End Sub
        NastavMeniloSaRozlozenie(True)
        ' The column indexer looks columns up by field name. Any existing column for that field is
        ' removed, so the icon column replaces it instead of duplicating it.
        Stlpec = Me.GridView.Columns(lColumnName)
        If Not Stlpec Is Nothing Then
            Me.GridView.Columns.Remove(Stlpec)
        End If
        StlpecIkona = New GridColumn
        repositoryItemPictureEdit1 = New RepositoryItemPictureEdit()
        ' The picture editor is registered in the grid's repository so the column can use it as
        ' its in-place editor.
        Me.GridControl.RepositoryItems.Add(repositoryItemPictureEdit1)
        Me.GridView.Columns.Add(StlpecIkona)
        StlpecIkona.Caption = ""
        StlpecIkona.ColumnEdit = repositoryItemPictureEdit1
        StlpecIkona.FieldName = lColumnName
        StlpecIkona.Name = "colIkona" + lColumnName
        StlpecIkona.Width = 25
        StlpecIkona.OptionsColumn.ReadOnly = True
        StlpecIkona.Visible = True
        ' VisibleIndex 0 puts the icon first. The column is 25 px wide with a fixed width, cannot
        ' be focused, moved or resized, and is hidden from the customization form, so users cannot
        ' rearrange it.
        StlpecIkona.VisibleIndex = 0
        StlpecIkona.OptionsColumn.AllowFocus = False
        StlpecIkona.OptionsColumn.AllowMove = False
        StlpecIkona.OptionsColumn.AllowSize = False
        StlpecIkona.OptionsColumn.FixedWidth = True
        StlpecIkona.OptionsColumn.ShowCaption = False
        StlpecIkona.OptionsColumn.ShowInCustomizationForm = False
        ' The flag is reset only on this path; an exception above would leave it set.
        NastavMeniloSaRozlozenie(False)
    End Sub

    Public Shared Sub ZobrazenieVystrahyDeleteUow(ByVal luow As UnitOfWorkSun, ByVal PorusenePravidlaStr As String)

        ' The splash screen state is switched around the warning and switched back after it.
        AplikaciaWin.SplashShownHiden(True)
        Info.Vystraha(My.Resources.Záznam_nemôže_byť_vymazaný, PorusenePravidlaStr)
        AplikaciaWin.SplashShownHiden(False)

    End Sub

    Public Shared Sub ZobrazenieVystrahyDelete(ByVal lMazanyObject As XPObjectObneDor, ByVal PorusenePravidlaStr As String)
    End Sub

    Public Shared Sub ZobrazenieVystrahySave(ByVal lMazanyObject As XPObjectObneDor, ByVal PorusenePravidlaStr As String, ByVal comit As Boolean)
        Dim Message As String
        Message = ""
        If Not lMazanyObject Is Nothing Then
            ' Builds the message as class name, a colon and LogString, for example "Customer: <log
            ' text>". With no object, the Viac_objektov resource text is used instead.
            Message = lMazanyObject.ClassInfo.ClassType.Name & ": " & lMazanyObject.LogString
        Else
            Message = My.Resources.Viac_objektov
        End If
        Info.Vystraha(Message, "", PorusenePravidlaStr)
    End Sub

    Private Sub ZobrazenieObjectvo(ByVal sender As XPObjectObneDor, ByVal ZoznamObjektov As System.Collections.ICollection)
        AplikaciaWin.SplashShownHiden(True)
        ' Only if the user answers Yes is the list of referencing objects shown, in a modal
        ' GridReferencie that is disposed straight after.
        If Info.Yn(My.Resources.Záznam_nemôže_byť_vymazaný_pre, My.Resources.Zobraziť_zoznam_použití) Then
            Dim frmReferencie As New GridReferencie(oAplikaciaWin, ZoznamObjektov)
            frmReferencie.ShowDialog()
            frmReferencie.Dispose()
        End If
        AplikaciaWin.SplashShownHiden(False)
    End Sub

    ''' <summary>
    ''' Builds a text report on the connection, the table schema, record counts and the grid columns
    ''' for lDataSource, then shows it. Unless lenTabulka is set, it then shows system info as well.
    ''' </summary>
    Public Shared Sub InfoCtrlS(ByVal lDataSource As Object, ByVal oAplikaciaData As AplikaciaData, ByVal ObjectType As Type, ByVal upanel As uPanelGrid, Optional ByVal lenTabulka As Boolean = False)
        Dim Sprava As String = ""
        Dim co As UnitOfWorkSun = Nothing
        Dim XpoSource As XPServerCollectionSourceSun
        Dim TypDat As Type
        Dim TriedaInfo As DevExpress.Xpo.Metadata.XPClassInfo
        Dim PocetVPanelGrid As Integer
        Dim nTypSlova As eTypSlova
        Dim NazovTabulky As String
        Dim JeCiselnik As Boolean
        Dim PoradieKolekcie As Integer
        Dim StlpceText As String
        Dim PocetZobrazenych As Integer

        ' The unit of work is found from the source type. Session is a late-bound call on Object,
        ' resolved at run time.
        If TypeOf lDataSource Is DevExpress.Xpo.Helpers.XpoServerModeCore Then
            co = lDataSource.Session
        ElseIf TypeOf lDataSource Is LinqInstantFeedbackSourceSun Then
            co = CType(lDataSource, LinqInstantFeedbackSourceSun).QueryHelper.Uow
        ElseIf TypeOf lDataSource Is XPCollectionSun Or TypeOf lDataSource Is XPServerCollectionSource Or TypeOf lDataSource Is IXpoCollectionSun Then
            co = lDataSource.Session
        End If

        TypDat = lDataSource.GetType
        If Not upanel Is Nothing Then
            ' When a panel is given, its grid's current data source type decides the branch.
            ' lDataSource is then expected to be that same source, since the else branch casts it
            ' directly.
            TypDat = upanel.GridControl.DataSource.GetType
        End If
        If Not TypDat Is GetType(XPServerCollectionSourceSun) Then
            ' These are exact type checks, so subclasses of XPCollectionSun or the LINQ source
            ' fall through to the IXpoCollectionSun test. The new server-mode source reuses each
            ' source's criteria so the FixedFilter line shows that filter. Any other source type
            ' ends the method without showing anything.
            If lDataSource.GetType Is GetType(XPCollectionSun) Then
                XpoSource = New XPServerCollectionSourceSun(co, ObjectType, CType(lDataSource, XPCollectionSun).Criteria, False)
            ElseIf lDataSource.GetType Is GetType(LinqInstantFeedbackSourceSun) Then
                XpoSource = New XPServerCollectionSourceSun(co, ObjectType, CType(lDataSource, LinqInstantFeedbackSourceSun).QueryHelper.WhereCriteria, False)
            ElseIf TypeOf lDataSource Is IXpoCollectionSun Then
                XpoSource = New XPServerCollectionSourceSun(co, ObjectType, CType(lDataSource, IXpoCollectionSun).iCriteria, False)
            Else
                Exit Sub
            End If
        Else
            XpoSource = DirectCast(lDataSource, XPServerCollectionSourceSun)
        End If

        Sprava = Sprava & String.Format("ROT: {0}/{1}-{2}{3}{3}", co.AplikaciaData.ROT.AppRok.Rok, co.AplikaciaData.ROT.Obdobie.ToString, co.AplikaciaData.ROT.Aplikacia.ToString, vbNewLine)
        Sprava = Sprava & String.Format(My.Resources.DATABÁZA_0, vbNewLine)
        Sprava = Sprava & String.Format(My.Resources._Server_0_1, co.AplikaciaData.AktualneDatoveProstredie.Server, vbNewLine)
        Sprava = Sprava & String.Format(My.Resources._Databáza_0_1, co.Connection.Database, vbNewLine)
        Sprava = Sprava & String.Format(My.Resources._Používateľ_0_1, co.AplikaciaData.AktualneDatoveProstredie.DbUzivatel, vbNewLine)
        Sprava = Sprava & String.Format(" Connection: {0}{1}", co.Connection.ToString, vbNewLine)
        Sprava = Sprava & String.Format(My.Resources._Verzia_dát_0_1, co.AplikaciaData.AktualnaVerziaDat, vbNewLine)
        Sprava = Sprava & String.Format(My.Resources._Požadovaná_verzia_dát_0_1, co.AplikaciaData.SpolocneAppData.PotrebnaVerziaDat, vbNewLine)
        Sprava = Sprava & vbNewLine
        Sprava = Sprava & String.Format(My.Resources.TABUĽKA_0, vbNewLine)
        Sprava = Sprava & String.Format(" {0} [{1}]{2}", XpoSource.ObjectClassInfo.TableName, XpoSource.ObjectClassInfo.FullName, vbNewLine)
        Sprava = Sprava & vbNewLine

        NazovTabulky = ""
        TriedaInfo = co.Dictionary.GetClassInfo(ObjectType)
        nTypSlova = eTypSlova.viacSlov
        ObneDor.Fw.Data.AplikaciaData.NazovTabulkyXPClassInfo(nTypSlova, TriedaInfo, NazovTabulky)
        If Not String.IsNullOrEmpty(NazovTabulky) Then
            Sprava = Sprava & String.Format("{0} {1}{2}", My.Resources._Názov_tabuľky, NazovTabulky.ToString, vbNewLine)
            Sprava = Sprava & vbNewLine
        End If
        Sprava = Sprava & String.Format("{0} {1}{2}", My.Resources._Typ_dát_v_gride, lDataSource.GetType.Name.ToString, vbNewLine)

        If TriedaInfo.IsPersistent Then
            ' Count() is evaluated over the whole persistent class with no criteria. It counts the
            ' table, not the filtered view; the displayed count comes from the panel's status
            ' caption.
            PocetVPanelGrid = CInt(co.Evaluate(ObjectType, CriteriaOperator.Parse("Count()"), Nothing))
            Sprava = Sprava & String.Format("{0} {1}{2}", My.Resources._Celkový_počet_záznamov, PocetVPanelGrid.ToString, vbNewLine)
        Else
            PocetVPanelGrid = 0
            Sprava = Sprava & String.Format("{0} {1}{2}", My.Resources._Celkový_počet_záznamov, "<NonPersistent>", vbNewLine)
        End If
        If Not upanel Is Nothing Then
            Sprava = Sprava & String.Format("{0} {1}{2}", My.Resources._Počet_zobrazených, upanel.BarStaticPocetZaznamov.Caption.ToString, vbNewLine)
        End If
        Sprava = Sprava & vbNewLine
        Sprava = Sprava & String.Format(" FixedFilter: {0}{1}", XpoSource.FixedFilterString, vbNewLine)
        Sprava = Sprava & vbNewLine

        JeCiselnik = False
        If ObneDor.Fw.Data.AplikaciaData.JeCiselnikovaTabulka(TriedaInfo) = TypTabulkyAttribute.Ciselnik.Ano Then
            JeCiselnik = True
        End If
        Sprava = Sprava & String.Format("{0} {1}{2}", My.Resources._Číselníková_tabuľka, IIf(JeCiselnik, My.Resources.ANO, My.Resources.NIE0).ToString, vbNewLine)
        Sprava = Sprava & vbNewLine

        If Not XpoSource.ObjectClassInfo Is Nothing AndAlso Not XpoSource.ObjectClassInfo.Table Is Nothing Then
            Sprava = Sprava & String.Format(My.Resources.STĹPCE_1_0, vbNewLine, XpoSource.ObjectClassInfo.Table.Columns.Count)
            ' Fixed-width layout: name padded to 32, size right-aligned in 10, type padded to 20.
            ' Longer values are not cut, so they shift the columns after them on that line.
            Sprava = Sprava & String.Format("  {0}  {1}  {2}{3}", My.Resources.Názov.PadRight(32), My.Resources.Veľkosť.PadLeft(10), My.Resources.Typ.PadRight(20), vbNewLine)
            For Each StlpecTabulky As DevExpress.Xpo.DB.DBColumn In XpoSource.ObjectClassInfo.Table.Columns
                Sprava = Sprava & String.Format("  {0}  {1}  {2}{3}", StlpecTabulky.Name.PadRight(32), StlpecTabulky.Size.ToString.PadLeft(10), StlpecTabulky.ColumnType.ToString.PadRight(20), vbNewLine)
            Next
            Sprava = Sprava & vbNewLine
            Sprava = Sprava & vbNewLine

            Sprava = Sprava & String.Format(My.Resources.KOLEKCIE_0, vbNewLine)
            Sprava = Sprava & String.Format("  {0} {1}  {2}{3}", "  ", My.Resources.Názov.PadRight(32), My.Resources.Typ.PadRight(20), vbNewLine)
            PoradieKolekcie = 0
            For Each Kolekcia As DevExpress.Xpo.Metadata.ReflectionPropertyInfo In TriedaInfo.CollectionProperties
                PoradieKolekcie += 1
                ' Collections are numbered from 1 and padded to 2 characters, so numbers up to 99
                ' stay aligned.
                Sprava = Sprava & String.Format("  {0} {1}  {2}{3}", PoradieKolekcie.ToString.PadRight(2), Kolekcia.Name.PadRight(32), Kolekcia.CollectionElementType.TableName.PadRight(20), vbNewLine)
            Next
            Sprava = Sprava & vbNewLine
            Sprava = Sprava & vbNewLine

            Sprava = Sprava & String.Format("INDEXY ({1}){0}", vbNewLine, XpoSource.ObjectClassInfo.Table.Indexes.Count)
            StlpceText = ""
            For Each IndexTabulky As DevExpress.Xpo.DB.DBIndex In XpoSource.ObjectClassInfo.Table.Indexes
                StlpceText = ""
                For Each NazovStlpca As String In IndexTabulky.Columns
                    ' Column names are joined with trailing spaces. A unique index on Kod and Rok
                    ' is printed as "Kod Rok  - IsUnique", with two spaces before the dash.
                    StlpceText = StlpceText & NazovStlpca & " "
                Next
                If IndexTabulky.IsUnique Then
                    StlpceText = StlpceText & " - IsUnique"
                End If
                Sprava = Sprava & String.Format("  {0}{1}", StlpceText, vbNewLine)
            Next
            Sprava = Sprava & vbNewLine

            StlpceText = ""
            If Not XpoSource.ObjectClassInfo.Table.PrimaryKey Is Nothing Then
                For Each NazovStlpca As String In XpoSource.ObjectClassInfo.Table.PrimaryKey.Columns
                    StlpceText = StlpceText & NazovStlpca & " "
                Next
                Sprava = Sprava & String.Format("PrimaryKey: {0}{1}", StlpceText, vbNewLine)
            End If
            Sprava = Sprava & vbNewLine
            Sprava = Sprava & vbNewLine

            Sprava = Sprava & String.Format("FOREIGNKEYS ({1}){0}", vbNewLine, XpoSource.ObjectClassInfo.Table.ForeignKeys.Count)
            For Each CudziKluc As DevExpress.Xpo.DB.DBForeignKey In XpoSource.ObjectClassInfo.Table.ForeignKeys
                ' Each foreign key is listed by its referenced table and the number of columns in
                ' the key.
                Sprava = Sprava & String.Format("  {0} ({1}){2}", CudziKluc.PrimaryKeyTable, CudziKluc.Columns.Count, vbNewLine)
            Next
        End If

        If Not upanel Is Nothing Then
            PocetZobrazenych = 0
            For Each StlpecGridu As GridColumn In upanel.GridView.Columns
                If StlpecGridu.Visible Then
                    PocetZobrazenych += 1
                End If
            Next
            Sprava = Sprava & vbNewLine
            Sprava = Sprava & String.Format("{0} {1}{2}", My.Resources.STĹPCE_PREHĽADU, upanel.GridView.Columns.Count.ToString, vbNewLine)
            Sprava = Sprava & String.Format("{0} {1}{2}", My.Resources._Zobrazené_stĺpce, PocetZobrazenych.ToString, vbNewLine)
            ' Hidden columns are worked out by subtraction. For example, 12 columns with 9 visible
            ' gives 3 hidden.
            Sprava = Sprava & String.Format("{0} {1}{2}", My.Resources._Skryté_stĺpce, (upanel.GridView.Columns.Count - PocetZobrazenych).ToString, vbNewLine)
        End If
        Sprava = Sprava & vbNewLine
        Sprava = Sprava & vbNewLine

        Sprava = Sprava & "AplikaciaData:" & vbNewLine
        If Not upanel Is Nothing Then
            For Each Polozka As KeyValuePair(Of String, AplikaciaData) In upanel.oAplikaciaWin.oAplikaciaMain.ApDataDict
                ' Lists every loaded AplikaciaData with its application, year and the
                ' AutoCreateOption of its data layer.
                Sprava = Sprava & String.Format("{0} {1} {2}{3}", Polozka.Value.ROT.Aplikacia.ToString, Polozka.Value.ROT.AppRok.Rok.ToString, Polozka.Value.DefaultDataLayerSun.AutoCreateOption.ToString, vbNewLine)
            Next
        End If
        Sprava = Sprava & vbNewLine
        Sprava = Sprava & vbNewLine

        Info.ZobrazitText(My.Resources.Databáza_info, Sprava, True, True)
        If Not lenTabulka Then
            Info.ZobrazitText(My.Resources.Systémové_info, SystemoveInfo.Vrat(oAplikaciaData), True, True)
        End If
    End Sub


    ''' <summary>
    ''' Opens TlacUni modally as a report chooser for the panel. The list shows the common reports
    ''' first, then the panel's own reports.
    ''' </summary>
    Public Shared Sub TlacGridu(ByVal oAplikaciaWin As AplikaciaWin, ByVal lupanel As uPanelGrid, ByVal leditpanel As _frmEditDetail,
                            ByVal lPrintReports As Dictionary(Of String, ObjektTlace), ByVal lCommonPrintReports As Dictionary(Of String, ObjektTlace))
        Dim _tParametre As EditDetailParametre
        Dim _omForm As TlacUni
        Dim KlucHodnota As System.Collections.Generic.KeyValuePair(Of String, ObjektTlace)

        _tParametre = New EditDetailParametre
        ' A new tAnalyzaSql in its own UnitOfWorkSun serves as the edit object. With Commit set to
        ' False, the dialog does not commit it.
        _tParametre.EditObject = New tAnalyzaSql(New UnitOfWorkSun(oAplikaciaWin.AplikaciaData))
        _tParametre.Commit = False
        _tParametre.EditMod = EditMod.Oprava
        _tParametre.AplikaciaWin = oAplikaciaWin
        _tParametre.PanelGrid = lupanel
        _omForm = New TlacUni(_tParametre)
        _omForm.CommonPrintReports = lCommonPrintReports
        _omForm.PrintReports = lPrintReports
        _omForm.editpanel = leditpanel
        _omForm.BarHlavny.Visible = False
        _omForm.ListBox1.Visible = True
        If Not IsNothing(lCommonPrintReports) Then
            For Each KlucHodnota In lCommonPrintReports
                ' Underscores become spaces for display, for example "Monthly_Summary" becomes
                ' "Monthly Summary". A key present in both dictionaries is listed twice.
                _omForm.ListBox1.Items.Add(KlucHodnota.Key.Replace("_", " "))
            Next
        End If
        If Not IsNothing(lPrintReports) Then
            For Each KlucHodnota In lPrintReports
                _omForm.ListBox1.Items.Add(KlucHodnota.Key.Replace("_", " "))
            Next
        End If
        _omForm.ShowDialog()
        ' The form is disposed once the modal dialog returns.
        _omForm.Dispose()
    End Sub


End Class
