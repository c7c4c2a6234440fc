' A grid panel for repeated trainings that shows a group panel and draws group rows as colored
' HTML text. When rows are grouped by one of three columns, each group row gets a fixed label or
' its group value, followed by the group summary. SetRowStyle adds the group-panel options after
' the base styling.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Public Class uPanelGridSkolenieOpakovane
    Inherits uPanelGrid
    Public Sub New()
        InitializeComponent()
    End Sub


    Private Sub GridView_CustomDrawGroupRow(sender As Object, e As RowObjectCustomDrawEventArgs) Handles GridView.CustomDrawGroupRow
        Dim g As GridGroupRowInfo = TryCast(DirectCast(e, DevExpress.XtraGrid.Views.Base.CustomDrawObjectEventArgs).Info, GridGroupRowInfo)
        Dim strOrganizacia As String = String.Empty
        ' Color tags in GroupText render only when HTML drawing is on, so it is switched on before
        ' any caption is set.
        Me.GridView.OptionsView.AllowHtmlDrawGroups = True
        If g.Column.FieldName = "Dokoncene" Then
            g.GroupText = "<color=OrangeRed>" & g.GroupValueText & "</color> "
            ' Only the text "Checked" picks the completed-trainings label, and any other value
            ' gets the planned label, replacing the caption set just above.
            If g.GroupValueText = "Checked" Then
                g.GroupText = "<color=OrangeRed>Vykonané školenia</color> "
            Else
                g.GroupText = "<color=OrangeRed>Plánované školenia</color> "
            End If
            g.GroupText &= "<color=LightSteelBlue>" & Me.GridView.GetGroupSummaryText(e.RowHandle) & "</color> "
        ElseIf g.Column.FieldName = "DefDruhuSkolenia.DefiniciaSkolenia.Nazov" Then
            ' A group with an empty training name is labeled as training in organizations.
            If String.IsNullOrEmpty(g.GroupValueText) Then
                g.GroupText = "<color=LightGreen>Školenie v organizáciách</color> "
            Else
                g.GroupText = "<color=LightGreen>" & g.GroupValueText & "</color> "
            End If
            g.GroupText &= "<color=LightSteelBlue>" & Me.GridView.GetGroupSummaryText(e.RowHandle) & "</color> "

        ElseIf g.Column.FieldName = "AktualnaOrganizacia.Nazov" Then
            If String.IsNullOrEmpty(g.GroupValueText) Then
                ' With no current organization, the caption uses the trained person's organization
                ' from the row's data; a missing person or organization gives Nothing and falls to
                ' the generic participants label.
                strOrganizacia = DirectCast(Me.GridView.GetRow(e.RowHandle), tSkolenieOpakovane).OsobaSkolena?.Organizacia?.Nazov
                If String.IsNullOrEmpty(strOrganizacia) Then
                    g.GroupText = "<color=SlateBlue>Účastníci školenia</color> "
                Else
                    g.GroupText = "<color=SlateBlue>" & strOrganizacia & "</color> "
                End If
            Else
                g.GroupText = "<color=SlateBlue>" & g.GroupValueText & "</color> "
            End If
            ' Each of the three handled columns ends with the group summary in a muted color.
            ' Other grouping columns keep the default caption.
            g.GroupText &= "<color=LightSteelBlue>" & Me.GridView.GetGroupSummaryText(e.RowHandle) & "</color> "
        End If
    End Sub

    Public Overrides Sub SetRowStyle()
        MyBase.SetRowStyle()
        Me.GridView.OptionsView.ShowGroupPanel = True
        Me.GridView.OptionsView.ShowGroupPanelColumnsAsSingleRow = True
        Me.GridView.OptionsView.GroupDrawMode = DevExpress.XtraGrid.Views.Grid.GroupDrawMode.Office
    End Sub
End Class
End Namespace
