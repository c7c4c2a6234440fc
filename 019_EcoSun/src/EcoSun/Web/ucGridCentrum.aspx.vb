' Builds a tUloha task grid chosen by the request's Param value, then binds it and styles its
' rows. For "NDU" and "ZDU" it sets a filter built on the session's current user Oid, passes a
' number to tpCentrum1 and shrinks the page size. CreateTemplate sets PopisUlohy as the preview
' field, which the row handler then fills or hides.
Imports DevExpress.Web.ASPxGridView
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports System.Drawing

Namespace EcoSun.Web
Public Class ucGridCentrum
    Inherits System.Web.UI.UserControl

    Public Sub NastavDataSource()
        GridViewEcoSun1.ASPxGridViewSun.IconGrid = "~/Images/BO_Task.png"
        GridViewEcoSun1.ASPxGridViewSun.EditPage = "DetailUlohy.aspx"

        ' A missing or empty Param skips both cases, and any other value matches neither case, so
        ' no tUloha source or filter is set before DataBind.
        Dim lParam As String = Request.Params("Param")
        Dim Kde As String = ""

        If Not String.IsNullOrEmpty(lParam) Then

            Select Case lParam

                Case "NDU"
                    GridViewEcoSun1.InyNadpisTabulky = "Moje nedokončené úlohy"
                    GridViewEcoSun1.NastavDataSource(GetType(tUloha), "", "DetailUlohy.aspx")
                    ' Keeps rows whose Dokoncene is not True and whose Zodpovedny is the current
                    ' user; ToString stores the criteria as text.
                    GridViewEcoSun1.XpoDataSourceSun.Criteria = CriteriaOperator.Parse("[Dokoncene] <> ?  " & _
                                                                                        " AND [Zodpovedny.Oid] = ?", _
                                                                                        True, _
                                                                                        DirectCast(SessionEcoSun.Aktualna.AplikaciaData, AplikaciaData).AktualnyUzivatel.Oid).ToString

                    ' NDU passes 1 here and ZDU passes 3.
                    DirectCast(Me.tpCentrum1, tpCentrum).NastavKoho(1)
                    ' Lowers the pager's page size by one from whatever it holds now.
                    GridViewEcoSun1.ASPxGridViewSun.SettingsPager.PageSize = GridViewEcoSun1.ASPxGridViewSun.SettingsPager.PageSize - 1

                Case "ZDU"
                    GridViewEcoSun1.InyNadpisTabulky = "Moje zadané úlohy"
                    GridViewEcoSun1.NastavDataSource(GetType(tUloha), "", "DetailUlohy.aspx")
                    ' Keeps rows where Zadal is the current user and Zodpovedny is not: Dokoncene
                    ' rows only while Precitane is False, others always. The seven ? values fill
                    ' in order, so the arguments must stay True, Oid, Oid, True, Oid, Oid, False.
                    GridViewEcoSun1.XpoDataSourceSun.Criteria = CriteriaOperator.Parse("([Dokoncene] <> ?" & _
                                                                                       " AND [Zadal.Oid] = ?" & _
                                                                                       " AND [Zodpovedny.Oid] <> ?" & _
                                                                                       ") OR ([Dokoncene] = ?" & _
                                                                                              " AND [Zadal.Oid] = ?" & _
                                                                                              " AND [Zodpovedny.Oid] <> ?" & _
                                                                                              " AND [Precitane] = ?" & _
                                                                                              ")", _
                                                                                       True, _
                                                                                       DirectCast(SessionEcoSun.Aktualna.AplikaciaData, AplikaciaData).AktualnyUzivatel.Oid, _
                                                                                       DirectCast(SessionEcoSun.Aktualna.AplikaciaData, AplikaciaData).AktualnyUzivatel.Oid, _
                                                                                       True, _
                                                                                       DirectCast(SessionEcoSun.Aktualna.AplikaciaData, AplikaciaData).AktualnyUzivatel.Oid, _
                                                                                       DirectCast(SessionEcoSun.Aktualna.AplikaciaData, AplikaciaData).AktualnyUzivatel.Oid, _
                                                                                       False).ToString

                    DirectCast(Me.tpCentrum1, tpCentrum).NastavKoho(3)
                    GridViewEcoSun1.ASPxGridViewSun.SettingsPager.PageSize = GridViewEcoSun1.ASPxGridViewSun.SettingsPager.PageSize - 1
            End Select

        End If

        ' Runs for every Param, including ones that matched no case.
        GridViewEcoSun1.DataBind()
    End Sub

    Private Sub fenreVelPxGridViewSun_HtmlRowPrepared(sender As Object, e As DevExpress.Web.ASPxGridView.ASPxGridViewTableRowEventArgs) Handles GridViewEcoSun1.bHtmlRowPrepared

        If e.RowType = GridViewRowType.Data Then

            ' Adding one maps an Omeskanie of -1 to DarkBlue and 0 to Blue, and any other value,
            ' e.g. 2 or -3, to Red; a Nothing value converts to 0, giving Blue.
            Select Case Convert.ToInt32(e.GetValue("Omeskanie")) + 1
                Case 0
                    e.Row.ForeColor = Drawing.Color.DarkBlue
                Case 1
                    e.Row.ForeColor = Drawing.Color.Blue
                Case Else
                    e.Row.ForeColor = Drawing.Color.Red
            End Select

            ' Checked after the Omeskanie color, so a Dokoncene row is always gray.
            If CType(e.GetValue("Dokoncene"), Boolean) Then
                e.Row.ForeColor = Drawing.Color.FromArgb(128, 128, 128)
            End If

        End If

        ' Preview rows read the field named by PreviewFieldName, which CreateTemplate sets to
        ' PopisUlohy.
        If e.RowType = GridViewRowType.Preview Then

            Dim Text As String = CType(e.GetValue(GridViewEcoSun1.ASPxGridViewSun.PreviewFieldName), String)

            ' A Nothing value hides the preview row with CSS rather than leaving it empty.
            If Text Is Nothing Then
                e.Row.Style("display") = "none"
                Return
            Else

                Dim lbl As New bASPxLabel

                lbl.Text = Text.ToString
                lbl.ForeColor = Drawing.Color.Gray

                ' The gray label goes into this row's preview template control with ID "DIV".
                Dim c As System.Web.UI.Control = GridViewEcoSun1.ASPxGridViewSun.FindPreviewRowTemplateControl(e.VisibleIndex, "DIV")
                c.Controls.Add(lbl)
            End If
        End If

    End Sub

    Private Sub GridViewEcoSun1_StartMenu() Handles GridViewEcoSun1.StartMenu
        ' Each StartMenu gets a new menuUlohy built from False and the current request.
        GridViewEcoSun1.ASPxGridViewSun.menuPoloziek = New Global.EcoSun.Web.menuUlohy(False, Request)
    End Sub

    Private Sub GridViewEcoSun1_CreateTemplate(ByVal sender As Object) Handles GridViewEcoSun1.CreateTemplate
        For Each col As GridViewDataColumn In GridViewEcoSun1.ASPxGridViewSun.Columns
            ' Passes each column to the shared ucGridUloha helper and stops at the first one it
            ' returns True for.
            If ucGridUloha.GridViewEcoSun1_CreateTemplateDokoncene(col) Then
                Exit For
            End If
        Next

        GridViewEcoSun1.ASPxGridViewSun.PreviewFieldName = "PopisUlohy"
    End Sub

End Class
End Namespace
