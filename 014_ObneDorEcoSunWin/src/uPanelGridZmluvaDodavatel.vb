' A grid panel that shows each row's approval state as an icon and colours whole rows by that
' state. It hides the two approval toolbar buttons when a visibility setting is off. Records are
' sent for approval from the toolbar button or with Ctrl+W; both go through one shared method,
' which refreshes the grid afterwards.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports System.Windows.Forms


Public Class uPanelGridZmluvaDodavatel

    ''' <summary>
    ''' Base initialisation runs first, so the icon column is set up on top of what the base class
    ''' has already prepared.
    ''' </summary>
    Public Overrides Sub PoInit()
        MyBase.PoInit()
        ' The icon mapping is skipped in design mode, so the designer never calls runtime code.
        If Not Systemove.IsDesignMode Then
            Me.AddImageComboPicturesInColumnEnum("StavSchvalenia", GetType(eWfsStavZaznamu), New String() {"None_clip", "Action_Grant", "Action_Deny", "pause", "prior0"}, Nothing)
        End If

        ' Only the two buttons are hidden here; the Ctrl+W shortcut below has no such check.
        If Not oAplikaciaData.DajViditelnost("ProModulySchvalovanie") Then
            BarButtonItemOdoslatNaSchvalenie.Visibility = BarItemVisibility.Never
            BarButtonItemZobrazitSchvalovanie.Visibility = BarItemVisibility.Never
        End If
    End Sub

    Public Overrides Sub SetRowStyle()
        MyBase.SetRowStyle()
        Dim oFormatCondition As New bStyleFormatConditionStatic

        ' Three conditions are added, one each for Schválené, Žiadny and Prebieha, and each
        ' colours the whole row with HighPriority set.
        oFormatCondition = New bStyleFormatConditionStatic
        oFormatCondition.Appearance.Options.HighPriority = True
        ' Parsing with a parameter and then calling ToString gives a criteria string that compares
        ' StavSchvalenia with the enum value. Schválené rows get a fixed RGB colour (255, 240,
        ' 210).
        oFormatCondition.Expression = CriteriaOperator.Parse(String.Format(" {0} = ? ", "StavSchvalenia"), eWfsStavZaznamu.Schválené).ToString
        oFormatCondition.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        oFormatCondition.Appearance.BackColor = System.Drawing.Color.FromArgb(255, 240, 210)
        oFormatCondition.Appearance.Options.UseBackColor = True
        oFormatCondition.ApplyToRow = True
        Me.AddFormatCondition(oFormatCondition)

        oFormatCondition = New bStyleFormatConditionStatic
        oFormatCondition.Appearance.Options.HighPriority = True
        oFormatCondition.Expression = CriteriaOperator.Parse(String.Format(" {0} = ? ", "StavSchvalenia"), eWfsStavZaznamu.Žiadny).ToString
        oFormatCondition.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        oFormatCondition.Appearance.BackColor = tWfs.Zelena
        oFormatCondition.Appearance.Options.UseBackColor = True
        oFormatCondition.ApplyToRow = True
        Me.AddFormatCondition(oFormatCondition)

        oFormatCondition = New bStyleFormatConditionStatic
        oFormatCondition.Appearance.Options.HighPriority = True
        oFormatCondition.Expression = CriteriaOperator.Parse(String.Format(" {0} = ? ", "StavSchvalenia"), eWfsStavZaznamu.Prebieha).ToString
        oFormatCondition.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        oFormatCondition.Appearance.BackColor = tWfs.Cervena
        oFormatCondition.Appearance.Options.UseBackColor = True
        oFormatCondition.ApplyToRow = True
        Me.AddFormatCondition(oFormatCondition)

    End Sub

    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        ' Only Ctrl on its own counts; with Alt or Shift also held, nothing happens.
        If e.Control And Not e.Alt And Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.W 'Ctrl + W - odoslat na schvalenie
                    uPanelGridZmluvaDodavatel.PoslatNaSchvalenie(Me)
                Case Else
            End Select
        End If
    End Sub

    Private Sub BarButtonItemOdoslatNaSchvalenie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemOdoslatNaSchvalenie.ItemClick
        uPanelGridZmluvaDodavatel.PoslatNaSchvalenie(Me)
    End Sub

    ''' <summary>
    ''' Because the method is shared, any uPanelGrid can call it. When zoznam is omitted, Nothing is
    ''' passed on.
    ''' </summary>
    Public Shared Sub PoslatNaSchvalenie(panel As uPanelGrid, Optional ByVal zoznam As List(Of XPObjectObneDor) = Nothing)
        WfsHelper.PoslatNaSchvalenie(panel, -1, eTypVyberu.Detail, False, zoznam, Guid.Empty)
        ' The refresh lets the grid's icons and row colours show the new approval state.
        panel.RefreshGrid()
    End Sub

    Private Sub BarButtonItemZobrazitSchvalovanie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZobrazitSchvalovanie.ItemClick
        ' Approval details are shown for the focused row's object.
        WfsHelper.ZobrazSchvalovanie(Me, FocusedObject())
    End Sub

End Class
