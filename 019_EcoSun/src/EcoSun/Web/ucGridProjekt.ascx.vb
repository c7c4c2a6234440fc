' Sets up the shared grid control to list tPripad records, with the "Param" request value choosing
' the icon, caption and an extra filter on the Typ field or on the current user. The chosen filter
' is ANDed onto any criteria already on the XPO data source. Only after that is the grid's own
' NastavDataSource called with the type and edit pages. Param is also passed on to the detail page
' as a Command query value. The StartMenu handler supplies the grid's item menu.
Imports DevExpress.Web
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Web.ControlsWin
Imports DevExpress.Data.Filtering

Namespace EcoSun.Web
Partial Public Class ucGridProjekt
    Inherits System.Web.UI.UserControl

    Public Sub NastavDataSource()

        ' Stays empty when Param is missing or matches no case, so no filter is added further
        ' down.
        Dim lRestrictionCriteria As String = ""
        Me.GridViewEcoSun1.ASPxGridViewSun.IconGrid = "~/Images/ProjektOP.png"
        Dim Param As String = Request.Params("Param")
        Dim Command As String = ""

        If (Not String.IsNullOrEmpty(Param)) Then

            ' Param is passed on to the detail page; for example, Param "O" gives EditPage
            ' "DetailProjekt.aspx?Command=O".
            Command = "?Command=" & Param

            Select Case Param

                Case "MPP"
                    Me.GridViewEcoSun1.ASPxGridViewSun.IconGrid = "~/Images/Projekt.png"

                    ' The ? placeholders are filled in order: Dokoncene must differ from True, and
                    ' Zodpovedny.Oid must equal the Oid of the current user from the session's
                    ' application data.
                    lRestrictionCriteria = CriteriaOperator.Parse("[Dokoncene] <> ?  AND [Zodpovedny.Oid] = ?", True, CType(SessionEcoSun.Aktualna.AplikaciaData, ObneDor.Fw.Data.AplikaciaData).AktualnyUzivatel.Oid).ToString()
                    Me.GridViewEcoSun1.InyNadpisTabulky = "Moje prípady a projekty"

                    If SessionEcoSun.Aktualna.Pravnik = False Then
                        Me.GridViewEcoSun1.InyNadpisTabulky = "Moje spisy"
                    End If

                    Me.tpCentrum1.Visible = True
                    Me.tpCentrum1.NastavKoho(2)

                    ' In this mode, where tpCentrum1 is shown, the grid shows one row fewer per
                    ' page than its current setting.
                    Me.GridViewEcoSun1.ASPxGridViewSun.SettingsPager.PageSize = Me.GridViewEcoSun1.ASPxGridViewSun.SettingsPager.PageSize - 1


                Case "P"
                    Me.GridViewEcoSun1.ASPxGridViewSun.IconGrid = "~/Images/Projekt.png"
                    ' Typ 0, 1 and 2 are mapped to Param "P", "O" and "S". For "P", the default
                    ' caption is kept when the session user is Pravnik.
                    lRestrictionCriteria = CriteriaOperator.Parse("Typ=?", 0).ToString()

                    If SessionEcoSun.Aktualna.Pravnik = False Then
                        Me.GridViewEcoSun1.InyNadpisTabulky = "Projekty"
                    End If

                Case "O"
                    Me.GridViewEcoSun1.ASPxGridViewSun.IconGrid = "~/Images/Bo_Lead.png"
                    lRestrictionCriteria = CriteriaOperator.Parse("Typ=?", 1).ToString()
                    Me.GridViewEcoSun1.InyNadpisTabulky = "Obchodné prípady"

                Case "S"
                    Me.GridViewEcoSun1.ASPxGridViewSun.IconGrid = "~/Images/BO_servis.png"
                    lRestrictionCriteria = CriteriaOperator.Parse("Typ=?", 2).ToString()
                    Me.GridViewEcoSun1.InyNadpisTabulky = "Servisné prípady"

            End Select

        End If

        Me.GridViewEcoSun1.ASPxGridViewSun.EditPage = "DetailProjekt.aspx" & Command

        ' The filter is combined with existing criteria: existing "X" becomes "X And <filter>",
        ' and an empty Criteria simply takes the filter.
        If (Not String.IsNullOrEmpty(lRestrictionCriteria)) Then
            If (String.IsNullOrEmpty(Me.GridViewEcoSun1.XpoDataSourceSun.Criteria)) Then
                Me.GridViewEcoSun1.XpoDataSourceSun.Criteria = lRestrictionCriteria
            Else
                Me.GridViewEcoSun1.XpoDataSourceSun.Criteria += " And " & lRestrictionCriteria
            End If
        End If

        ' Runs after the criteria are in place on XpoDataSourceSun.
        Me.GridViewEcoSun1.NastavDataSource(GetType(tPripad), "Organizacia", "EditProjekt.aspx")

    End Sub

    Private Sub GridViewEcoSunOsoba_StartMenu() Handles GridViewEcoSun1.StartMenu
        Me.GridViewEcoSun1.ASPxGridViewSun.menuPoloziek = New menuProjekty(False)
    End Sub
End Class
End Namespace
