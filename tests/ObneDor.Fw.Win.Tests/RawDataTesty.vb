''' <summary>The raw data editor of a table (RawDataGridEditor, issue 5) as the program opens it.</summary>
Public Class RawDataTesty

    ''' <summary>
    ''' Kraje creates one tKraj per name in a single unit of work and commits them together. The
    ''' code is the first two letters uppercased, so "Košický" gives "KO". The result maps each name
    ''' to its Oid. A one-letter name would make Substring throw, and a repeated name keeps only the
    ''' last Oid.
    ''' </summary>
    Private Shared Function Kraje(p As ShellProstredie, ParamArray mena As String()) As Dictionary(Of String, Guid)
        Dim vysledok As New Dictionary(Of String, Guid)
        Using uow As New UnitOfWorkSun(p.AppData)
            For Each m In mena
                Dim k As New tKraj(uow) With {.Kraj = m, .KrajKod = m.Substring(0, 2).ToUpper()}
                vysledok(m) = k.Oid
            Next
            uow.CommitChanges()
        End Using
        Return vysledok
    End Function

    ''' <summary>As a reference field of the raw record editor opens it (RawDataWinEdit: the table's editor with
    ''' its return button): a cell edited and saved is written to the table, and Return gives the focused row's Oid.</summary>
    <Fact>
    Public Sub RawDataGridEditor_UpravaUlozenieANavrat()
        Using p As New ShellProstredie()
            p.PrihlasAInicializuj()
            Dim oid = Kraje(p, "Nitriansky", "Košický")
            ' The table name is read from the XPO dictionary's class info for tKraj, so the editor
            ' opens on the table that tKraj maps to.
            Dim tabulka = p.AppData.DictionarySun.GetClassInfo(GetType(tKraj)).TableName
            ' YesNo and YesNoCancel prompts are answered Yes and every other box OK, so any
            ' confirmation during save or return goes ahead.
            DevExpress.XtraEditors.XtraMessageBox.Answer = Function(t, c, b) If(b = MessageBoxButtons.YesNo OrElse b = MessageBoxButtons.YesNoCancel, DialogResult.Yes, DialogResult.OK)
            Dim navrat As String = Nothing
            Try
                Using editor As New RawDataGridEditor(p.AppWin, tabulka, "")
                    ' dajNavrat is called before ShowDialog, as the reference field opens the
                    ' editor with its return button.
                    editor.dajNavrat()
                    Dim vybrany As Object = Nothing
                    Using KedSaUkaze(Of RawDataGridEditor)(
                        Sub(f)
                            Dim v = DirectCast(Prvok(Of DevExpress.XtraGrid.GridControl)(f, "GridControl1").MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                            ' Rows are found by their Kraj value instead of by position, because
                            ' the test makes no assumption about grid order.
                            Dim riadok = Enumerable.Range(0, v.RowCount).First(Function(i) CStr(v.GetRowCellValue(i, "Kraj")) = "Košický")
                            v.SetRowCellValue(riadok, "Kraj", "Košický kraj")
                            Prvok(Of Button)(f, "BSimpleButtonSave").PerformClick()
                            ' The row index is looked up again after the save rather than reused.
                            riadok = Enumerable.Range(0, v.RowCount).First(Function(i) CStr(v.GetRowCellValue(i, "Kraj")) = "Nitriansky")
                            v.FocusedRowHandle = riadok
                            Prvok(Of Button)(f, "BSimpleButtonNavrat").PerformClick()
                        End Sub)
                        ' The return button must close the dialog with OK.
                        Assert.Equal(DialogResult.OK, editor.ShowDialog())
                    End Using
                    ' NavratoveOid is read after the dialog closes but before the editor is
                    ' disposed. It is a string and is parsed as a Guid below.
                    navrat = editor.NavratoveOid
                End Using
            Finally
                DevExpress.XtraEditors.XtraMessageBox.Answer = Nothing
            End Try
            Assert.Equal(oid("Nitriansky"), Guid.Parse(navrat))
            Using uow As New UnitOfWorkSun(p.AppData)
                ' Only the edited row changed: "Košický" was renamed and "Nitriansky" still has
                ' its original name.
                Assert.Equal("Košický kraj", uow.GetObjectByKey(Of tKraj)(oid("Košický")).Kraj)
                Assert.Equal("Nitriansky", uow.GetObjectByKey(Of tKraj)(oid("Nitriansky")).Kraj)
            End Using
        End Using
    End Sub

    ''' <summary>The grid's raw table item opens the editor only in developer mode (under a debugger): without it the
    ''' user is warned and no editor opens.</summary>
    <Fact>
    Public Sub RawDataGridEditor_ZGriduLenVoVyvojarskomMode()
        Using p As New ShellProstredie()
            Dim hlasky As New List(Of String)
            Dim otvorene As Boolean
            p.Spusti(Sub(okno)
                         p.NaplnOpravneniaPrihlaseneho()
                         p.VytvorTabulky(GetType(tKraj), GetType(tZoznamStlpcov), GetType(tStlpec))
                         GridPanelTesty.NaKrajoch(p, {"Nitriansky"},
                            Sub(f, panel)
                                ' The message count is recorded before the click, so only the
                                ' messages caused by this click are collected.
                                Dim pred = p.Hlasky.Count
                                GridPanelTesty.Klik(panel, "BarButtonItemRawTable")
                                hlasky.AddRange(p.Hlasky.Skip(pred))
                                ' The check runs inside the callback, while the grid form is still
                                ' open, so a RawDataGridEditor opened by the click would still be
                                ' listed.
                                otvorene = Application.OpenForms.OfType(Of RawDataGridEditor)().Any()
                            End Sub)
                     End Sub)
            ' The click must give exactly one message, and it must mention developer mode.
            Assert.Contains("Vývojársky mód", Assert.Single(hlasky))
            Assert.False(otvorene)
        End Using
    End Sub

End Class
