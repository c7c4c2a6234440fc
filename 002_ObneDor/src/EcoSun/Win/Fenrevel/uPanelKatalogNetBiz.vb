' Panel that binds a catalog editor's text boxes to fields of its catalog object and makes the
' layout read-only in insert mode. The owning editor must call Inicializuj first, because it
' stores the editor reference that the other methods read, and it then runs InitPanels itself.
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class uPanelKatalogNetBiz
    Inherits ObneDor.Fw.Win.bXtraUserControl
    ''' <summary>
    ''' Set only by Inicializuj, so calling InitPanels or ReInitPanels before it throws a null
    ''' reference.
    ''' </summary>
    Private oEditKatalog As EditKatalogKarta
    Public Sub Inicializuj(lEditKatalog As EditKatalogKarta)
        oEditKatalog = lEditKatalog
        ' All ten text edits use the binding source and object taken from the editor.
        Call SpolFun.BindXpoTextEdit(BTextEditNetBiz02, "NBZ_pole02", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog, False)
        Call SpolFun.BindXpoTextEdit(BTextEditNetBiz03, "NBZ_Pole03", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog, False)
        Call SpolFun.BindXpoTextEdit(BTextEditNetBiz04, "NBZ_Pole04", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog, False)
        Call SpolFun.BindXpoTextEdit(BTextEditNetBiz05, "NBZ_Pole05", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog, False)
        Call SpolFun.BindXpoTextEdit(BTextEditNetBiz06, "NBZ_Pole06", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog, False)
        Call SpolFun.BindXpoTextEdit(BTextEditNetBiz07, "NBZ_Pole07", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog, False)
        Call SpolFun.BindXpoTextEdit(BTextEditNetBiz08, "NBZ_Pole08", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog, False)
        Call SpolFun.BindXpoTextEdit(BTextEditNetBiz09, "NBZ_Pole09", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog, False)
        Call SpolFun.BindXpoTextEdit(BTextEditNetBiz10, "NBZ_Pole10", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog, False)
        Call SpolFun.BindXpoTextEdit(BTextEditNetBizViacms, "NBZviacMS", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog, False)
        If (oEditKatalog.AplikaciaData.DajViditelnost("FenrevelModulyWebObchod")) Then
        End If

        InitPanels()
    End Sub

    Public Sub InitPanels()
        ' Only insert mode is handled, and nothing here sets the layout back to editable.
        If (oEditKatalog.EditMod = ObneDor.Fw.Win.EditMod.Insert) Then BLayoutControl1.OptionsView.IsReadOnly = DevExpress.Utils.DefaultBoolean.True
        ReInitPanels()

    End Sub

    ''' <summary>
    ''' Refresh entry point that skips the read-only step and the field binding.
    ''' </summary>
    Public Sub ReInitPanels()
        ZmenOnPodlaCharakteru()
    End Sub

    Public Sub ZmenOnPodlaCharakteru()

    End Sub

End Class
End Namespace
