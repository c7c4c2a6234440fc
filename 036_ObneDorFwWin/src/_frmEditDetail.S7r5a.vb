' Written from its callers (014 FormEkonomickyPrehlad.2; 003 EditOdchylkyPodlaCisla, EditOdchylkyPodlaKodu): after the
' caption of the title item (BarStaticItemNadpis) is changed, the form's main bar is repainted, as uPanelGrid's
' RefreshBarNadpis does for a panel's title bar.
Partial Public Class _frmEditDetail

    ''' <summary>Repaints the main bar with the title item's current caption.</summary>
    Public Sub RefreshBarNadpis()
        If BarHlavny Is Nothing Then Return
        Try
            BarManager.BeginUpdate()
            BarHlavny.Strip?.Invalidate()
        Finally
            BarManager.EndUpdate()
        End Try
    End Sub

End Class
