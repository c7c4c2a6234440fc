' Lists tTestovanie records in the shared grid. For external users, it passes the client the
' logout page as the cpStrankaPoKoniec JS property. When the session has a Uzivatel of type
' Externy, Management or Plebs, rows are limited to those where Zabezpecuje2 or Zadavatel2 equals
' that user's Oid. Other user types get no filter. A single menu is created per control instance
' and handed to the grid on StartMenu.
Imports DevExpress.Web
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Web.ControlsWin
Imports DevExpress.Data.Filtering

Namespace EcoSun.Web
Partial Public Class ucGridTestovanie
    Inherits System.Web.UI.UserControl

    ''' <summary>
    ''' Created once with the control instance; every StartMenu event on that instance reuses this
    ''' menu object.
    ''' </summary>
    Dim lNewMenu As menuDefault = New menuTestovanie(False)

    Public Sub NastavDataSource()

        If SessionEcoSun.Aktualna.UzivatelWeb.CyrezaTypUzivatela = UzivatelWeb.eCyrezaUzivatel.Externy Then
            Me.GridViewEcoSunTestovanie.ASPxGridViewSun.JSProperties.Item("cpStrankaPoKoniec") = "../Forms/Logout.aspx"
        End If

        Me.GridViewEcoSunTestovanie.ASPxGridViewSun.IconGrid = "~/Images/Action_StateMachine.png"
        Me.GridViewEcoSunTestovanie.ASPxGridViewSun.EditPage = "DetailTestovanie.aspx"

        Me.GridViewEcoSunTestovanie.NastavDataSource(GetType(tTestovanie), "", "DetailTestovanie.aspx")

        ' With no Uzivatel in the session, no criteria are set at all.
        If Not (SessionEcoSun.Aktualna.UzivatelWeb.Uzivatel Is Nothing) Then

            Select Case SessionEcoSun.Aktualna.UzivatelWeb.CyrezaTypUzivatela

                Case UzivatelWeb.eCyrezaUzivatel.Externy, _
                     UzivatelWeb.eCyrezaUzivatel.Management, _
                     UzivatelWeb.eCyrezaUzivatel.Plebs

                    ' Set after the grid's NastavDataSource call and replaces any existing
                    ' criteria; both placeholders take the same Oid.
                    Me.GridViewEcoSunTestovanie.XpoDataSourceSun.Criteria = CriteriaOperator.Parse("[Zabezpecuje2] = ? OR [Zadavatel2] = ?", SessionEcoSun.Aktualna.UzivatelWeb.Uzivatel.Oid, SessionEcoSun.Aktualna.UzivatelWeb.Uzivatel.Oid).ToString()

            End Select

        End If

    End Sub

    Private Sub GridViewEcoSunOsoba_StartMenu() Handles GridViewEcoSunTestovanie.StartMenu
        Me.GridViewEcoSunTestovanie.ASPxGridViewSun.menuPoloziek = lNewMenu
    End Sub
End Class
End Namespace
