' Binds the edit object's Poznamka text to the ucHtmlEditor1 control: the text is loaded into the
' editor once the edit object exists, and read back from it before commit.
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Web
Public Class tpEditZariadeniePoznamka
    Inherits tpEdit

    Private Const STR_UcHtmlEditor As String = "ucHtmlEditor1"

    Private Sub EditControl_PoVytvoreniEditObject() Handles EditControl.PoVytvoreniEditObject
        EditControl.PriradRtfDoHtmlEdit(STR_UcHtmlEditor, DirectCast(EditControl.EditObject, tZariadenie).Poznamka)
    End Sub

    ''' <summary>
    ''' This runs before commit so that the stored object carries the editor's current text, not the
    ''' text it was loaded with.
    ''' </summary>
    Private Sub Page_PredCommitEditObject() Handles EditControl.PredCommitEditObject
        DirectCast(EditControl.EditObject, tZariadenie).Poznamka = EditControl.DajRtfzHtmlEdit(STR_UcHtmlEditor)
    End Sub


End Class
End Namespace
