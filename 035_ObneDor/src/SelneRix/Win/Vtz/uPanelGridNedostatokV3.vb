' Forwards two grid events as the panel's own events and draws group rows with colored HTML text.
' A change of focused row raises ZmenaRiadku with the panel itself, and a change of row count
' re-raises ZmenaRiadkovGridu with the grid's sender and arguments. Tab visibility is always
' checked under one fixed key. Each handled group header shows its value in one color, then the
' group summary in LightSteelBlue.
Namespace SelneRix.Win.Vtz
Public Class uPanelGridNedostatokV3
    Inherits Fw.Win.uPanelGrid
    Public Event ZmenaRiadkovGridu(sender As Object, e As EventArgs)
    Public Event ZmenaRiadku(PanelGrid As uPanelGridNedostatokV3)

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub GridView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView.FocusedRowChanged
        ' Handlers get the whole panel, not the grid view, so they can read its state directly.
        RaiseEvent ZmenaRiadku(Me)
    End Sub

    Public Sub VyvolajZmenaRiadkovGridu(sender As Object, e As EventArgs) Handles GridView.RowCountChanged
        RaiseEvent ZmenaRiadkovGridu(sender, e)
    End Sub

    ''' <summary>
    ''' Nastav viditelnost panelu v gride podla stavu gridu.
    ''' </summary>
    Public Overrides Sub NastavViditelnostZalozky(ByVal koho As String)
        ' The passed name is ignored, so every caller gets the same fixed key.
        MyBase.NastavViditelnostZalozky("VtzModulyNedostatky")
    End Sub

    Private Sub GridView_CustomDrawGroupRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs) Handles GridView.CustomDrawGroupRow
        Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo = TryCast(e.Info, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo)
        Dim anim As Boolean = False

        ' Set on each draw so that the color tags in GroupText are drawn as markup, not as literal
        ' text.
        GridView.OptionsView.AllowHtmlDrawGroups = True
        'HTML formátovanie len pre vybrané stĺpce pôvodným formátovaním podľa DevExpress s vyistitením textu a zobrazením sumCount.
        If info.Column.FieldName = "Prehliadka.Zariadenie.Organizacia.Nazov" Then
            ' An empty organization value gets a readable label instead of a blank header.
            If String.IsNullOrEmpty(info.GroupValueText) Then
                info.GroupText = "<color=SlateBlue>" & "Bez organizácie" & "</color> "
            Else
                info.GroupText = "<color=SlateBlue>" & info.GroupValueText & "</color> "
            End If
            ' The summary is appended after the value, so a header reads as the value followed by
            ' the group summary.
            info.GroupText += "<color=LightSteelBlue>" & GridView.GetGroupSummaryText(e.RowHandle) & "</color> "

        ElseIf info.Column.FieldName = "Prehliadka.Zariadenie.Umiestnenie.Popis" Then
            If String.IsNullOrEmpty(info.GroupValueText) Then
                info.GroupText = "<color=LightGreen>" & "Bez umiestnenia" & "</color> "
            Else
                info.GroupText = "<color=LightGreen>" & info.GroupValueText & "</color> "
            End If
            info.GroupText += "<color=LightSteelBlue>" & GridView.GetGroupSummaryText(e.RowHandle) & "</color> "

        ElseIf info.Column.FieldName = "Prehliadka.DruhVtz" Then
            ' No empty check here, so an empty value shows only the summary.
            info.GroupText = "<color=OrangeRed>" & info.GroupValueText & "</color> "
            info.GroupText += "<color=LightSteelBlue>" & GridView.GetGroupSummaryText(e.RowHandle) & "</color> "

        ElseIf info.Column.FieldName = "Prehliadka.ZariadenieElektricke.TypZariadeniaElektricke" Then
            ' The value "0" counts as unassigned, the same as an empty one.
            If info.GroupValueText = "0" Or info.GroupValueText = String.Empty Then
                info.GroupText = "<color=LightGreen>" & "Bez zaradenia" & "</color> "
            Else
                info.GroupText = "<color=LightGreen>" & info.GroupValueText & "</color> "
            End If
            info.GroupText += "<color=LightSteelBlue>" & GridView.GetGroupSummaryText(e.RowHandle) & "</color> "
        End If
    End Sub

End Class
End Namespace
