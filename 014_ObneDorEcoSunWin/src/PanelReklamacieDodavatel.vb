''' <summary>
''' Shows the LayoutControlItemCenaFakturacna item only while BRadioGroupZadarmoPredat has index 0
''' selected, and hides it for any other index.
''' </summary>
Public Class PanelReklamacieDodavatel

    Private Sub PanelReklamacieDodavatel_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The handler below runs only if this changes the index, so the item's visibility depends
        ' on it.
        Me.BRadioGroupZadarmoPredat.SelectedIndex = 0
    End Sub

    Private Sub BRadioGroupZadarmoPredat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BRadioGroupZadarmoPredat.SelectedIndexChanged
        If Me.BRadioGroupZadarmoPredat.SelectedIndex = 0 Then
            Me.LayoutControlItemCenaFakturacna.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            Me.LayoutControlItemCenaFakturacna.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub


End Class
