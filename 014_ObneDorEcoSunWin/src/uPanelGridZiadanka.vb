' Shows grid records with their approval state: the StavSchvalenia column gets one icon per
' eWfsStavZaznamu value, and whole rows are tinted by that state. Sending records for approval is
' reachable by Ctrl+W and by a toolbar button, and both go through the shared PoslatNaSchvalenie,
' which hands off to WfsHelper and then refreshes the grid. A second button opens the approval
' view for the focused object.
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class uPanelGridZiadanka

    Public Overrides Sub PoInit()
        MyBase.PoInit()

        ' The icon combo is added only at run time, so the designer does not try to load the
        ' images.
        If Not Fw.Base.Systemove.IsDesignMode Then
            AddImageComboPicturesInColumnEnum("StavSchvalenia", GetType(eWfsStavZaznamu), {"None_clip", "Action_Grant", "Action_Deny", "pause", "prior0"}, Nothing)
        End If

    End Sub


    ''' <summary>
    ''' Adds one row condition for each of the three states after the base conditions, with a light
    ''' orange background for Žiadny and the tWfs colours for the other two.
    ''' </summary>
    Public Overrides Sub SetRowStyle()
        MyBase.SetRowStyle()
        Dim style As New bStyleFormatConditionStatic

        style = New bStyleFormatConditionStatic()
        style.Appearance.Options.HighPriority = True
        ' The enum value goes in as a query parameter, and the parsed criteria is turned back into
        ' text so the condition holds that value.
        style.Expression = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format(" {0} = ? ", "StavSchvalenia"), New Object() {eWfsStavZaznamu.Žiadny}).ToString()
        style.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        style.Appearance.BackColor = Color.FromArgb(255, 240, 210)
        style.Appearance.Options.UseBackColor = True
        ' ApplyToRow tints the whole row, and HighPriority lets this colour win over other
        ' appearances.
        style.ApplyToRow = True
        AddFormatCondition(style)

        style = New bStyleFormatConditionStatic()
        style.Appearance.Options.HighPriority = True
        style.Expression = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format(" {0} = ? ", "StavSchvalenia"), New Object() {eWfsStavZaznamu.Schválené}).ToString()
        style.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        style.Appearance.BackColor = tWfs.Zelena
        style.Appearance.Options.UseBackColor = True
        style.ApplyToRow = True
        AddFormatCondition(style)

        style = New bStyleFormatConditionStatic()
        style.Appearance.Options.HighPriority = True
        style.Expression = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format(" {0} = ? ", "StavSchvalenia"), New Object() {eWfsStavZaznamu.Zamietnuté}).ToString()
        style.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        style.Appearance.BackColor = tWfs.Cervena
        style.Appearance.Options.UseBackColor = True
        style.ApplyToRow = True
        AddFormatCondition(style)

    End Sub


    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        ' The shortcut fires only on Ctrl+W with neither Alt nor Shift held.
        If e.Control And Not e.Alt And Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.W
                    PoslatNaSchvalenie(Me)
            End Select
        End If
    End Sub

    Private Sub BarButtonItemOdoslatNaSchvalenie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemOdoslatNaSchvalenie.ItemClick
        PoslatNaSchvalenie(Me)
    End Sub


    ''' <summary>
    ''' Pošle záznamy na schválenie 
    ''' </summary>
    Public Shared Sub PoslatNaSchvalenie(panel As uPanelGrid, Optional zoznam As List(Of XPObjectObneDor) = Nothing)

        ' The optional record list is passed on unchanged, and the grid is refreshed afterwards so
        ' the new states and colours appear.
        WfsHelper.PoslatNaSchvalenie(panel, 9401, eTypVyberu.Zaznam, False, zoznam, Nothing)
        panel.RefreshGrid()
    End Sub

    Private Sub BarButtonItemZobrazitSchvalovanie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZobrazitSchvalovanie.ItemClick
        WfsHelper.ZobrazSchvalovanie(Me, FocusedObject)
    End Sub

End Class
