' Edits the style format conditions of a DevExpress GridView. Init must run first: it stores the
' view, lists its columns and shows its conditions. Pridaj and Odober do nothing until then. The
' add button passes the editors' values to Pridaj, which builds a StyleFormatCondition, adds it to
' view.FormatConditions and redraws the list through Zobraz. The list is rebuilt in
' FormatConditions order, so its selected index is the position Odober removes.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' Editor of a grid view's style conditions: lists them, adds one (column, condition, values,
''' colour, whole row) and removes the chosen one. Changes go straight to view.FormatConditions.
''' </summary>
Public Class ExpressionConditionsEditor
    Inherits UserControl

    Private oView As GridView
    Private ReadOnly lstPodmienky As New ListBox With {.Dock = DockStyle.Fill}
    Private ReadOnly cmbStlpec As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 140}
    Private ReadOnly cmbPodmienka As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 110}
    Private ReadOnly txtHodnota1 As New TextBox With {.Width = 80}
    Private ReadOnly txtHodnota2 As New TextBox With {.Width = 80}
    Private ReadOnly chkRiadok As New CheckBox With {.Text = "Celý riadok", .AutoSize = True}
    Private ReadOnly btnFarba As New Button With {.Text = "Farba", .BackColor = Color.LightYellow, .AutoSize = True}
    Private ReadOnly btnPridat As New Button With {.Text = "Pridať", .AutoSize = True}
    Private ReadOnly btnOdobrat As New Button With {.Text = "Odobrať", .AutoSize = True}

    Public Sub New()
        Dim lPanel As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .AutoSize = True}
        lPanel.Controls.AddRange(New Control() {cmbStlpec, cmbPodmienka, txtHodnota1, txtHodnota2, chkRiadok, btnFarba, btnPridat, btnOdobrat})
        Controls.Add(lstPodmienky)
        Controls.Add(lPanel)
        ' None and Expression are not offered. The remaining enum names are parsed back to
        ' FormatConditionEnum when a condition is added.
        cmbPodmienka.Items.AddRange([Enum].GetNames(GetType(FormatConditionEnum)).Where(Function(n) n <> "None" AndAlso n <> "Expression").ToArray())
        cmbPodmienka.SelectedIndex = 0
        AddHandler btnFarba.Click, Sub()
                                       Using d As New ColorDialog With {.Color = btnFarba.BackColor}
                                           If d.ShowDialog() = DialogResult.OK Then btnFarba.BackColor = d.Color
                                       End Using
                                   End Sub
        ' With no column selected, CStr gives Nothing and Pridaj returns without adding anything.
        AddHandler btnPridat.Click, Sub() Pridaj(CStr(cmbStlpec.SelectedItem), CType([Enum].Parse(GetType(FormatConditionEnum), CStr(cmbPodmienka.SelectedItem)), FormatConditionEnum), txtHodnota1.Text, txtHodnota2.Text, btnFarba.BackColor, chkRiadok.Checked)
        AddHandler btnOdobrat.Click, Sub() Odober(lstPodmienky.SelectedIndex)
    End Sub

    Public Sub Init(view As GridView)
        oView = view
        cmbStlpec.Items.Clear()
        For Each c As Columns.GridColumn In view.Columns
            cmbStlpec.Items.Add(c.FieldName)
        Next
        ' A view with no columns leaves nothing selected, so adding is then a no-op.
        If cmbStlpec.Items.Count > 0 Then cmbStlpec.SelectedIndex = 0
        Zobraz()
    End Sub

    ''' <summary>Adds a condition on the column; the values are typed like the column.</summary>
    Public Function Pridaj(lStlpec As String, lPodmienka As FormatConditionEnum, lHodnota1 As String, lHodnota2 As String, lFarba As Color, lCelyRiadok As Boolean) As StyleFormatCondition
        If oView Is Nothing OrElse String.IsNullOrEmpty(lStlpec) Then Return Nothing
        Dim lStl = oView.Columns(lStlpec)
        Dim lPod As New StyleFormatCondition(lPodmienka, lStl, Nothing, Hodnota(lStl, lHodnota1), Hodnota(lStl, lHodnota2), lCelyRiadok)
        lPod.Appearance.BackColor = lFarba
        oView.FormatConditions.Add(lPod)
        Zobraz()
        Return lPod
    End Function

    Public Sub Odober(lIndex As Integer)
        ' An index of -1 (nothing selected in the list) or one past the end is ignored.
        If oView Is Nothing OrElse lIndex < 0 OrElse lIndex >= oView.FormatConditions.Count Then Exit Sub
        oView.FormatConditions.Remove(oView.FormatConditions(lIndex))
        Zobraz()
    End Sub

    Private Function Hodnota(lStl As Columns.GridColumn, lText As String) As Object
        If String.IsNullOrEmpty(lText) Then Return Nothing
        ' The target type comes from the first row's cell in that column. For example, if that
        ' cell holds an Integer, "42" becomes 42. With no rows or a null cell, the text is kept as
        ' a string.
        Dim t = If(oView.RowCount > 0, oView.GetRowCellValue(0, lStl)?.GetType(), Nothing)
        If t Is Nothing Then Return lText
        Try
            Return Convert.ChangeType(lText, t)
        Catch ex As Exception
            Return lText
        End Try
    End Function

    Private Sub Zobraz()
        lstPodmienky.Items.Clear()
        For Each c In oView.FormatConditions
            ' Each line shows the column, condition and both values, plus " (riadok)" when the
            ' condition colours the whole row.
            lstPodmienky.Items.Add($"{c.Column?.FieldName} {c.Condition} {c.Value1} {c.Value2}{If(c.ApplyToRow, " (riadok)", "")}")
        Next
    End Sub
End Class
