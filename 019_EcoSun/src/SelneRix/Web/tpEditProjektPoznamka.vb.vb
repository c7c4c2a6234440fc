' Edits a tPripad's Poznamka in an HTML editor, loading it once the edit object is created and
' writing it back just before commit.
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win

Namespace SelneRix.Web
Partial Public Class tpEditProjektPoznamka
    Inherits tpEdit

    ''' <summary>
    ''' Both handlers use this ID, so loading and saving go through the same editor control.
    ''' </summary>
    Const STR_UcHtmlEditor = "ucHtmlEditor1"
    Private Sub EditControl_PoVytvoreniEditObject() Handles EditControl.PoVytvoreniEditObject
        EditControl.PriradRtfDoHtmlEdit(STR_UcHtmlEditor, CType(EditControl.EditObject, tPripad).Poznamka)
    End Sub
    Private Sub Page_PredCommitEditObject() Handles EditControl.PredCommitEditObject
        CType(EditControl.EditObject, tPripad).Poznamka = EditControl.DajRtfzHtmlEdit(STR_UcHtmlEditor)
    End Sub
End Class
End Namespace
