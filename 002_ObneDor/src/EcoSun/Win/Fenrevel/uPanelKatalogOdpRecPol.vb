' Provides the panel of a catalog card editor for packaging waste quantities and the recycling
' fee. Inicializuj must run first: it stores the editor, binds the packaging-material grid, the
' waste fields and the fee lookup to the editor's catalog object, and then applies read-only mode.
' Picking a fee refills the description, label and amount from the catalog object's
' RecyklacnyPoplatok. On dispose, the stored editor reference is cleared.
Imports Data = ObneDor.EcoSun.Data
Imports FW = ObneDor.Fw
Imports Data_FENREVEL = ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class uPanelKatalogOdpRecPol
    Inherits ObneDor.Fw.Win.bXtraUserControl

    ''' <summary>
    ''' Set only by Inicializuj and cleared on Disposed; the fee-change handler dereferences it.
    ''' </summary>
    Private oEditKatalog As EditKatalogKarta

    Public Sub Inicializuj(lEditKatalog As EditKatalogKarta)
        oEditKatalog = lEditKatalog
        ' The grid edits the catalog's ObaloveMaterialy child collection, with
        ' EditObalovyMaterialKatalog as the row editor.
        Me.UPanelGridObalovyMaterialKatalog1.InitAsChildEdit(oEditKatalog.ObjektKatalog, "ObaloveMaterialy", GetType(EditObalovyMaterialKatalog), oEditKatalog.AplikaciaWin, True, Nothing, True)
        SpolFun.BindXpoTextEdit(BTextEditPapierObal, "PapierovyOdpad", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog, False)
        SpolFun.BindXpoTextEdit(BTextEditPlastObal, "PlastovyOdpad", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog, False)
        SpolFun.BindXpoTextEdit(BCalcEditDrevenyObal, "DrevenyOdpad", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog, False)
        SpolFun.BindXpoTextEdit(BCalcEditKovovyObal, "KovovyOdpad", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog, False)
        SpolFun.BindXpoTextEdit(BCalcEditSklanenyObal, "SklenenyOdpad", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog, False)
        SpolFun.BindXpoTextEdit(BCalcEditElektroodpad, "ElektroOdpad", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog, False)
        ' The lookup lists tRecyklacnyPoplatok rows with five columns, shows SkupinaPopis, and is
        ' 700 wide.
        SpolFun.BindSearchLookUpEditLinq(BLookUpEditrecyklfond, "SkupinaPopis", oEditKatalog.GetQuery(Of tRecyklacnyPoplatok)(), "RecyklacnyPoplatok!", New String() {"Skupina", "PopisKategorie", "PopisSkupiny", "Poplatok", "JePoplatokZaKg"}, oEditKatalog.BindingKatalog, 0, 700)
        ' Runs after all bindings exist, so read-only mode covers the bound editors.
        InitPanels()
    End Sub

    Sub InitPanels()
        ' The layout becomes read-only only in EditMod.Edit; other modes stay editable.
        If oEditKatalog.EditMod = EditMod.Edit Then
            DirectCast(BLayoutControlKatalogOdpadRecyklPopl, DevExpress.XtraLayout.LayoutControl).OptionsView.IsReadOnly = DevExpress.Utils.DefaultBoolean.True
        End If
    End Sub

    Private Sub BLookUpEditrecyklfond_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditrecyklfond.EditValueChanged
        ' Reads the fee from the catalog object, not from the sender's value.
        If Not oEditKatalog.ObjektKatalog.RecyklacnyPoplatok Is Nothing Then
            BMemoEdit1.Text = oEditKatalog.ObjektKatalog.RecyklacnyPoplatok.PopisSkupiny
            ' JePoplatokZaKg decides whether the amount is charged per kg or per piece.
            If oEditKatalog.ObjektKatalog.RecyklacnyPoplatok.JePoplatokZaKg Then
                BLayoutControlItem8.Text = "Poplatok za kg"
            ElseIf Not oEditKatalog.ObjektKatalog.RecyklacnyPoplatok.JePoplatokZaKg Then
                BLayoutControlItem8.Text = "Poplatok za ks"
            End If
            BCalcEdit1.EditValue = oEditKatalog.ObjektKatalog.RecyklacnyPoplatok.Poplatok
        Else
            ' With no fee, the description is cleared, the label reads Bez poplatku and the amount
            ' is set to 0.
            BMemoEdit1.Text = ""
            BLayoutControlItem8.Text = "Bez poplatku"
            BCalcEdit1.EditValue = 0
        End If

    End Sub

#Region "uPanel Events" '************************************************************************************************************************************************************
    Private Sub uPanel_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        ' Clears the stored reference so the panel no longer points at the catalog editor.
        oEditKatalog = Nothing
    End Sub
#End Region

End Class
End Namespace
