' Shows the rows of a parent tUctZavVykaz in an editable grid and decides, from Typ, the report's
' lock state and a toggle bar item, which numeric columns may be edited. PoInit looks up the
' column references and attaches calculator editors to the MinRok pair, and
' ZmenEditPriToggleChecked, run by the toggle and by ConnectPanelDataSource, switches the rounded
' or plan columns on or off. Each editor's Validating handler goes through ZapisHodnotu, which
' writes the value into the focused row, reruns the matching Napocet recalculation, commits the
' unit of work and refreshes the parent panel. The EditMinRokMode and EditZaokMode flags are
' shared with the RowCellStyle and CustomDrawCell handlers, which tint and frame editable cells
' only on rows that are neither sum nor text rows.
Imports ObneDor.Fw.Base
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Container
Imports DevExpress.Xpo
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.Spreadsheet

Namespace EcoSun.Win.Pu
Public Class uPanelGridUctZavRiadky

    ''' <summary>
    ''' Selects the column set used by InitStlpceEditZaok, InitEditZaok, ZapniEditZaok and both
    ''' drawing handlers. Any value other than Súvaha or Výsledovka falls into the Plan/Suma1
    ''' branch. It must be set before PoInit, because InitStlpceEditZaok reads it there.
    ''' </summary>
    Public Typ As eUctZavVykaz

    ''' <summary>
    ''' Each editable column gets its own editor instance, so each Validating handler knows which
    ''' field it writes.
    ''' </summary>
    Private WithEvents RepositoryCalcEditMinRok As New RepositoryItemCalcEdit
    Private WithEvents RepositoryCalcEditMinRokZaok As New RepositoryItemCalcEdit
    Private WithEvents RepositoryCalcEditBruttoZaok As New RepositoryItemCalcEdit
    Private WithEvents RepositoryCalcEditKorekciaZaok As New RepositoryItemCalcEdit
    Private WithEvents RepositoryCalcEditAktStavZaok As New RepositoryItemCalcEdit
    Private WithEvents RepositoryCalcEditPlan As New RepositoryItemCalcEdit
    Private WithEvents RepositoryCalcEditSuma1 As New RepositoryItemCalcEdit
    ''' <summary>
    ''' Set last in ZapniEditZaok; it drives cell tinting and borders, and ZmenEditPriToggleChecked
    ''' reads it to decide whether InitEditZaok runs.
    ''' </summary>
    Private EditZaokMode As Boolean = False
    Private EditMinRokMode As Boolean = False
    ''' <summary>
    ''' Column references stay Nothing when the grid has no column with that field name;
    ''' NastavStlpec and NastavStlpecEdit then do nothing.
    ''' </summary>
    Private StlpecMinRok As GridColumn
    Private StlpecMinRokZaok As GridColumn
    Private StlpecBruttoZaok As GridColumn
    Private StlpecKorekciaZaok As GridColumn
    Private StlpecAktStavZaok As GridColumn
    Private StlpecPlan As GridColumn
    Private StlpecSuma1 As GridColumn
    Private OldBackColor As Color
    Private farbaEdit As Color = Color.Honeydew

    Private ReadOnly Property Vykaz() As tUctZavVykaz
        Get
            ' Nothing when the panel has no parent object or the parent is of another type, which
            ' is why NastavEditMinRok and NastavEditZaok check it first.
            Return CType(ParentObject, tUctZavVykaz)
        End Get
    End Property

    Private ReadOnly Property Riadok() As tUctZavRiadok
        Get
            ' The focused grid row, read by ShowingEditor and written by ZapisHodnotu.
            Return CType(FocusedObject, tUctZavRiadok)
        End Get
    End Property

    Public Sub New()

        InitializeComponent()

        If Not Systemove.IsDesignMode Then
            ' Editing is enabled for the whole view, so each column's AllowEdit, plus the
            ' ShowingEditor veto, decides which cells can actually be edited.
            Me.GridView.OptionsBehavior.Editable = True

            ' Rows come from the report definition, so this panel does not add or delete them.
            NovyDisabled = True
            VymazDisabled = True

        End If
    End Sub

    ''' <summary>
    ''' NastavStlpecEdit leaves both MinRok columns editable after this call, until NastavEditMinRok
    ''' or ZapniEditZaok changes that.
    ''' </summary>
    Public Overrides Sub PoInit()
        MyBase.PoInit()

        InitEditMinRok()
        InitStlpceEditZaok()

        ' If Vykaz is Nothing, the null-conditional comparison yields Nothing, which If treats as
        ' False, so the caption is left unchanged.
        If Vykaz?.Definicia.DruhVykazu = eDruhVykazu.Vlastny Then
            BarToggleSwitchItemZaok.Caption = "Povoliť zadanie plánu"
        End If

    End Sub

    Public Overrides Sub SetRowStyle()

        ' Clearing first keeps repeated calls from stacking duplicate conditions.
        Me.GridView.FormatConditions.Clear()

        Dim fc = New bStyleFormatConditionStatic

        fc.Appearance.Options.HighPriority = True
        ' Parse substitutes True for the parameter, and ToString gives the expression text. Rows
        ' whose definition is text-only are painted dark green across the whole row.
        fc.Expression = CriteriaOperator.Parse("[Definicia.LenText] = ? ", True).ToString
        fc.Condition = FormatConditionEnum.Expression
        fc.Appearance.ForeColor = System.Drawing.Color.DarkGreen
        fc.Appearance.Options.UseForeColor = True
        fc.ApplyToRow = True
        Me.AddFormatCondition(fc)

        fc = New bStyleFormatConditionStatic

        fc.Appearance.Options.HighPriority = True
        ' Sum rows are painted blue. HighPriority lets these row colours win over other
        ' appearances.
        fc.Expression = CriteriaOperator.Parse("[Definicia.SumarnyRiadok] = ? ", True).ToString
        fc.Condition = FormatConditionEnum.Expression
        fc.Condition = FormatConditionEnum.Expression
        fc.Appearance.ForeColor = System.Drawing.Color.Blue
        fc.Appearance.Options.UseForeColor = True
        fc.ApplyToRow = True
        Me.AddFormatCondition(fc)

        MyBase.SetRowStyle()

    End Sub

    ''' <summary>
    ''' MinRok is editable only when Napocet reports no previous year and the report is unlocked. If
    ''' Napocet is Nothing, the condition evaluates to Nothing or False, so editing is switched off.
    ''' </summary>
    Public Sub NastavEditMinRok()
        If Me.Vykaz Is Nothing Then
            Exit Sub
        End If

        If Not Me.Vykaz.Napocet?.ExistujeMinulyRok AndAlso Me.Vykaz.Zamknuty = False Then
            ZapniEditMinRok()
        Else
            VypniEditMinRok()
        End If
    End Sub

    ''' <summary>
    ''' Only MinRok is toggled here. MinRokZaok is handled by ZapniEditZaok according to the lock
    ''' state.
    ''' </summary>
    Private Sub ZapniEditMinRok()
        Me.EditMinRokMode = True
        NastavStlpec(Me.StlpecMinRok, True)
    End Sub

    Private Sub VypniEditMinRok()
        Me.EditMinRokMode = False
        NastavStlpec(Me.StlpecMinRok, False)
    End Sub

    Private Sub InitEditMinRok()

        Me.StlpecMinRok = Me.GridView.Columns("MinRok")
        Me.StlpecMinRokZaok = Me.GridView.Columns("MinRokZaok")
        ' BeginUpdate and EndUpdate batch the column changes into a single repaint.
        Me.GridControl.BeginUpdate()

        NastavStlpecEdit(Me.StlpecMinRok, RepositoryCalcEditMinRok)
        NastavStlpecEdit(Me.StlpecMinRokZaok, RepositoryCalcEditMinRokZaok)

        Me.GridControl.EndUpdate()

    End Sub

    ''' <summary>
    ''' Used for reports whose definition is Vlastny. It attaches editors to Plan and Suma1 and
    ''' leaves both columns enabled.
    ''' </summary>
    Private Sub InitEditPlanSuma()

        Me.StlpecPlan = Me.GridView.Columns("Plan")
        Me.StlpecSuma1 = Me.GridView.Columns("Suma1")
        Me.GridControl.BeginUpdate()

        NastavStlpecEdit(Me.StlpecPlan, RepositoryCalcEditPlan)
        NastavStlpecEdit(Me.StlpecSuma1, RepositoryCalcEditSuma1)

        NastavStlpec(Me.StlpecPlan, True)
        NastavStlpec(Me.StlpecSuma1, True)

        Me.GridControl.EndUpdate()

    End Sub

    ''' <summary>
    ''' Passes minrok True, so only the previous-year sum rows are recalculated.
    ''' </summary>
    Private Sub RepositoryCalcEditMinRok_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles RepositoryCalcEditMinRok.Validating
        ZapisHodnotu(sender, "MinRok", True)
    End Sub

    Private Sub RepositoryCalcEditMinRokZaok_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles RepositoryCalcEditMinRokZaok.Validating
        ZapisHodnotu(sender, "MinRokZaok", True)
    End Sub

    ''' <summary>
    ''' Builds the repository name from the field name, so "MinRok" gives "RICE_MinRok" and a dotted
    ''' path "A.B" gives "RICE_A_B". The same two-decimal format is used for both the mask and the
    ''' display format, so edited and displayed values look the same.
    ''' </summary>
    Private Sub NastavStlpecEdit(stlpec As GridColumn, repository As RepositoryItemCalcEdit)

        If stlpec Is Nothing Then Exit Sub

        repository.Name = "RICE_" & stlpec.FieldName.Replace(".", "_")
        repository.Appearance.BackColor = Skin.GetFarbaFocusedControl()
        repository.Mask.EditMask = SpolFun.NastavFormatCisla(2)
        repository.Mask.UseMaskAsDisplayFormat = True

        ' Removes the first button, normally the calculator drop-down, so the cell behaves as a
        ' plain masked number box.
        If repository.Buttons.Count > 0 Then
            repository.Buttons.RemoveAt(0)
        End If

        ' The repository item must belong to the grid before a column can use it as its
        ' ColumnEdit.
        Me.GridControl.RepositoryItems.Add(repository)

        stlpec.Visible = True
        stlpec.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        stlpec.DisplayFormat.FormatString = SpolFun.NastavFormatCisla(2)
        stlpec.ColumnEdit = repository
        stlpec.OptionsColumn.AllowEdit = True
        stlpec.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        stlpec.AppearanceCell.FontStyleDelta = System.Drawing.FontStyle.Bold

    End Sub

    ''' <summary>
    ''' Bold header and cell text mark a column as editable, so the appearance always matches
    ''' AllowEdit.
    ''' </summary>
    Private Sub NastavStlpec(stlpec As GridColumn, edit As Boolean)

        If stlpec Is Nothing Then Exit Sub

        stlpec.OptionsColumn.AllowEdit = edit
        stlpec.AppearanceHeader.FontStyleDelta = If(edit, System.Drawing.FontStyle.Bold, System.Drawing.FontStyle.Regular)
        stlpec.AppearanceCell.FontStyleDelta = If(edit, System.Drawing.FontStyle.Bold, System.Drawing.FontStyle.Regular)

    End Sub


    ''' <summary>
    ''' Sum and text rows carry no enterable amounts, so the editor is cancelled there for every
    ''' editable numeric column, even when the column itself allows editing.
    ''' </summary>
    Private Sub gridView1_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles GridView.ShowingEditor

        If (Me.Riadok.Definicia.SumarnyRiadok Or Me.Riadok.Definicia.LenText) And
            (Me.GridView.FocusedColumn.FieldName = "MinRok" Or
            Me.GridView.FocusedColumn.FieldName = "MinRokZaok" Or
            Me.GridView.FocusedColumn.FieldName = "AktStavZaok" Or
            Me.GridView.FocusedColumn.FieldName = "KorekciaZaok" Or
            Me.GridView.FocusedColumn.FieldName = "BruttoZaok" Or
            Me.GridView.FocusedColumn.FieldName = "Plan" Or
            Me.GridView.FocusedColumn.FieldName = "Suma1") Then
            e.Cancel = True
        End If
    End Sub


    Private Sub gridView1_ShownEditor(sender As Object, e As EventArgs) Handles GridView.ShownEditor
        Me.GridView.ActiveEditor.BackColor = Color.MistyRose
        ' Removing before adding leaves exactly one Paint handler, even when the grid reuses the
        ' same editor control for another cell.
        RemoveHandler GridView.ActiveEditor.Paint, AddressOf ActiveEditor_Paint
        AddHandler GridView.ActiveEditor.Paint, AddressOf ActiveEditor_Paint
    End Sub

    Private Sub ActiveEditor_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs)
        MyBase.DrawCellBorder(e.Graphics, e.ClipRectangle, Drawing2D.DashStyle.Solid, Color.DimGray)
    End Sub

    ''' <summary>
    ''' Does nothing when the value is unchanged. Otherwise it flushes the pending binding edit
    ''' first, so the recalculation sees current row values. For example, changing KorekciaZaok from
    ''' 10 to 12 passes minrok False and is neither Plan nor Suma1, so it takes the rounded
    ''' recalculation and NaplnHVZaok branch.
    ''' </summary>
    Private Sub ZapisHodnotu(sender As Object, pole As String, minrok As Boolean)

        If Not Object.Equals(CType(sender, CalcEdit).EditValue, CType(sender, CalcEdit).OldEditValue) Then

            Me.UseWaitCursor = True

            Me.BindingContext(DataSource).EndCurrentEdit()
            ' SetMemberValue writes by property name, so the field string passed by each handler
            ' must match a persistent member of tUctZavRiadok.
            Me.Riadok.SetMemberValue(pole, CType(sender, CalcEdit).EditValue)

            If minrok Then
                Me.Vykaz.Napocet.NapocitajSumarneRiadkyMinRok()
            ElseIf pole = "Plan" Or pole = "Suma1" Then
                Me.Vykaz.Napocet.NapocitajSumarneRiadky()
            Else
                Me.Vykaz.Napocet.NapocitajSumarneRiadkyZaokruhlene(0D)
                Me.Vykaz.Napocet.NaplnHVZaok()
            End If

            ' The recalculated sum rows are stored together with the edited value in one commit.
            Me.Uow.CommitChanges()
            ' The parent grid re-reads its focused row, so it reflects what this commit changed.
            Me.ParentPanel.GridView.RefreshRow(Me.ParentPanel.GridView.FocusedRowHandle)

            Me.UseWaitCursor = False
        End If

    End Sub

    Private Sub GridView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles GridView.RowCellStyle

        ' Negative handles belong to group or service rows, which have no tUctZavRiadok behind
        ' them.
        If e.RowHandle < 0 Then
            Exit Sub
        End If

        Dim row As tUctZavRiadok = CType(GridView.GetRow(e.RowHandle), tUctZavRiadok)

        ' Editable cells are highlighted only on detail rows. The MinRok pair and the rounded
        ' columns depend on their mode flags, while Plan and Suma1 are tinted for Vlastný whatever
        ' the mode.
        If row.Definicia.SumarnyRiadok = False And row.Definicia.LenText = False Then

            If Me.EditMinRokMode Then
                If e.Column.FieldName = "MinRok" Or e.Column.FieldName = "MinRokZaok" Then
                    NastavFarby(e)
                End If
            End If

            If Me.EditZaokMode And Me.Typ = eUctZavVykaz.Súvaha Then
                If e.Column.FieldName = "BruttoZaok" Or e.Column.FieldName = "KorekciaZaok" Then
                    NastavFarby(e)
                End If
            End If

            If Me.EditZaokMode And Me.Typ = eUctZavVykaz.Výsledovka Then
                If e.Column.FieldName = "AktStavZaok" Then
                    NastavFarby(e)
                End If
            End If

            If Me.Typ = eUctZavVykaz.Vlastný Then
                If e.Column.FieldName = "Plan" Or e.Column.FieldName = "Suma1" Then
                    NastavFarby(e)
                End If
            End If

        End If

    End Sub

    Private Sub NastavFarby(ByRef e As RowCellStyleEventArgs)

        ' The focused editable cell gets a stronger green than the other editable cells.
        If Object.Equals(e.Column, GridView.FocusedColumn) AndAlso e.RowHandle = GridView.FocusedRowHandle Then
            e.Appearance.BackColor = Color.FromArgb(216, 242, 216)
        Else
            e.Appearance.BackColor = farbaEdit
        End If
    End Sub

    Private Sub GridView_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView.CustomDrawCell

        If e.RowHandle < 0 Then
            Exit Sub
        End If

        Dim row As tUctZavRiadok = CType(GridView.GetRow(e.RowHandle), tUctZavRiadok)

        ' Uses the same row and column selection as GridView_RowCellStyle, so tint and border
        ' appear on the same cells; a change to one must be mirrored in the other.
        If row.Definicia.SumarnyRiadok = False And row.Definicia.LenText = False Then

            If Me.EditMinRokMode Then
                If e.Column.FieldName = "MinRok" Or e.Column.FieldName = "MinRokZaok" Then
                    NastavBorder(e)
                End If
            End If

            If Me.EditZaokMode And Me.Typ = eUctZavVykaz.Súvaha Then
                If e.Column.FieldName = "BruttoZaok" Or e.Column.FieldName = "KorekciaZaok" Then
                    NastavBorder(e)
                End If
            End If

            If Me.EditZaokMode And Me.Typ = eUctZavVykaz.Výsledovka Then
                If e.Column.FieldName = "AktStavZaok" Then
                    NastavBorder(e)
                End If
            End If

            If Me.Typ = eUctZavVykaz.Vlastný Then
                If e.Column.FieldName = "Plan" Or e.Column.FieldName = "Suma1" Then
                    NastavBorder(e)
                End If
            End If

        End If

    End Sub

    Private Sub NastavBorder(ByRef e As RowCellCustomDrawEventArgs)

        ' The default content is drawn first and the border over it. Handled stops the grid from
        ' painting over both.
        MyBase.DoDefaultDrawCell(Me.GridView, e)
        MyBase.DrawCellBorder(e.Graphics, e.Bounds, Drawing2D.DashStyle.Solid, Color.FromArgb(166, 166, 166))
        e.Handled = True

    End Sub


    ''' <summary>
    ''' Does nothing on a locked report; otherwise it flips the rounded-column editing to the
    ''' opposite state.
    ''' </summary>
    Private Sub NastavEditZaok()

        If Me.Vykaz Is Nothing Then
            Exit Sub
        End If

        If Me.Vykaz.Zamknuty = False Then

            If Me.EditZaokMode Then
                Me.VypniEditZaok()
            Else
                Me.ZapniEditZaok()
            End If
        End If
    End Sub

    Private Sub ZapniEditZaok(Optional zapni As Boolean = True)

        ' Looks the columns up lazily when neither is known. For Vlastný both stay Nothing, so
        ' Plan and Suma1 are looked up again on every call.
        If Me.StlpecBruttoZaok Is Nothing And Me.StlpecAktStavZaok Is Nothing Then
            Me.InitStlpceEditZaok()
        End If

        If Typ = eUctZavVykaz.Súvaha Then
            NastavStlpec(Me.StlpecBruttoZaok, zapni)
            NastavStlpec(Me.StlpecKorekciaZaok, zapni)
        ElseIf Typ = eUctZavVykaz.Výsledovka Then
            NastavStlpec(Me.StlpecAktStavZaok, zapni)
        Else
            NastavStlpec(Me.StlpecPlan, zapni)
            NastavStlpec(Me.StlpecSuma1, zapni)
        End If

        ' MinRokZaok follows only the lock state, not zapni. On an unlocked report, VypniEditZaok
        ' still leaves it editable.
        If Me.Vykaz IsNot Nothing Then
            If Me.Vykaz.Zamknuty Then
                NastavStlpec(Me.StlpecMinRokZaok, False)
            Else
                NastavStlpec(Me.StlpecMinRokZaok, True)
            End If
        End If

        Me.EditZaokMode = zapni

    End Sub

    Public Sub VypniEditZaok()
        ZapniEditZaok(False)
    End Sub

    ''' <summary>
    ''' Only fetches column references; editors are attached by InitEditZaok.
    ''' </summary>
    Private Sub InitStlpceEditZaok()
        If Typ = eUctZavVykaz.Súvaha Then
            Me.StlpecKorekciaZaok = Me.GridView.Columns("KorekciaZaok")
            Me.StlpecBruttoZaok = Me.GridView.Columns("BruttoZaok")

        ElseIf Typ = eUctZavVykaz.Výsledovka Then
            Me.StlpecAktStavZaok = Me.GridView.Columns("AktStavZaok")
        Else
            Me.StlpecPlan = Me.GridView.Columns("Plan")
            Me.StlpecSuma1 = Me.GridView.Columns("Suma1")
        End If
    End Sub

    ''' <summary>
    ''' Attaches calculator editors to the columns chosen by Typ, which also makes them editable and
    ''' bold until ZapniEditZaok applies the requested state.
    ''' </summary>
    Private Sub InitEditZaok()

        Me.GridControl.BeginUpdate()

        If Typ = eUctZavVykaz.Súvaha Then
            NastavStlpecEdit(Me.StlpecKorekciaZaok, RepositoryCalcEditKorekciaZaok)
            NastavStlpecEdit(Me.StlpecBruttoZaok, RepositoryCalcEditBruttoZaok)

        ElseIf Typ = eUctZavVykaz.Výsledovka Then
            NastavStlpecEdit(Me.StlpecAktStavZaok, RepositoryCalcEditAktStavZaok)
        Else
            NastavStlpecEdit(Me.StlpecPlan, RepositoryCalcEditPlan)
            NastavStlpecEdit(Me.StlpecSuma1, RepositoryCalcEditSuma1)
        End If

        Me.GridControl.EndUpdate()

    End Sub


    ''' <summary>
    ''' The rounded columns use minrok False and no Plan/Suma1 name, so they trigger the rounded
    ''' recalculation followed by NaplnHVZaok.
    ''' </summary>
    Private Sub RepositoryCalcEditAktStavZaok_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles RepositoryCalcEditAktStavZaok.Validating
        ZapisHodnotu(sender, "AktStavZaok", False)
    End Sub

    Private Sub RepositoryCalcEditKorekciaZaok_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles RepositoryCalcEditKorekciaZaok.Validating
        ZapisHodnotu(sender, "KorekciaZaok", False)
    End Sub


    Private Sub RepositoryCalcEditBruttoZaok_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles RepositoryCalcEditBruttoZaok.Validating
        ZapisHodnotu(sender, "BruttoZaok", False)
    End Sub

    ''' <summary>
    ''' Plan and Suma1 take the plain NapocitajSumarneRiadky recalculation.
    ''' </summary>
    Private Sub RepositoryCalcEditPlan_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles RepositoryCalcEditPlan.Validating
        ZapisHodnotu(sender, "Plan", False)
    End Sub

    Private Sub RepositoryCalcEditRozdiel_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles RepositoryCalcEditSuma1.Validating
        ZapisHodnotu(sender, "Suma1", False)
    End Sub

    Private Sub BarToggleSwitchItemZaok_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarToggleSwitchItemZaok.CheckedChanged
        ZmenEditPriToggleChecked()
    End Sub

    ''' <summary>
    ''' When switched on, a Vlastny definition first gets its Plan/Suma1 editors, editors are
    ''' attached only if the mode is currently off, and then the columns are enabled. This branch
    ''' reads Vykaz without a Nothing check.
    ''' </summary>
    Private Sub ZmenEditPriToggleChecked()
        If Me.BarToggleSwitchItemZaok.Checked = True Then
            If Me.Vykaz.Definicia.DruhVykazu = eDruhVykazu.Vlastny Then
                Me.InitEditPlanSuma()
            End If
            If Me.EditZaokMode = False Then
                Me.InitEditZaok()
            End If
            Me.ZapniEditZaok(True)
        Else
            Me.VypniEditZaok()
        End If
    End Sub

    Public Overrides Sub ConnectPanelDataSource(PanelGrid As uPanelGrid)
        MyBase.ConnectPanelDataSource(PanelGrid)
        ' Reapplies the toggle's current state, so column editability matches the bar item once
        ' the new data source is connected.
        Me.ZmenEditPriToggleChecked()
    End Sub

End Class
End Namespace
