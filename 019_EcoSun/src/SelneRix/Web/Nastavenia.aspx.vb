' Lets the user pick a skin and font, and shows the database name. The lists are filled only on
' the first load, so a postback keeps the chosen indexes. Saving stores the indexes in the session
' skin, persists them and redirects back, so PreInit applies the new theme.
Namespace SelneRix.Web
Partial Public Class frmNastavenia
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
      If Page.IsPostBack Then Exit Sub

      For Each Veta As String In SessionSelneRix.Aktualna.Skin.SkinZoznam
        bASPxComboBoxSkin.Items.Add(Veta)
      Next 

      For Each Veta As String In SessionSelneRix.Aktualna.Skin.FontZoznam
        bASPxComboBoxFont.Items.Add(Veta)
      Next 

      ' The indexes are set after the lists are filled, so they follow the order of SkinZoznam and
      ' FontZoznam.
      bASPxComboBoxSkin.SelectedIndex=SessionSelneRix.Aktualna.Skin.SkinIndex
      bASPxComboBoxFont.SelectedIndex=SessionSelneRix.Aktualna.Skin.FontIndex
      bASPxLabel2.Text=string.format("{0}",SessionSelneRix.NazovDatabazy )
    End Sub

    Private Sub frmNastavenia_PreInit(sender As Object, e As System.EventArgs) Handles Me.PreInit
      Page.Theme = SessionSelneRix.Aktualna.Skin.SkinNazov
    End Sub

  Protected Sub bASPxButtonUlozit_Click(sender As Object, e As EventArgs) Handles bASPxButtonUlozit.Click
    SessionSelneRix.Aktualna.Skin.SkinIndex=bASPxComboBoxSkin.SelectedIndex
    SessionSelneRix.Aktualna.Skin.FontIndex=bASPxComboBoxFont.SelectedIndex
    SessionSelneRix.Aktualna.Skin.Ulozit
    Response.Redirect("~/Forms/Nastavenia.aspx") 
  End Sub
End Class
End Namespace
