''' <summary>
''' On a toolbar button click, sends the certificate mails by calling OdosliMailyPRO with the
''' application data and unit of work, then disposes the sender at End Using.
''' </summary>
Public Class uPanelGridZaznamyAbsolvovaneSkolenia
    Private Sub BarButtonItemOdosliMailyKuOsvedceniam_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOdosliMailyKuOsvedceniam.ItemClick
        Using Odosli As New NotifikacieOsvedcenia(10000, CType(Me.oAplikaciaData, EcoSun.Data.AplikaciaDataEcosun))
            Odosli.OdosliMailyPRO(Me.oAplikaciaData, Me.Uow)
        End Using
    End Sub
End Class
