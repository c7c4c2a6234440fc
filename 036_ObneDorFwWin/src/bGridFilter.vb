' A toolbar text box with a search and a clear button that filters a bGridControl by writing a
' criteria tree into its data source's FixedFilterCriteria. SetParams must run once the item has a
' bar manager: it registers the button editor, stores the grid and the comma-separated field list,
' and builds the tooltip. Edits and button clicks both end in Hladaj, which splits the text on ";"
' into OR groups and each group on "," into AND terms. FilterFullTextSearch then matches each term
' with Like against every field.
Imports DevExpress.XtraScheduler
Imports DevExpress.Data.Filtering


<System.Drawing.ToolboxBitmap(GetType(DevExpress.XtraBars.BarEditItem)), System.ComponentModel.ToolboxItem(True)> _
Public Class bGridFilter
    Inherits DevExpress.XtraBars.BarEditItem

    Dim MyGridControl As bGridControl = Nothing
    Dim FieldsToSearchIn As String = Nothing
    Public SearchButton As New DevExpress.XtraEditors.Controls.EditorButton
    Public ClearButton As New DevExpress.XtraEditors.Controls.EditorButton
    ''' <summary>
    ''' The button editor shared by the search and clear buttons; its button indexes 0 and 1 follow
    ''' the order the buttons are added in the constructor.
    ''' </summary>
    Private WithEvents RepositoryItemTextEdit1 As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit

    Public Sub New()
        SearchButton.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph
        SearchButton.Image = My.Resources.Find_row
        SearchButton.Visible = True
        SearchButton.Enabled = True
        RepositoryItemTextEdit1.Buttons.Clear()

        RepositoryItemTextEdit1.Buttons.Add(SearchButton)
        ClearButton.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph
        ClearButton.Image = My.Resources.Find_Null
        ClearButton.Visible = True
        ClearButton.Enabled = True
        RepositoryItemTextEdit1.Buttons.Add(ClearButton)

        ItemClickFireMode = DevExpress.XtraBars.BarItemEventFireMode.Immediate

    End Sub

    Public Sub SetParams(ByVal in_FieldsToSearchIn As String, in_GridControl As bGridControl)
        ' Uses Me.Manager, so the item must already belong to a bar manager when this is called.
        Me.Manager.RepositoryItems.Add(RepositoryItemTextEdit1)

        Me.Edit = RepositoryItemTextEdit1
        Me.MyGridControl = in_GridControl
        Me.FieldsToSearchIn = in_FieldsToSearchIn
        Dim toolTipTitleItem1 As New DevExpress.Utils.ToolTipTitleItem
        Dim toolTipItem1 As New DevExpress.Utils.ToolTipItem
        Dim toolTipTitleItem2 As New DevExpress.Utils.ToolTipTitleItem

        toolTipTitleItem1.Text = My.Resources.Filtrovanie
        ' Strips " Like ?" so the tooltip lists only field names, because the field list may
        ' already carry that suffix.
        toolTipItem1.Text = My.Resources.Zobrazí_iba_tie_záznamy_ktoré_ & Replace(in_FieldsToSearchIn, " Like ?", "")

        toolTipTitleItem2.Text = "[ ; ] - Or " & " [ , ] - And"
        toolTipTitleItem2.Image = My.Resources.Action_Grant

        Dim superTip1 As New DevExpress.Utils.SuperToolTip()
        superTip1.Items.Add(toolTipTitleItem1)
        superTip1.Items.Add(toolTipItem1)
        superTip1.Items.Add(toolTipTitleItem2)

        toolTipTitleItem2 = New DevExpress.Utils.ToolTipTitleItem
        toolTipTitleItem2.Text = My.Resources.Vyhľadať
        toolTipTitleItem2.Image = My.Resources.Find_row
        superTip1.Items.Add(toolTipTitleItem2)

        toolTipTitleItem2 = New DevExpress.Utils.ToolTipTitleItem
        toolTipTitleItem2.Text = My.Resources.Zrušiť_hľadanie
        toolTipTitleItem2.Image = My.Resources.Find_Null
        superTip1.Items.Add(toolTipTitleItem2)

        Me.SuperTip = superTip1
    End Sub


    Public Sub FindSearchButton(ByRef IndexButton As Integer)
        ' Index 0 is the search button and 1 the clear button; the clear path empties the text and
        ' then filters with the empty string, which removes the filter.
        If IndexButton = 0 Then
            Dim mystr = EditValue
            If mystr IsNot Nothing Then
                Call Hladaj(mystr.ToString)
            End If
        ElseIf IndexButton = 1 Then
            EditValue = ""
            Call Hladaj(EditValue.ToString)
        End If
    End Sub

    Private Sub RepositoryItemTextEdit1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemTextEdit1.ButtonClick
        ' SendKeys.Send queues an Enter keystroke to the focused control and returns without
        ' waiting for it to be handled.
        SendKeys.Send("{ENTER}")
        FindSearchButton(e.Button.Index)
    End Sub

    Private Sub bFullTextSearch_EditValueChanged(sender As Object, e As EventArgs) Handles MyBase.EditValueChanged
        Dim mystr As String = EditValue.ToString
        Call Hladaj(mystr)
    End Sub

    Private Sub Hladaj(hodnota As String)
        Dim Filter As DevExpress.Data.Filtering.CriteriaOperator = Nothing

        ' Nothing happens before SetParams has supplied the grid and the field list.
        If IsNothing(Me.MyGridControl) Or IsNothing(Me.FieldsToSearchIn) Then Exit Sub

        ' Empty text sets the criteria to Nothing, which removes the fixed filter.
        If String.IsNullOrEmpty(hodnota) Then
            Filter = Nothing
        Else
            Dim polia = Split(hodnota, ";")
            For Each p In polia
                Dim polia2 = Split(p, ",")
                Dim localFilter As DevExpress.Data.Filtering.CriteriaOperator = Nothing
                For Each pp In polia2
                    Dim localFilter2 As DevExpress.Data.Filtering.CriteriaOperator = Nothing
                    Call FilterFullTextSearch(pp, localFilter2)
                    ' GroupOperator.Combine ignores a Nothing operand, so the first term starts
                    ' each accumulator. With fields "Name,City", the text "ab,cd;ef" becomes
                    ' ((Name Like %ab% Or City Like %ab%) And (Name Like %cd% Or City Like %cd%))
                    ' Or (Name Like %ef% Or City Like %ef%).
                    localFilter = DevExpress.Data.Filtering.GroupOperator.Combine(GroupOperatorType.And, localFilter, localFilter2)
                Next
                Filter = DevExpress.Data.Filtering.GroupOperator.Combine(GroupOperatorType.Or, Filter, localFilter)
            Next
        End If
        MyGridControl.DataSource.FixedFilterCriteria = Filter
        MyGridControl.Refresh()
    End Sub
    Private Sub FilterFullTextSearch(hodnota As String, ByRef filter As DevExpress.Data.Filtering.CriteriaOperator)
        ' The term is wrapped in % wildcards, so it matches anywhere inside the field value.
        Dim lhodnota As String = "%" & hodnota & "%"
        Dim polia As String() = FieldsToSearchIn.Split(",")
        For Each p In polia
            Dim med As String = p

            ' Fields may already carry the "Like ?" placeholder; the others get it appended so
            ' that Parse binds lhodnota to the ?.
            If Not med.Contains("Like ?") Then
                med = med & " Like ?"
            End If
            Dim currentFilter As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse(med, lhodnota)
            filter = DevExpress.Data.Filtering.GroupOperator.Combine(GroupOperatorType.Or, filter, currentFilter)
        Next
    End Sub

End Class
