''' <summary>Filters and layouts of the generic grid panel (issue 5): the saved-filter manager (SpravaFiltrov),
''' the filter editor (EditFilterSun), the grid's saved layout and its style conditions (EditStyleCondition), opened from
''' the code-list grid as the program opens them.</summary>
Public Class FiltreRozlozeniaTesty

    ''' <summary>Opens the filter manager from the grid's Filters item, writes the filter in its editor and presses OK.</summary>
    Private Shared Sub FilterCezSpravu(p As ShellProstredie, filter As String, potom As Action(Of uPanelGrid))
        GridPanelTesty.NaKrajoch(p, {"Nitriansky", "Košický", "Trnavský"},
            Sub(f, panel)
                Using KedSaOtvori(Of SpravaFiltrov)(
                    Sub(s)
                        Prvok(Of DevExpress.XtraEditors.FilterEditorControl)(s, "FilterEditorControl1").FilterString = filter
                        s.ValidateChildren() ' the user leaves the editor for the OK button
                        Prvok(Of Button)(s, "BSimpleButton3").PerformClick()
                    End Sub)
                    GridPanelTesty.Klik(panel, "BarButtonSpravaFiltrov")
                End Using
                Application.DoEvents()
                potom(panel)
            End Sub)
    End Sub

    ''' <summary>The filter manager opened from the grid's Filters item: OK applies the filter written in its editor
    ''' to the grid.</summary>
    <Fact>
    Public Sub SpravaFiltrov_FilterSaPouzijeNaGrid()
        Using p As New ShellProstredie()
            p.PrihlasAInicializuj()
            FilterCezSpravu(p, "[Kraj] = 'Košický'", Sub(panel) Assert.Equal({"Košický"}, GridPanelTesty.Riadky(panel, "Kraj")))
        End Using
    End Sub

    ''' <summary>The filter written in the manager is kept as the grid type's named filter (tFiltre).</summary>
    <Fact>
    Public Sub SpravaFiltrov_FilterSaUlozi()
        Using p As New ShellProstredie()
            p.PrihlasAInicializuj()
            FilterCezSpravu(p, "[Kraj] = 'Košický'", Sub(panel)
                                                      End Sub)
            Dim ulozene = New XPCollection(Of tFiltre)(New UnitOfWorkSun(p.AppData)).Select(Function(x) x.ExpresionVyraz).ToArray()
            Assert.Contains(CriteriaOperator.Parse("[Kraj] = 'Košický'").ToString(), ulozene)
        End Using
    End Sub

    ''' <summary>Answers the next input boxes (a plain form with a text box and OK) with the texts, one each.</summary>
    Private Shared Function KedSaOpyta(ParamArray odpovede As String()) As Timer
        Dim zvysne As New Queue(Of String)(odpovede)
        Dim posledny As Form = Nothing
        Dim sledovac As New Timer With {.Interval = 150}
        AddHandler sledovac.Tick,
            Sub()
                Dim f = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.GetType() Is GetType(Form) AndAlso x.Visible AndAlso x IsNot posledny)
                If f Is Nothing Then Return
                posledny = f
                If zvysne.Count = 1 Then sledovac.Stop()
                f.Controls.OfType(Of TextBox)().First().Text = zvysne.Dequeue()
                f.Controls.OfType(Of Button)().First(Function(b) b.DialogResult = DialogResult.OK).PerformClick()
            End Sub
        sledovac.Start()
        Return sledovac
    End Function

    ''' <summary>The grid's filter editor item opens the framework's filter editor (EditFilterSun, in place of the
    ''' grid's own): Save filter stores the filter written in it, under the name given, as the grid type's named filter.</summary>
    <Fact>
    Public Sub EditFilter_UlozFilterUlozi()
        Using p As New ShellProstredie()
            p.PrihlasAInicializuj()
            DevExpress.XtraEditors.XtraMessageBox.Answer = Function(t, c, b) DialogResult.OK
            Try
                GridPanelTesty.NaKrajoch(p, {"Nitriansky", "Košický"},
                    Sub(f, panel)
                        Using KedSaOtvori(Of EditFilterSun)(
                            Sub(s)
                                Prvok(Of DevExpress.XtraEditors.FilterEditorControl)(s, "FilterEditorControl1").FilterString = "[Kraj] = 'Košický'"
                                Using KedSaOpyta("Východ")
                                    Prvok(Of Button)(s, "BSimpleButton6").PerformClick()
                                End Using
                                s.Close()
                            End Sub)
                            GridPanelTesty.Klik(panel, "BarButtonItemEditorFiltra")
                        End Using
                    End Sub)
            Finally
                DevExpress.XtraEditors.XtraMessageBox.Answer = Nothing
            End Try
            Dim ulozene = New XPCollection(Of tFiltre)(New UnitOfWorkSun(p.AppData)).ToDictionary(Function(x) x.Nazov, Function(x) x.ExpresionVyraz)
            Assert.Equal(CriteriaOperator.Parse("[Kraj] = 'Košický'").ToString(), ulozene("Východ"))
        End Using
    End Sub

    ''' <summary>A name a filter of the type already has is refused (a warning) and asked again: the second filter
    ''' saved under the same name is stored under the next name given, the first stays as it was.</summary>
    <Fact>
    Public Sub EditFilter_ObsadenyNazovSaOdmietne()
        Using p As New ShellProstredie()
            p.PrihlasAInicializuj()
            DevExpress.XtraEditors.XtraMessageBox.Answer = Function(t, c, b) DialogResult.OK
            Try
                GridPanelTesty.NaKrajoch(p, {"Nitriansky", "Košický"},
                    Sub(f, panel)
                        Using KedSaOtvori(Of EditFilterSun)(
                            Sub(s)
                                Dim editor = Prvok(Of DevExpress.XtraEditors.FilterEditorControl)(s, "FilterEditorControl1")
                                editor.FilterString = "[Kraj] = 'Košický'"
                                Using KedSaOpyta("Východ")
                                    Prvok(Of Button)(s, "BSimpleButton6").PerformClick()
                                End Using
                                editor.FilterString = "[Kraj] = 'Nitriansky'"
                                Using KedSaOpyta("Východ", "Západ")
                                    Prvok(Of Button)(s, "BSimpleButton6").PerformClick()
                                End Using
                                s.Close()
                            End Sub)
                            GridPanelTesty.Klik(panel, "BarButtonItemEditorFiltra")
                        End Using
                    End Sub)
            Finally
                DevExpress.XtraEditors.XtraMessageBox.Answer = Nothing
            End Try
            Dim ulozene = New XPCollection(Of tFiltre)(New UnitOfWorkSun(p.AppData)).ToDictionary(Function(x) x.Nazov, Function(x) x.ExpresionVyraz)
            Assert.Equal(2, ulozene.Count)
            Assert.Equal(CriteriaOperator.Parse("[Kraj] = 'Košický'").ToString(), ulozene("Východ"))
            Assert.Equal(CriteriaOperator.Parse("[Kraj] = 'Nitriansky'").ToString(), ulozene("Západ"))
        End Using
    End Sub

    ''' <summary>Rename in the filter manager: the focused named filter takes the name given in the input box.</summary>
    <Fact>
    Public Sub SpravaFiltrov_Premenuje()
        Using p As New ShellProstredie()
            p.PrihlasAInicializuj()
            GridPanelTesty.NaKrajoch(p, {"Nitriansky"},
                Sub(f, panel)
                    Using KedSaOtvori(Of SpravaFiltrov)(
                        Sub(s)
                            Using KedSaOpyta("Východ")
                                Prvok(Of Button)(s, "BSimpleButton4").PerformClick()
                            End Using
                            s.Close()
                        End Sub)
                        GridPanelTesty.Klik(panel, "BarButtonSpravaFiltrov")
                    End Using
                End Sub)
            Assert.Equal({"Východ"}, New XPCollection(Of tFiltre)(New UnitOfWorkSun(p.AppData)).Select(Function(x) x.Nazov).ToArray())
        End Using
    End Sub

    ''' <summary>The grid's layout is saved when its window closes and restored when it opens again: a filter set
    ''' in the code-list grid is still on the next time the code list opens.</summary>
    <Fact>
    Public Sub Rozlozenie_FilterOstanePoZnovuOtvoreni()
        Using p As New ShellProstredie()
            p.PrihlasAInicializuj()
            Dim vybrany As String = Nothing
            GridPanelTesty.NaKrajoch(p, {"Nitriansky", "Košický", "Trnavský"},
                Sub(f, panel)
                    Dim v = panel.GridView
                    v.FocusedColumn = v.Columns("Kraj")
                    v.FocusedRowHandle = 2
                    vybrany = CStr(v.GetRowCellValue(2, "Kraj"))
                    GridPanelTesty.Klik(panel, "BarButtonItemFilterHodnota")
                End Sub)
            Dim znovu As String() = Nothing
            GridPanelTesty.NaKrajoch(p, {}, Sub(f, panel) znovu = GridPanelTesty.Riadky(panel, "Kraj"))
            Assert.Equal({vybrany}, znovu)
        End Using
    End Sub

    ''' <summary>Registers the "more options" right (VolbaDalsie) as a product's catalogue does; the rights filled
    ''' after it give it to the logged-in administrator.</summary>
    Private Shared Sub PovolVolbyDalsie(p As ShellProstredie)
        Using uow As New UnitOfWorkSun(p.AppData)
            Opravnenie.VytvorTypOpravnenia(uow, eAplikaciaTyp.Data, "VolbaDalsie", "Ďalšie voľby", "Systém", ePristup.Povolené)
            uow.CommitChanges()
        End Using
        Call New Konverzie(p.AppData, EcoSpustit.Vsetko).PoNaplnenieDatPoPoradi(True)
        p.AppData.NacitajOpravnenieAktualnehoUzivatela(False)
    End Sub

    ''' <summary>Whether the grid gives each row's first cell the colour.</summary>
    Private Shared Function RiadkySFarbou(panel As uPanelGrid, farba As Color) As Boolean()
        Dim dgv = panel.GridControl.Controls.OfType(Of DataGridView)().First()
        Dim farby As New List(Of Boolean)
        Dim zapis As DataGridViewCellFormattingEventHandler = Sub(o, e) farby.Add(e.CellStyle.BackColor.ToArgb() = farba.ToArgb())
        AddHandler dgv.CellFormatting, zapis
        Try
            For i = 0 To dgv.RowCount - 1
                Dim hodnota = dgv.Rows(i).Cells(0).FormattedValue
            Next
        Finally
            RemoveHandler dgv.CellFormatting, zapis
        End Try
        Return farby.ToArray()
    End Function

    ''' <summary>Opens the style-condition editor from the grid's item and adds there a whole-row condition (key column
    ''' equal to the row's key, orange); the key column, hidden in the grid, is shown.</summary>
    Private Shared Sub PridajPodmienku(panel As uPanelGrid, kluc As String)
        panel.GridView.Columns("Oid").Visible = True
        Using KedSaOtvori(Of EditStyleCondition)(
            Sub(s)
                Dim editor = Prvok(Of ExpressionConditionsEditor)(s, "ExpressionConditionsEditor1")
                Dim prvky = editor.Controls.Cast(Of Control)().SelectMany(Function(c) c.Controls.Cast(Of Control)()).ToArray()
                Dim vybery = prvky.OfType(Of ComboBox)().ToArray()
                vybery(0).SelectedItem = "Oid"
                vybery(1).SelectedItem = "Equal"
                prvky.OfType(Of TextBox)().First().Text = kluc
                prvky.OfType(Of CheckBox)().First().Checked = True
                prvky.OfType(Of Button)().First(Function(b) b.Text = "Farba").BackColor = Color.Orange
                prvky.OfType(Of Button)().First(Function(b) b.Text = "Pridať").PerformClick()
                s.Close()
            End Sub)
            GridPanelTesty.Klik(panel, "BarButtonItemStyleCondition")
        End Using
    End Sub

    Private Shared Function RiadkySKlucom(panel As uPanelGrid, kluc As String) As Boolean()
        Return Enumerable.Range(0, panel.GridView.RowCount).Select(Function(i) panel.GridView.GetRowCellValue(i, "Oid").ToString() = kluc).ToArray()
    End Function

    ''' <summary>The style-condition editor opened from the grid's item (with the "more options" right): a condition
    ''' added there colours the matching row of the grid only.</summary>
    <Fact>
    Public Sub StyleCondition_GridZafarbiRiadok()
        Using p As New ShellProstredie()
            p.PrihlasAInicializuj()
            PovolVolbyDalsie(p)
            GridPanelTesty.NaKrajoch(p, {"Nitriansky", "Košický", "Trnavský"},
                Sub(f, panel)
                    Dim kluc = panel.GridView.GetRowCellValue(1, "Oid").ToString()
                    PridajPodmienku(panel, kluc)
                    Assert.Equal({False, True, False}, RiadkySFarbou(panel, Color.Orange))
                End Sub)
        End Using
    End Sub

    ''' <summary>The condition is kept with the grid's layout when the window closes: the code list opened again
    ''' colours the same row.</summary>
    <Fact>
    Public Sub StyleCondition_OstanePoZnovuOtvoreni()
        Using p As New ShellProstredie()
            p.PrihlasAInicializuj()
            PovolVolbyDalsie(p)
            Dim kluc As String = Nothing
            GridPanelTesty.NaKrajoch(p, {"Nitriansky", "Košický", "Trnavský"},
                Sub(f, panel)
                    kluc = panel.GridView.GetRowCellValue(2, "Oid").ToString()
                    PridajPodmienku(panel, kluc)
                End Sub)
            GridPanelTesty.NaKrajoch(p, {},
                Sub(f, panel)
                    panel.GridView.Columns("Oid").Visible = True
                    Assert.Equal(RiadkySKlucom(panel, kluc), RiadkySFarbou(panel, Color.Orange))
                    Assert.Contains(True, RiadkySKlucom(panel, kluc))
                End Sub)
        End Using
    End Sub

    ''' <summary>The window's place is kept with its layout (LayFormulara): the code list closed at a size opens at it again.</summary>
    <Fact>
    Public Sub Rozlozenie_VelkostOknaOstane()
        Using p As New ShellProstredie()
            p.PrihlasAInicializuj()
            Dim prvy, znovu As Size
            GridPanelTesty.NaKrajoch(p, {"Nitriansky"},
                Sub(f, panel)
                    prvy = f.Size
                    f.Bounds = New Rectangle(40, 30, 640, 470)
                End Sub)
            GridPanelTesty.NaKrajoch(p, {}, Sub(f, panel) znovu = f.Size)
            Assert.NotEqual(New Size(640, 470), prvy)
            Assert.Equal(New Size(640, 470), znovu)
        End Using
    End Sub
End Class
