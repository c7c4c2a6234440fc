' Lets the tPrevadzka note be edited as HTML: once the edit object exists its RTF note is loaded
' into the editor, and before commit it is converted back.
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Web
Public Class tpEditPrevadzkaPoznamka
    Inherits tpEdit

    Private Const STR_UcHtmlEditor = "ucHtmlEditor1"

    Private Sub EditControl_PoVytvoreniEditObject() Handles EditControl.PoVytvoreniEditObject
        EditControl.PriradRtfDoHtmlEdit(STR_UcHtmlEditor, DirectCast(EditControl.EditObject, tPrevadzka).Poznamka)
    End Sub

    Private Sub Page_PredCommitEditObject() Handles EditControl.PredCommitEditObject
        DirectCast(EditControl.EditObject, tPrevadzka).Poznamka = EditControl.DajRtfzHtmlEdit(STR_UcHtmlEditor)
    End Sub
End Class
End Namespace
