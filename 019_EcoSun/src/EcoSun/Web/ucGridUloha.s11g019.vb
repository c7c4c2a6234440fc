Imports ObneDor.EcoSun.Data
Imports DevExpress.Web.ASPxGridView

Namespace EcoSun.Web
    ' The tasks' grid user control (GridUlohy.aspx), as the other grid user controls (ucGridPrevadzka, ucGridProjekt):
    ' the grid panel over tUloha with the tasks' menu; its Dokoncene column (also in the centre's grid) shows as done or not.
    Public Class ucGridUloha
        Inherits System.Web.UI.UserControl

        Protected WithEvents GridViewEcoSun1 As Global.EcoSun.Web.ucGridViewPanel

        Public Sub NastavDataSource()
            GridViewEcoSun1.ASPxGridViewSun.IconGrid = "~/Images/Task.png"
            GridViewEcoSun1.ASPxGridViewSun.EditPage = "DetailUlohy.aspx"
            GridViewEcoSun1.NastavDataSource(GetType(tUloha), "", "DetailUlohy.aspx")
        End Sub

        Private Sub GridViewEcoSun1_StartMenu() Handles GridViewEcoSun1.StartMenu
            GridViewEcoSun1.ASPxGridViewSun.menuPoloziek = New Global.EcoSun.Web.menuUlohy(False, Request)
        End Sub

        Private Sub GridViewEcoSun1_CreateTemplate(ByVal sender As Object) Handles GridViewEcoSun1.CreateTemplate
            For Each col As GridViewDataColumn In GridViewEcoSun1.ASPxGridViewSun.Columns
                If GridViewEcoSun1_CreateTemplateDokoncene(col) Then Exit For
            Next
        End Sub

        ''' <summary> True when col is the Dokoncene column, which then shows as a check column with the task's state. </summary>
        Public Shared Function GridViewEcoSun1_CreateTemplateDokoncene(ByVal col As GridViewDataColumn) As Boolean
            If col Is Nothing OrElse Not String.Equals(col.FieldName, "Dokoncene", StringComparison.OrdinalIgnoreCase) Then Return False
            Dim lCheck As GridViewDataCheckColumn = TryCast(col, GridViewDataCheckColumn)
            If lCheck IsNot Nothing Then
                lCheck.PropertiesCheckEdit.DisplayTextChecked = "Dokončená"
                lCheck.PropertiesCheckEdit.DisplayTextUnchecked = "Nedokončená"
            End If
            Return True
        End Function
    End Class
End Namespace
