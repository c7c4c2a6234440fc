Imports DevExpress.XtraBars

Partial Public Class uPanelTreeStlpce

    ''' <summary>Save and close (Ctrl+Enter): the tree's edits go to the column data, then the form closes.</summary>
    Private Sub BarButtonItemUloz_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemUloz.ItemClick
        SaveNodeTree()
        BoloNiecoZmenene = False
        FindForm()?.Close()
    End Sub

    ''' <summary>Reload (Ctrl+R): the tree is built again from the stored column data.</summary>
    Private Sub BarButtonItemNacitaj_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemNacitaj.ItemClick
        RemoveTreeHandler()
        NacitajTreeZData()
        BoloNiecoZmenene = False
    End Sub

    ''' <summary>Reset: the current column setup is deleted and the tree reloaded from what is left.</summary>
    Private Sub BarButtonItemNuluj_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemNuluj.ItemClick
        If Not Yn(My.Resources.Naozaj_chcete_zmazať_aktuálne_) Then Exit Sub
        Dim spravca = New SpravaDefaultDatabazy(oAplikaciaData)
        Try
            spravca.ZmazAktualnu(TypNacitavanehoObjektu.ToString, panel.StlpcePostFix, False)
        Finally
            spravca.UkoncSpojenie()
        End Try
        RemoveTreeHandler()
        NacitajTreeZData()
        BoloNiecoZmenene = False
    End Sub
End Class
