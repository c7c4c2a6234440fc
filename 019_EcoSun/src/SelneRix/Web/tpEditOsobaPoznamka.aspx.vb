' Edits a tOsoba's note through the ucHtmlEditor1 control: the note is loaded into the editor once
' the edit object exists, and the editor's content is written back before commit.
Option Explicit On
Imports ObneDor.SelneRix.Data
Namespace SelneRix.Web
Public Class tpEditOsobaPoznamka
    Inherits tpEdit

    Private Const STR_UcHtmlEditor = "ucHtmlEditor1"

    Private Sub EditControl_PoVytvoreniEditObject() Handles EditControl.PoVytvoreniEditObject
        EditControl.PriradRtfDoHtmlEdit(STR_UcHtmlEditor, CType(EditControl.EditObject, tOsoba).Poznamka)
    End Sub

    Private Sub Page_PredCommitEditObject() Handles EditControl.PredCommitEditObject
        CType(EditControl.EditObject, tOsoba).Poznamka = EditControl.DajRtfzHtmlEdit(STR_UcHtmlEditor)
    End Sub
End Class
End Namespace
