' Shows workflow definition records in a grid panel and opens a modal diagram of the focused
' record's steps from a toolbar button. When the shared RALRAREX flag is set, group rows for the
' approving-organisation and type columns get coloured HTML text. With the same flag, rows whose
' Globalna or Neplatna field is true get coloured text. Row styles are rebuilt whenever the grid's
' data source changes. Text comparison is case-insensitive, which also governs the column-name
' checks in group drawing.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Public Class uPanelGridWfsDefinicia

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub BarButtonItemDiagram_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDiagram.ItemClick
        ' With no focused row the cast yields Nothing, so the button does nothing.
        Dim oZaznam As tWfsDefinicia = CType(FocusedObject, tWfsDefinicia)
        If Not oZaznam Is Nothing Then
            Dim frm As FormWfsDiagram = New FormWfsDiagram(oAplikaciaWin)
            ' Steps are loaded before ShowDialog, so the form is filled when it appears, and the
            ' call blocks until it closes.
            frm.ZobrazDefinicieKrokov(oZaznam)
            frm.ShowDialog()
        End If
    End Sub

    Private Sub GridView_CustomDrawGroupRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs) Handles GridView.CustomDrawGroupRow
        If oAplikaciaData.SpolocneAppData.RALRAREX Then
            Dim gr As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo = TryCast(e.Info, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo)
            ' HTML drawing must be on for the color tags below to render as formatting rather than
            ' literal text.
            GridView.OptionsView.AllowHtmlDrawGroups = True
            If gr.Column.FieldName = "SchvalujeOrganizacia.Nazov" Then
                gr.GroupText = "<color=OrangeRed>" & gr.GroupValueText & "</color> "
                ' Group text is the value in one colour followed by the group's summary text in
                ' another; other grouping columns keep their default text.
                gr.GroupText += "<color=LightSteelBlue>" & GridView.GetGroupSummaryText(e.RowHandle) & "</color> "
            ElseIf gr.Column.FieldName = "Typ.Nazov" Then
                gr.GroupText = "<color=SlateBlue>" & gr.GroupValueText & "</color> "
                gr.GroupText += "<color=LightSteelBlue>" & GridView.GetGroupSummaryText(e.RowHandle) & "</color> "
            End If
        End If
    End Sub


    Private Sub SetRowColors()
        ' Only the RALRAREX setup gets these row colours.
        If oAplikaciaData.SpolocneAppData.RALRAREX Then

            Dim sfc1 As bStyleFormatConditionStatic = New bStyleFormatConditionStatic()
            sfc1.ApplyToRow = True
            sfc1.Appearance.ForeColor = Color.LimeGreen
            sfc1.Appearance.Options.UseForeColor = True
            sfc1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
            sfc1.Expression = "[Globalna] = true"
            sfc1.Name = "Globalna"
            AddFormatCondition(sfc1)

            Dim sfc2 As bStyleFormatConditionStatic = New bStyleFormatConditionStatic()
            sfc2.ApplyToRow = True
            sfc2.Appearance.ForeColor = Color.DarkGray
            sfc2.Appearance.Options.UseForeColor = True

            sfc2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
            sfc2.Expression = "[Neplatna] = true"

            sfc2.Name = "Neplatna"
            AddFormatCondition(sfc2)
        End If
    End Sub


    Private Sub GridView_DataSourceChanged(sender As Object, e As EventArgs) Handles GridView.DataSourceChanged
        SetRowStyle()
    End Sub
    Public Overrides Sub SetRowStyle()
        ' Base styles go first so the colour conditions are added on top of them.
        MyBase.SetRowStyle()
        SetRowColors()
    End Sub

End Class
