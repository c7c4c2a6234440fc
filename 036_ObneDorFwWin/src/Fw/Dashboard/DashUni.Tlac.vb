''' <summary>
''' The dashboard of a chosen report over the panel's rows, opened the way SnapUni prints its reports:
''' through the application's dashboard type (SpolocneAppWin.TypDashu).
''' </summary>
Partial Class DashUni

    Sub TlacDash(ByVal lDashXmlName As String, ByVal lenOzna As Boolean, ByVal panel1 As uPanelGrid, ByVal oHelper As DashboardXpoDataHelper)
        ' The dashboard type's constructor takes these eight arguments in this order.
        Dim Dash = CType(Activator.CreateInstance(AplikaciaWin.SpolocneAppWin.TypDashu,
                                                  New Object() {AplikaciaWin, oHelper, panel1, lenOzna, lDashXmlName, Me.Name.ToString, "", True}), DashPrehladBase)
        Dash.ShowPreviewReport()
    End Sub

End Class
