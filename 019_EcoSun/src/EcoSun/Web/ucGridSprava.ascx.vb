' Lists tSprava records in the shared grid. With Param "NoveSpravy", the list is narrowed by
' criteria built by EcoSunGlobal.VratCriteriaPrecitane. CreateTemplate sets the preview field to
' "Popis". The HtmlRowPrepared handler reads that field for each preview row, writes it as a gray
' label, or hides the row when the value is Nothing.
Imports System.Web
Imports DevExpress.Web
Imports DevExpress.Web.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Web.ControlsWin

Namespace EcoSun.Web
Partial Public Class ucGridSprava
    Inherits System.Web.UI.UserControl


    Public Sub NastavDataSource()

        Dim lRestrictionCriteria As String = ""

        Dim Param As String = Request.Params("Param")

        If (Not String.IsNullOrEmpty(Param)) Then

            Select Case Param

                Case "NoveSpravy"
                    ' The current application data and a default-valued Date are passed to build
                    ' the criteria, which are then turned into a string.
                    lRestrictionCriteria = EcoSunGlobal.VratCriteriaPrecitane(EcoSunGlobal.EnumTypZobrazNeprecitane.Úlohy, CType(SessionEcoSun.Aktualna.AplikaciaData, ObneDor.Fw.Data.AplikaciaData), New Date).ToString()
                    Me.GridViewEcoSun1.InyNadpisTabulky = "Moje neprečítane spravy úlohy"
            End Select

        End If

        Me.GridViewEcoSun1.ASPxGridViewSun.IconGrid = "~/Images/Sprava16x16.png"
        Me.GridViewEcoSun1.ASPxGridViewSun.EditPage = "DetailSprava.aspx"

        Me.GridViewEcoSun1.NastavDataSource(GetType(tSprava), "", "DetailSprava.aspx")

        ' The criteria replace any existing ones, and the grid is rebound only when a filter was
        ' built.
        If (Not String.IsNullOrEmpty(lRestrictionCriteria)) Then
            Me.GridViewEcoSun1.XpoDataSourceSun.Criteria = lRestrictionCriteria
            Me.GridViewEcoSun1.DataBind()
        End If

    End Sub

    Private Sub fenreVelPxGridViewSun_HtmlRowPrepared(ByVal sender As Object, ByVal e As DevExpress.Web.ASPxGridView.ASPxGridViewTableRowEventArgs) Handles GridViewEcoSun1.bHtmlRowPrepared

        Dim oLabel As bASPxLabel

        ' Only preview rows are handled; data and other row types pass through unchanged.
        If e.RowType = DevExpress.Web.ASPxGridView.GridViewRowType.Preview Then

            Dim vlPopis As String = CStr(e.GetValue(Me.GridViewEcoSun1.ASPxGridViewSun.PreviewFieldName))

            If Not vlPopis Is Nothing Then

                oLabel = New bASPxLabel
                oLabel.Text = vlPopis.ToString()
                oLabel.ForeColor = Drawing.Color.Gray
                ' The label goes into the control named "DIV" in the preview template of the row
                ' at this visible index.
                Me.GridViewEcoSun1.ASPxGridViewSun.FindPreviewRowTemplateControl(e.VisibleIndex, "DIV").Controls.Add(oLabel)

            Else

                ' A preview row with no text is hidden, so no empty line shows under the data row.
                e.Row.Style.Item("display") = "none"

            End If

        End If

    End Sub

    Private Sub GridViewEcoSun1_StartMenu() Handles GridViewEcoSun1.StartMenu
        Me.GridViewEcoSun1.ASPxGridViewSun.menuPoloziek = New menuSpravy(False, Request)
    End Sub

    Private Sub GridViewEcoSun1_CreateTemplate(ByVal sender As Object) Handles GridViewEcoSun1.CreateTemplate
        ' The HtmlRowPrepared handler reads this field name for each preview row.
        Me.GridViewEcoSun1.ASPxGridViewSun.PreviewFieldName = "Popis"
    End Sub

End Class
End Namespace
