' Restores saved grid column layouts, deletes the selected rows, and opens edit forms for the
' panel's grid. RestoreDefaultGridColumns resolves the row type, then uses NeexistujeSuborDC to
' look for a DC_*.xml layout file and loads it into a GridView. Vymaz collects the selected
' objects into FocusedDataObjects and deletes them one by one while the grid is locked. It then
' commits or rolls back the shared Uow and refocuses a neighbouring row, with DeleteRollback and
' DeleteRow as helpers. The EditacnyFormularSpust overloads all lead into one method, which
' adjusts the edit mode and fills an EditDetailParametre through NastavEditModNovy or SetEdpOprava
' according to Rezim. That method then creates and shows a form of type EditForm.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.AplikaciaBase
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Helpers
Imports System.ComponentModel
Imports System.ComponentModel.DesignerCategoryAttribute
Imports System.ComponentModel.ToolboxItemAttribute
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports ObneDor.Fw.Win.SpolFun
Imports DevExpress.XtraGrid.Columns
Imports System.Xml
Imports System.Text.RegularExpressions

Partial Public Class uPanelGrid
    Inherits bPanelData
    Implements IPanelRozlozenia, IPanelStlpce, IBarColorController

    ''' <summary>
    ''' Builds the layout file path into lSuborCesta and returns True when no file exists there. The
    ''' name is DC_, then Item2 of NedavajTypObjektuDoNazvuDCSuboru when its Item1 is True or else
    ''' the type's Name, then an optional _ plus DC_Postfix, then .xml. For type Order with
    ''' DC_Postfix "A" this gives {dir}DC_Order_A.xml, and with BezPostfixu True it gives
    ''' {dir}DC_Order.xml. lSuborCesta is overwritten on every call, even when the file is missing.
    ''' </summary>
    Private Function NeexistujeSuborDC(ColType As Type, lEnumDefDir As EnumDefDir, ByRef lSuborCesta As String, Optional ByVal BezPostfixu As Boolean = False) As Boolean
        Dim lDefaultCesta As String = ""
        Dim NeexistujeSubor As Boolean = True
        ' The result of DefaultDir is put in front of DC_ with no separator added, so it must
        ' already end with one. The cast throws InvalidCastException unless oAplikaciaData is an
        ' AplikaciaBase.
        lDefaultCesta = DirectCast(oAplikaciaData, AplikaciaBase).Cesty.DefaultDir(Base.Cesty.eTypDefault.GridColumns, lEnumDefDir)
        Dim lDC_Postfix As String = ""
        ' A null or empty DC_Postfix adds nothing, so the name ends directly in .xml.
        If BezPostfixu = False Then
            If Not String.IsNullOrEmpty(DC_Postfix) Then
                lDC_Postfix = "_" & DC_Postfix
            End If
        End If
        If NedavajTypObjektuDoNazvuDCSuboru.Item1 Then
            lSuborCesta = String.Format("{0}DC_{1}{2}.xml", lDefaultCesta, NedavajTypObjektuDoNazvuDCSuboru.Item2, lDC_Postfix)
        Else
            lSuborCesta = String.Format("{0}DC_{1}{2}.xml", lDefaultCesta, ColType.Name, lDC_Postfix)
        End If
        If My.Computer.FileSystem.FileExists(lSuborCesta) Then
            NeexistujeSubor = False
        End If
        Return NeexistujeSubor
    End Function

    ''' <summary>
    ''' Loads a saved column layout into oView and returns True on success. It returns False when no
    ''' row type can be found, when no layout file exists, or when RestoreLayoutFromXml throws. Once
    ''' a type is found and a file exists, the group panel is hidden whether the restore succeeds or
    ''' fails, because the Finally block runs after both.
    ''' </summary>
    Public Function RestoreDefaultGridColumns(ByVal oView As GridView, Optional ByVal Oznamovat As Boolean = False) As Boolean
        Dim lres As Boolean = True
        Dim ColType As Type = Nothing

        ' The row type is chosen in this order: the element type of the bound DataSource, then
        ' DataTypeCollection, then PomObjectType. The first one that is not Nothing names the
        ' layout file.
        If Me.DataSource IsNot Nothing Then
            ColType = GetCollectionObjectType(Me.DataSource)
        End If

        If ColType Is Nothing Then
            ColType = Me.DataTypeCollection
            If ColType Is Nothing Then
                ColType = Me.PomObjectType
            End If
        End If

        If ColType IsNot Nothing Then
            Dim lSuborCesta As String = ""
            ' najprv pokus o nastavenie systémových stĺpcov
            Dim NeexistujeSubor As Boolean = True
            ' The system directory is checked only for Pravnik or Bukna users and only when
            ' DC_Postfix is set. With an empty postfix the result of the first check is discarded
            ' and the user directory is tried instead.
            If oAplikaciaData.SpolocneAppData.Pravnik Or oAplikaciaData.SpolocneAppData.Bukna Then
                NeexistujeSubor = NeexistujeSuborDC(ColType, EnumDefDir.Sys, lSuborCesta)
                If String.IsNullOrEmpty(DC_Postfix) = True Then
                    NeexistujeSubor = True
                Else
                    If NeexistujeSuborDC(ColType, EnumDefDir.Sys, lSuborCesta, True) Then
                        NeexistujeSubor = True
                    End If
                End If
            End If
            If NeexistujeSubor = True Then
                ' In the user directory the file with the postfix is tried first and the one
                ' without it second. If neither exists the method returns False and oView is left
                ' unchanged. With DC_Postfix "A" it checks DC_Order_A.xml, then DC_Order.xml, and
                ' lSuborCesta ends up naming whichever one was found.
                If NeexistujeSuborDC(ColType, EnumDefDir.Usr, lSuborCesta) Then
                    If String.IsNullOrEmpty(DC_Postfix) Then
                        Return False
                    Else
                        If NeexistujeSuborDC(ColType, EnumDefDir.Usr, lSuborCesta, True) Then
                            Return False
                        End If
                    End If
                End If
            End If
            ' Holding Ctrl during a restore with Oznamovat set shows the resolved layout path to
            ' the user.
            If Oznamovat Then
                If (Control.ModifierKeys).HasFlag(Keys.Control) Then
                    Info.Oznam(lSuborCesta)
                End If
            End If
            Try
                ' In the older mode every column is hidden first, so columns the XML does not
                ' mention stay hidden after the restore. In NoveStlpce mode the columns are
                ' removed completely and rebuilt from the file, using the option layout from
                ' ParentbXtraForm.LayNew.
                If Not oAplikaciaData.SpolocneAppData.NoveStlpce Then
                    PovypinajStlpce()
                    oView.RestoreLayoutFromXml(lSuborCesta)
                Else
                    oView.Columns.Clear()
                    oView.RestoreLayoutFromXml(lSuborCesta, ParentbXtraForm.LayNew.GridViewOptionsOrginal)
                End If
                lres = True
            Catch ex As Exception
                lres = False
            Finally
                oView.OptionsView.ShowGroupPanel = False
            End Try
        Else
            lres = False
        End If
        Return lres
    End Function
    ''' <summary>
    ''' Sets VisibleIndex to -1 on every column of the panel's GridView. This hides the columns but
    ''' keeps them in the Columns collection.
    ''' </summary>
    Private Sub PovypinajStlpce()
        Dim gcol As GridColumn
        For Each gcol In GridView.Columns
            gcol.VisibleIndex = -1
        Next
    End Sub
    ''' <summary>
    ''' Commits the shared Uow. Any exception, including a constraint violation, passes up to Vymaz,
    ''' which wraps it in a message for the user.
    ''' </summary>
    Private Sub VymazCommit()
        Dim lerr As Exception = Nothing

        Uow.CommitChanges()
    End Sub
    ''' <summary>
    ''' Deletes the selected rows, or the focused row when none is selected, after confirmation.
    ''' Each object goes through events, validation, and commit or rollback depending on Rezim, and
    ''' focus is then restored near the deleted rows. Returns at once when VymazDisabled is set.
    ''' </summary>
    Public Overridable Sub Vymaz()
        If VymazDisabled Then
            Return
        End If

        ' With nothing selected, the focused row is selected, so a single focused row can be
        ' deleted without an explicit selection.
        If GridView.GetSelectedRows.Length = 0 Then
            GridView.SelectRow(GridView.FocusedRowHandle)
        End If

        UzBolVymazCommit = False

        If GridView.GetSelectedRows.Length > 0 Then
            Dim lNewFocusedRow As Integer = 0
            ' The row to focus afterwards is the visible row just before the first selected one.
            ' If there is none, as when the selection starts at the top, the row just after the
            ' last selected one is used. Selected handles 3 to 5 give row 2, and 0 to 2 give row
            ' 3.
            lNewFocusedRow = GridView.GetDataSourceRowIndex(GridView.GetPrevVisibleRow(GridView.GetSelectedRows(0)))

            If lNewFocusedRow < 0 Then
                lNewFocusedRow = GridView.GetDataSourceRowIndex(GridView.GetNextVisibleRow(GridView.GetSelectedRows(GridView.GetSelectedRows.Length - 1)))
            End If

            Dim orow As XPObjectObneDor
            Dim ftrow As XPObjectObneDor
            ' orow is the object to refocus after deletion and ftrow is the first selected object;
            ' in LINQ mode both are the focused object. Whenever a row is kept because of a veto,
            ' a refusal or failed validation, orow is reset to ftrow so focus returns to the first
            ' selected row.
            If Me.IsLinqDatasource Then
                orow = Me.Data.GetFocusedDataObject(GridView)
                ftrow = orow
            Else
                orow = GridView.GetRow(GridView.GetRowHandle(lNewFocusedRow))
                ftrow = GridView.GetRow(GridView.GetSelectedRows(0))
            End If

            Dim lRowCount As Integer = GridView.SelectedRowsCount

            Dim lKontrola As New KontrolaOperacie(oAplikaciaData)
            ' With rows selected, the user must answer yes and KontrolaOperacie must confirm the
            ' delete operation. AndAlso keeps the second check from running after a no. With zero
            ' rows the block runs without asking.
            If (lRowCount > 0 AndAlso Info.Yn(String.Format(My.Resources.Resources.Chcete_skutočne_odstrániť_0_oz,
                                                             GridView.GetSelectedRows.Length,
                                                             oAplikaciaData.NazovTabulky(Uow, ObjectType, eTypSlova.Singular), vbCrLf)) _
            AndAlso lKontrola.KontrolaPotvrdena(eTypOperacie.Výmaz)) _
                OrElse lRowCount = 0 Then

                FocusedDataObjects = New ArrayList

                ' NerobCriteria stays True during deletion. It is set back to False after the
                ' loop, or when BeforeDeleteSelection cancels or throws.
                Uow.NerobCriteria = True
                For i As Integer = 0 To GridView.GetSelectedRows.Length - 1
                    ' All objects are collected before any deletion, so the loop below works on a
                    ' fixed list rather than on grid handles that change as rows go away. Rows
                    ' that GetRowPodlaTypu cannot resolve are skipped.
                    Dim u As Object = Me.GetRowPodlaTypu(GridView.GetSelectedRows(i))
                    If Not u Is Nothing Then
                        FocusedDataObjects.Add(u)
                    End If
                Next

                Try
                    Dim lcancel As Boolean
                    ' A handler can set lcancel to stop the whole deletion before anything
                    ' changes.
                    RaiseEvent BeforeDeleteSelection(FocusedDataObjects, lcancel)
                    If lcancel Then
                        Uow.NerobCriteria = False
                        Exit Sub
                    End If
                Catch ex As Exception
                    Uow.NerobCriteria = False
                    Throw
                End Try

                AplikaciaWin.AktualizujProgress(My.Resources.Resources.Výmaz_označených_záznamov, "", FocusedDataObjects.Count.ToString, -1, True, False)
                Dim statusspravy As New List(Of String)
                Dim PorusenePravidla As New List(Of List(Of String))
                Dim statusstring As String = ""
                Dim pocetvymazanych As Integer = 0

                Dim UpravitOnCommit As Boolean = True
                Dim UzBolBeginUpdate As Boolean = False

                If FocusedDataObjects.Count > 0 Then

                End If

                ' UpravitOnCommit is set to True and never changed here, so the grid is locked for
                ' the loop. Each path below that throws ends both updates before it throws, and
                ' the normal path ends them after the final commit.
                If UpravitOnCommit Then
                    GridView.BeginUpdate()
                    GridView.BeginDataUpdate()
                End If

                BatchUpdateInProgress = True
                For Each rr As XPObjectObneDor In FocusedDataObjects
                    pocetvymazanych = pocetvymazanych + 1
                    AplikaciaWin.AktualizujProgress(String.Format(My.Resources.Resources.Prebieha_výmaz_záznamu_0_1, pocetvymazanych, FocusedDataObjects.Count), "", "", pocetvymazanych, True, False)
                    ' Cancelling in the progress dialog ends the loop, and the objects already
                    ' processed still go through the commit or rollback after the loop. The flag
                    ' is reset so the next operation does not start as cancelled.
                    If PomocneFunkcie.ProgressCancelled Then
                        PomocneFunkcie.ProgressCancelled = False
                        Exit For
                    End If

                    If rr IsNot Nothing Then

                        ' These handlers let the object report delete warnings and found
                        ' references through the panel while it is being deleted.
                        AddHandler rr.DeleteOznam, AddressOf ZobrazenieVystrahyDelete
                        AddHandler rr.NajdeneReferencie, AddressOf ZobrazenieObjectvo

                        Dim lCancel As Boolean = False
                        ' BeforeDelete can veto a single object and add lines to statusspravy. A
                        ' veto skips the deletion and shows those lines in the branch at the end
                        ' of the loop body.
                        RaiseEvent BeforeDelete(rr, lCancel, statusspravy)
                        If lCancel = False Then
                            ' When Uow.Nemazat is True, the object is not deleted and the
                            ' collected status messages are shown instead.
                            If Uow.Nemazat = False Then

                                ' Non-persistent objects are only removed from the bound
                                ' XPBaseCollection. Persistent ones go through DeleteRow, and in
                                ' child modes a server-mode source also drops the object from its
                                ' list right away.
                                If rr.ClassInfo.IsPersistent = False Then
                                    If TypeOf DataSource Is XPBaseCollection Then
                                        DirectCast(DataSource, XPBaseCollection).BaseRemove(rr)
                                    End If
                                Else
                                    Try
                                        DeleteRow(rr)
                                        If Rezim = ePanelRezim.ChildEdit Or Rezim = ePanelRezim.ChildPanel Then
                                            If TypeOf DataSource Is XPServerCollectionSource Then
                                                CType(DataSource, IListSource).GetList.Remove(rr)
                                            End If
                                        End If
                                    Catch ex As Exception
                                        If UpravitOnCommit Then
                                            GridView.EndDataUpdate()
                                            GridView.EndUpdate()
                                        End If
                                        Throw New Exception("Chyba pri výmaze", ex)
                                    End Try
                                End If

                                ' Each processed object adds a line with its LogString and Oid to
                                ' statusstring, which is written to the log after the loop.
                                statusstring = String.Format("{0}{1}: {3} [{2}]{4}", statusstring, "Záznam na výmaz", rr.Oid.ToString, rr.LogString, vbCrLf)
                                ' Parent, Vyber and ChildPanel panels commit after each object
                                ' unless NerobCommitPriDelete is set. Other modes, including
                                ' ChildEdit, only validate here.
                                If Rezim = ePanelRezim.Parent Or Rezim = ePanelRezim.Vyber Or Rezim = ePanelRezim.ChildPanel Then
                                    If NerobCommitPriDelete Then
                                    Else
                                        ' Validation runs before the commit. When it fails,
                                        ' DeleteRollback records the broken rules and undoes the
                                        ' pending change, and the loop goes on with the next
                                        ' object.
                                        If Uow.Validacia(eUowValidacia.CheckVymazat, Nothing, False) Then
                                            Dim strorov As String = String.Format("{0} ({1})", rr.LogString, rr.Oid)
                                            Try
                                                Me.VymazCommit()
                                            Catch ex As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException
                                                If UpravitOnCommit Then
                                                    GridView.EndDataUpdate()
                                                    GridView.EndUpdate()
                                                End If

                                                ' Analyzuj našu originálnu správu jazyka SQL
                                                Dim msg As String = ex.Message.ToLower
                                                Dim confMsg As String = ""

                                                ' Kontrola, či ide o chybu kľúča cudzieho objektu (foreign key)
                                                If msg.Contains("foreign key constraint") Then
                                                    ' Skúsme extrahovať názov tabuľky, ktorá obsahuje referenciu
                                                    Dim lRegex As New System.Text.RegularExpressions.Regex("`([^`]+)`\s*,\s*constraint")
                                                    ' The lowercased message is searched for a
                                                    ' backtick-quoted name followed directly by a comma
                                                    ' and the word constraint. In text such as
                                                    ' (`db`.`items`, constraint the match is items,
                                                    ' because the earlier quoted names are followed by a
                                                    ' dot. The extracted table name is therefore
                                                    ' lowercase.
                                                    Dim lMatch As System.Text.RegularExpressions.Match = lRegex.Match(msg)

                                                    ' Every branch ends by throwing an exception whose
                                                    ' text is the explanation for the user. One
                                                    ' constraint violation therefore stops the whole
                                                    ' loop, with the grid updates already ended.
                                                    If lMatch.Success Then
                                                        Dim tableName As String = lMatch.Groups(1).Value
                                                        confMsg = String.Format("Záznam {0} nemôže byť vymazaný, pretože je použitý v tabuľke '{1}'.", strorov, tableName) & vbCrLf & vbCrLf &
                                                                             "Najprv je potrebné odstrániť všetky závislé záznamy."
                                                    Else
                                                        confMsg = String.Format("Záznam {0} nemôže byť vymazaný, pretože je použitý v iných častiach systému.", strorov) & vbCrLf & vbCrLf &
                                                                             "Najprv je potrebné odstrániť všetky závislé záznamy."
                                                    End If
                                                Else
                                                    ' Ostatné typy obmedzení informatívnou správou
                                                    confMsg = String.Format("Záznam {0} nemôže byť vymazaný z dôvodu existujúcich väzieb na iné záznamy.", strorov) & vbCrLf & vbCrLf &
                                                                             "Najprv je potrebné odstrániť všetky závislé záznamy."
                                                End If

                                                ' Vyhodenie pre zobrazenie používateľovi
                                                Throw New Exception(confMsg, ex)
                                            Catch ex As Exception
                                                ' Any other commit failure is wrapped with a general
                                                ' message after the grid is unlocked.
                                                If UpravitOnCommit Then
                                                    GridView.EndDataUpdate()
                                                    GridView.EndUpdate()
                                                End If
                                                Throw New Exception("Chyba pri výmaze!", ex)
                                            End Try

                                        Else
                                            ' také hlášky daj do globálneho poľa hlášok
                                            DeleteRollback(PorusenePravidla, rr)
                                            'pokracuj
                                            orow = ftrow
                                        End If
                                    End If
                                Else
                                    ' In modes without a per-object commit the deletion is still
                                    ' validated. An object that fails is rolled back and reported,
                                    ' as in the committing modes.
                                    If Uow.Validacia(eUowValidacia.CheckVymazat, Nothing, False) = False Then
                                        DeleteRollback(PorusenePravidla, rr)
                                        'pokracuj
                                        orow = ftrow
                                    End If
                                End If
                            Else
                                ' The collected messages are shown here. If objects remain, a
                                ' question about stopping the rest is added and a yes ends the
                                ' loop; otherwise the messages are shown only as a warning.
                                If statusspravy IsNot Nothing Then
                                    If statusspravy.Count > 0 Then
                                        orow = ftrow
                                        If (FocusedDataObjects.Count - pocetvymazanych) > 0 Then
                                            statusspravy.Add("")
                                            statusspravy.Add(String.Format("Chcete prerušiť mazanie zvyšných {0} vybraných položiek?", (FocusedDataObjects.Count - pocetvymazanych).ToString))
                                        End If
                                        Dim AStatusSpravy(0) As String
                                        ' The array is sized from the message list, and the list
                                        ' is then cleared so one object's messages are not
                                        ' repeated for the next.
                                        AStatusSpravy = New String(statusspravy.Count + 1) {}
                                        Dim ci As Integer = 0
                                        For Each add As String In statusspravy
                                            AStatusSpravy(ci) = add
                                            ci = ci + 1
                                        Next
                                        statusspravy.Clear()

                                        AplikaciaWin.SplashShownHiden(True)
                                        Dim lresYn As Boolean = False
                                        If (FocusedDataObjects.Count - pocetvymazanych) > 0 Then
                                            lresYn = Info.Yn(AStatusSpravy)
                                        Else
                                            lresYn = False
                                            Info.Vystraha(AStatusSpravy)
                                        End If
                                        If lresYn = True Then
                                            PomocneFunkcie.ProgressCancelled = False
                                            Exit For
                                        End If
                                        AStatusSpravy = Nothing
                                        AplikaciaWin.SplashShownHiden(False)
                                    End If
                                End If
                            End If
                        Else
                            ' Same message handling as the Nemazat branch above, here for an
                            ' object vetoed by BeforeDelete.
                            If statusspravy IsNot Nothing Then
                                If statusspravy.Count > 0 Then
                                    orow = ftrow
                                    If (FocusedDataObjects.Count - pocetvymazanych) > 0 Then
                                        statusspravy.Add("")
                                        statusspravy.Add(String.Format("Chcete prerušiť mazanie zvyšných {0} vybraných položiek?", (FocusedDataObjects.Count - pocetvymazanych).ToString))
                                    End If
                                    Dim AStatusSpravy(0) As String
                                    AStatusSpravy = New String(statusspravy.Count + 1) {}
                                    Dim ci As Integer = 0
                                    For Each add As String In statusspravy
                                        AStatusSpravy(ci) = add
                                        ci = ci + 1
                                    Next
                                    statusspravy.Clear()

                                    AplikaciaWin.SplashShownHiden(True)
                                    Dim lresYn As Boolean = False
                                    If (FocusedDataObjects.Count - pocetvymazanych) > 0 Then
                                        lresYn = Info.Yn(AStatusSpravy)
                                    Else
                                        lresYn = False
                                        Info.Vystraha(AStatusSpravy)
                                    End If
                                    If lresYn = True Then
                                        PomocneFunkcie.ProgressCancelled = False
                                        Exit For
                                    End If
                                    AStatusSpravy = Nothing
                                    AplikaciaWin.SplashShownHiden(False)
                                End If
                            End If
                        End If

                        RemoveHandler rr.NajdeneReferencie, AddressOf ZobrazenieObjectvo
                    End If
                Next


                ' zapis do logu
                Me.oAplikaciaData.ZapisLog("Funkcia", ObjectType?.Name, $"Spustený výmaz {pocetvymazanych.ToString} záznamov v {Me.ParentForm?.GetType().Name}/{lpanelName}", statusstring, Nothing)

                ' Reset before the final commit so that commit runs with NerobCriteria False.
                Uow.NerobCriteria = False

                ' A final commit runs in the same modes to cover anything still pending. When the
                ' Uow is marked Nemazat, the transaction is rolled back instead and its Nemazat
                ' flag and TextNemozemMazat are cleared for the next operation.
                If Rezim = ePanelRezim.Parent Or Rezim = ePanelRezim.Vyber Or Rezim = ePanelRezim.ChildPanel Then
                    If NerobCommitPriDelete Then
                    Else
                        Dim pomstr As String = String.Empty
                        If Uow.Nemazat = False Then
                            VymazCommit()
                        Else
                            Uow.RollbackTransaction()
                            Uow.TextNemozemMazat = ""
                            Uow.Nemazat = False
                        End If
                    End If

                End If
                ' A server-mode source is refreshed while the grid is still locked, before
                ' EndUpdate lets it repaint.
                If UpravitOnCommit Then
                    If TypeOf Me.GridView.DataSource Is XpoServerModeCore Then
                        RefreshGrid()
                    End If
                    Me.GridView.EndDataUpdate()
                    Me.GridView.EndUpdate()
                End If
                BatchUpdateInProgress = False

                ' Rule violations gathered by DeleteRollback are shown together: each object's
                ' LogString followed by its validation messages.
                If PorusenePravidla.Count > 0 Then
                    AplikaciaWin.AktualizujProgress("", "", "", -3, False, False)
                    ZobrazitZoznamPorusenychPravidiel(PorusenePravidla, Uow, "")
                End If

                ' Focus is moved to orow according to the source type: by list index for an
                ' XPBaseCollection, or by lookup on Oid for a server-mode source. A LINQ source is
                ' only refreshed and keeps the index worked out before deletion.
                If TypeOf Me.GridView.DataSource Is XPBaseCollection Then
                    lNewFocusedRow = DirectCast(DirectCast(Me.GridView.DataSource, XPBaseCollection), XPBaseCollection).BaseIndexOf(orow)
                ElseIf TypeOf Me.GridView.DataSource Is XpoServerModeCore Then
                    Dim lDH As IListServer = Me.GridView.DataSource
                    If orow IsNot Nothing Then
                        Dim lI As Integer = lDH.GetRowIndexByKey(orow.Oid)
                        lNewFocusedRow = Me.GridView.GetRowHandle(lI)
                        lI = Nothing
                    End If
                    lDH = Nothing
                ElseIf Me.IsLinqDatasource Then
                    Me.RefreshGrid()
                End If
                ' A child panel that committed its deletion refreshes its parent panel's grid.
                If Me.Rezim = ePanelRezim.ChildPanel Then
                    If NerobCommitPriDelete = False Then
                        If Me.ParentPanel IsNot Nothing Then
                            Me.ParentPanel.RefreshGrid()
                        End If
                    End If
                End If

                ' -1 means there is no row to focus, so the current focus is left as it is.
                If lNewFocusedRow <> -1 Then
                    GridView.FocusedRowHandle = GridView.GetRowHandle(lNewFocusedRow)
                End If
            End If
            AplikaciaWin.AktualizujProgress("", "", "", -3, False, False)
        End If
    End Sub
    ''' <summary>
    ''' Adds the object's LogString as one list and the Uow's validation messages as the next, so
    ''' entries come in pairs. It then rolls back and clears Nemazat. The messages are copied with
    ''' ToList before the rollback runs.
    ''' </summary>
    Private Sub DeleteRollback(ByVal PorusenePravidla As List(Of List(Of String)), ByVal rowDataObject As XPObjectObneDor)
        PorusenePravidla.Add(New List(Of String) From {rowDataObject.LogString})
        PorusenePravidla.Add(Me.Uow.ZoznamValidacnychSprav.ToList)
        Me.Uow.RollbackTransaction()
        Me.Uow.Nemazat = False
    End Sub
    ''' <summary>
    ''' Hook that Vymaz uses for persistent objects. Overriding it changes how one object is
    ''' removed, while the validation and commit around it stay the same.
    ''' </summary>
    Protected Overridable Sub DeleteRow(ByVal rowDataObject As XPObjectObneDor)
        rowDataObject.Delete()
    End Sub
    ''' <summary>
    ''' kam and EditFormTyp are not used; the call goes on to the overload that takes only the mode.
    ''' </summary>
    Public Overridable Sub EditacnyFormularSpust(ByVal EditMod As EditMod, ByVal kam As ucStyriEditTlacitka.eSmer, ByVal EditFormTyp As Type)
        EditacnyFormularSpust(EditMod)
    End Sub
    ''' <summary>
    ''' Exits on ZakazEdit before the mode is checked, so this entry point blocks even Prezeranie.
    ''' Otherwise it passes the call on with NovyCopy False.
    ''' </summary>
    Public Overridable Sub EditacnyFormularSpust(ByVal EditMod As EditMod, Optional ByVal CisloKopie As Integer = 0)
        If Me.ZakazEdit Then Exit Sub
        EditacnyFormularSpust(EditMod, False, CisloKopie)
    End Sub
    ''' <summary>
    ''' Adjusts the requested mode and lets handlers cancel. It then fills an EditDetailParametre
    ''' for the current Rezim, locks the object if needed, creates the EditForm type with that
    ''' parameter, and shows it modal or modeless according to the user setting.
    ''' </summary>
    Public Overridable Sub EditacnyFormularSpust(ByVal EditMod As EditMod, ByVal NovyCopy As Boolean, Optional ByVal CisloKopie As Integer = 0)
        If NovyCopy Then
            EditMod = Win.EditMod.Kopia
        End If
        ' The mode is changed in order. A copy request becomes Kopia, and an Oprava in a
        ' browse-only panel becomes Prezeranie. Novy or Kopia is refused when the Novy button is
        ' disabled, and Oprava becomes Prezeranie when the Oprava button is disabled.
        If Me.jePrezeraciMod And EditMod = Win.EditMod.Oprava Then
            EditMod = Win.EditMod.Prezeranie
        End If
        If Not Me.BarButtonItemNovy.Enabled And (EditMod = Win.EditMod.Novy Or EditMod = Win.EditMod.Kopia) Then
            Exit Sub
        End If
        If Not Me.BarButtonItemOprava.Enabled And EditMod = Win.EditMod.Oprava Then
            EditMod = Win.EditMod.Prezeranie
        End If

        ' And binds tighter than Or here, so the test is (not Prezeranie And ZakazEdit) Or
        ' AnotherAddEditHandler. When AnotherAddEditHandler is set, the method exits for every
        ' mode.
        If EditMod <> Win.EditMod.Prezeranie And Me.ZakazEdit Or Me.AnotherAddEditHandler Then Exit Sub

        ' Only types derived from XPObjectObneDor open a form; the base type itself does not.
        If Not ObjectType.IsSubclassOf(GetType(XPObjectObneDor)) Then Exit Sub

        Dim lCancel As Boolean = False
        ' A handler can cancel before anything is created. LenPrehlad is applied after the event,
        ' so it forces Prezeranie whatever mode was reached before.
        RaiseEvent PredEditForm(EditMod, lCancel)
        If lCancel Then Exit Sub
        If Me.LenPrehlad Then EditMod = Win.EditMod.Prezeranie

        Dim lUow As UnitOfWorkSun
        ' Outside LINQ mode the session is read late-bound from the main view's data source. That
        ' source must have a Session member, or this line fails at run time.
        If IsLinqDatasource Then
            lUow = Me.Uow
        Else
            lUow = CType(GridControl.MainView.DataSource, Object).Session
        End If

        Dim lOfc() As Object = Nothing
        Dim lZobrazCh As Boolean = False

        Dim lEDP As New EditDetailParametre
        lEDP.EditMod = EditMod
        lEDP.TypLayout = TypLayout


        Dim ocor As XPObjectObneDor

        Select Case EditMod
            Case Win.EditMod.Novy
                NastavEditModNovy(lUow, lEDP)

            ' A copy is set up like a new object, with the focused row passed as EditObject. If no
            ' row is focused, only the type is passed.
            Case Win.EditMod.Kopia
                NastavEditModNovy(lUow, lEDP)

                If IsLinqDatasource Then
                    ocor = Me.Data.GetFocusedDataObject(GridView)
                Else
                    ocor = GridView.GetRow(GridView.FocusedRowHandle)
                End If
                If ocor IsNot Nothing Then
                    lEDP.EditObject = ocor
                End If

            Case Win.EditMod.Oprava, Win.EditMod.Prezeranie
                If IsLinqDatasource Then
                    ocor = Me.Data.GetFocusedDataObject(GridView)
                Else
                    ocor = GridControl.FocusedView.GetRow(DirectCast(GridControl.FocusedView, GridView).FocusedRowHandle)
                End If
                ' Opening stops when nothing is focused or when GetFormByOid returns True for the
                ' object.
                If ocor Is Nothing Then Exit Sub
                If Me.GetFormByOid(ocor) = True Then Exit Sub
                SetEdpOprava(lEDP, ocor)
                ' With pessimistic locking the object is locked before the form opens, in both
                ' Oprava and Prezeranie. If the lock fails, the form is not opened.
                If lUow.PesimistickeZamykanie Then
                    'save lock here - prezeranie>oprava
                    If Not ZamokWin.Zamkni(ocor, oAplikaciaData) Then
                        Exit Sub
                    End If
                End If
        End Select

        RaiseEvent PredEditFormCreate(lEDP)

        lOfc = New Object() {lEDP}

        ' frmEditCiselnik is the default form type. Activator passes lOfc as the constructor
        ' arguments, so the chosen type needs a constructor that takes one EditDetailParametre.
        If Me.EditForm Is Nothing Then Me.EditForm = GetType(frmEditCiselnik)

        ' A new object in a child panel needs a ParentObject; without one, no form is created.
        If EditMod = Win.EditMod.Novy And Me.Rezim = ePanelRezim.ChildPanel And Me.ParentObject Is Nothing Then Exit Sub
        Dim eform As _frmEditDetail = Activator.CreateInstance(Me.EditForm, lOfc)
        eform.CisloKopie = CisloKopie
        ' A form opened from a ChildEdit panel inside a detail form is added to that form's
        ' ChildEditForms. EndCurrentEdit then pushes the parent's pending binding edits into its
        ' EditCollection.
        If Me.Rezim = ePanelRezim.ChildEdit And TypeOf Me.ParentForm Is _frmEditDetail Then
            Dim frmEditDetail As _frmEditDetail = CType(Me.ParentForm, _frmEditDetail)
            frmEditDetail.ChildEditForms.Add(eform)
            frmEditDetail.BindingContext(frmEditDetail.EditCollection).EndCurrentEdit()
        End If

        RaiseEvent PredEditFormShow(eform)

        ' A form that reports ZakazPrezeranie or Nepokracuj after PredEditFormShow is closed
        ' without being shown.
        If Not eform.ZakazPrezeranie AndAlso Not eform.Nepokracuj Then
            ' In row editing, a new object is saved and its form closed at once, so no window
            ' appears.
            If Me.RiadkovaEditacia And eform.EditMod = Win.EditMod.Novy Then

                eform.Save(SavedType.SaveAndClose)
                eform.Close()
            Else
                ' A modal form is owned by the parent form only while it is shown and is disposed
                ' afterwards. A modeless form is shown and not disposed here.
                If Me.oAplikaciaData.NastaveniaFw.Uzivatel.ModalneEditFormy = True Then
                    Me.ParentForm.AddOwnedForm(eform)
                    eform.ShowDialogSun(Me)
                    Me.ParentForm.RemoveOwnedForm(eform)
                    eform.Dispose()
                Else
                    eform.Show()
                End If
            End If
        Else
            eform.Close()
        End If

    End Sub
    ''' <summary>
    ''' Fills the parameters for editing an existing object. Parent, Vyber and VyberMulti set Commit
    ''' True. ChildPanel also passes ParentObject and DetailMember, and ChildEdit passes the same
    ''' with Commit False. Any other Rezim leaves the parameters with only EditMod and TypLayout.
    ''' </summary>
    Private Sub SetEdpOprava(ByVal lEDP As EditDetailParametre, ByVal FocusedDataObject As XPObjectObneDor)
        Select Case Me.Rezim
            Case ePanelRezim.Parent, ePanelRezim.Vyber, ePanelRezim.VyberMulti
                'opravovaný objekt is up to date
                lEDP.EditObject = FocusedDataObject
                lEDP.Commit = True
                lEDP.AplikaciaWin = Me.oAplikaciaWin
                lEDP.PanelGrid = Me
                lEDP.PomocnyObjekt = Me.oPomocnyObjekt

            Case ePanelRezim.ChildPanel
                'opravovaný objekt is up to date
                lEDP.EditObject = FocusedDataObject
                lEDP.Commit = True
                lEDP.AplikaciaWin = Me.oAplikaciaWin
                lEDP.PanelGrid = Me
                lEDP.PomocnyObjekt = Me.oPomocnyObjekt
                lEDP.ParentObject = Me.ParentObject
                lEDP.DetailMember = Me.DetailMember

            Case ePanelRezim.ChildEdit
                'objekt opravujeme a chceme ho zapamatat do collection
                lEDP.EditObject = FocusedDataObject
                lEDP.Commit = False
                lEDP.AplikaciaWin = Me.oAplikaciaWin
                lEDP.PanelGrid = Me
                lEDP.PomocnyObjekt = Me.oPomocnyObjekt
                lEDP.ParentObject = Me.ParentObject
                lEDP.DetailMember = Me.DetailMember

        End Select
    End Sub
    ''' <summary>
    ''' Fills the parameters for a new object or a copy, giving the form the type and the session
    ''' lUow instead of an instance. ParentObject is passed in every handled mode, DetailMember only
    ''' in the two child modes, and Commit is False only for ChildEdit.
    ''' </summary>
    Private Sub NastavEditModNovy(ByVal lUow As UnitOfWorkSun, ByVal lEDP As EditDetailParametre)
        Select Case Me.Rezim
            Case ePanelRezim.Parent, ePanelRezim.Vyber, ePanelRezim.VyberMulti
                lEDP.EditObjectType = Me.ObjectType
                lEDP.Commit = True
                lEDP.AplikaciaWin = Me.oAplikaciaWin
                lEDP.Uow = lUow
                lEDP.PanelGrid = Me

                lEDP.PomocnyObjekt = Me.oPomocnyObjekt
                lEDP.ParentObject = Me.ParentObject

            Case ePanelRezim.ChildPanel
                lEDP.EditObjectType = Me.ObjectType
                lEDP.Commit = True
                lEDP.AplikaciaWin = Me.oAplikaciaWin
                lEDP.Uow = lUow
                lEDP.PanelGrid = Me

                lEDP.PomocnyObjekt = Me.oPomocnyObjekt
                lEDP.ParentObject = Me.ParentObject
                lEDP.DetailMember = Me.DetailMember

            Case ePanelRezim.ChildEdit
                'objekt opravujeme a chceme ho zapamatat do collection
                lEDP.EditObjectType = Me.ObjectType
                lEDP.Commit = False
                lEDP.AplikaciaWin = Me.oAplikaciaWin
                lEDP.Uow = lUow
                lEDP.PanelGrid = Me

                lEDP.PomocnyObjekt = Me.oPomocnyObjekt
                lEDP.ParentObject = Me.ParentObject
                lEDP.DetailMember = Me.DetailMember

        End Select
    End Sub

End Class
