' Binds a rich-text editor panel to the catalog record's "EshopPopisRtf" field, then switches the
' layout to read-only when the catalog's edit mode is eNovy.
Namespace EcoSun.Win.Fenrevel
Public Class uPanelKatalogRichEdit
    Private oEditKatalog As EditKatalogKarta
    ''' <summary>
    ''' Call this before InitPanels, which reads EditMod from the oEditKatalog stored here.
    ''' </summary>
    Public Sub Inicializuj(ByVal lEditKatalog As EditKatalogKarta)
        oEditKatalog = lEditKatalog

        Fw.Win.SpolFun.BindXpoRichEdit(UPanelRichEdit1, "EshopPopisRtf", oEditKatalog.BindingKatalog)
        If oEditKatalog.AplikaciaData.DajViditelnost("FenrevelModulyWebObchod") Then
        End If
        InitPanels()
    End Sub

    Public Sub InitPanels()
        ' Nothing here sets IsReadOnly back to false, so other edit modes keep the layout's
        ' current setting.
        If oEditKatalog.EditMod = Fw.Win.EditMod.eNovy Then
            BLayoutControl1.OptionsView.IsReadOnly = DevExpress.Utils.DefaultBoolean.True
        End If
        ReInitPanels()
    End Sub

    Public Sub ReInitPanels()
        ZmenOnPodlaCharakteru()
    End Sub

    Public Sub ZmenOnPodlaCharakteru()

    End Sub


End Class
End Namespace
