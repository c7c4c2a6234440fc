' Keeps one rich-text editor in step with a tab control. When the selected page changes inside the
' EditReviznaSprava form, the editor's text is saved to an RTF file named after the previous tab's
' column, and the file for the new tab is loaded. The form then refreshes its template text.
' _PrevTabIndex carries the previous index from one event to the next.
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Public Class uPanelTabReviznaSprava
    Inherits bPanelData
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' -1 means no page change has been handled yet, so the first event treats the last tab page as
    ''' the previous one.
    ''' </summary>
    Private _PrevTabIndex As Integer = -1
    Public Sub BXtraTabControl1_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles BXtraTabControl1.SelectedPageChanged
        Dim ip As Form = ParentForm
        If ip Is Nothing Then Return
        If ip.Name = "EditReviznaSprava" Then
            Dim be As EditReviznaSprava = CType(ip, EditReviznaSprava)
            If _PrevTabIndex = -1 Then
                _PrevTabIndex = BXtraTabControl1.TabPages.Count - 1
            End If
            Dim doc As DevExpress.XtraRichEdit.API.Native.Document = UPanelRichEditReviznaSprava1.UPanelRichEdit1.RichEditControl.Document
            doc.BeginUpdate()
            ' The save is skipped when both pages have the same name. Any existing file is deleted
            ' before SaveDocument writes it again.
            If e.PrevPage.Name <> e.Page.Name Then
                Dim curColumnName As String = VtzHelper.GetColumnNameOfRS(_PrevTabIndex)
                If IO.File.Exists(IO.Path.Combine(be.LayNew.Cesta, "0_" & curColumnName & "_RevSprava.rtf")) Then IO.File.Delete(IO.Path.Combine(be.LayNew.Cesta, "0_" & curColumnName & "_RevSprava.rtf"))
                doc.SaveDocument(IO.Path.Combine(be.LayNew.Cesta, "0_" & curColumnName & "_RevSprava.rtf"), DevExpress.XtraRichEdit.DocumentFormat.Rtf)
            End If

            ' Load and save build the same path: if GetColumnNameOfRS returns X for the index, the
            ' file is 0_X_RevSprava.rtf in be.LayNew.Cesta.
            doc.LoadDocument(IO.Path.Combine(be.LayNew.Cesta, "0_" & VtzHelper.GetColumnNameOfRS(BXtraTabControl1.SelectedTabPageIndex) & "_RevSprava.rtf"), DevExpress.XtraRichEdit.DocumentFormat.Rtf)
            doc.EndUpdate()
            ' This is stored after the load, so the next switch saves into the file of the tab now
            ' shown.
            _PrevTabIndex = BXtraTabControl1.SelectedTabPageIndex
            be.RefreshVzorText()

        End If
    End Sub

    ''' <summary>
    ''' Runs on Leave. It detaches TextItemClick from each link whose item's type is exactly
    ''' BarButtonItem.
    ''' </summary>
    Private Sub uPanelGridAdresa_Disposed(sender As Object, e As EventArgs) Handles Me.Leave
        For Each link As DevExpress.XtraBars.BarItemLink In UPanelRichEditReviznaSprava1.BarButtonItem1.Links
            If link.Item.GetType Is GetType(DevExpress.XtraBars.BarButtonItem) Then
                RemoveHandler link.Item.ItemClick, AddressOf UPanelRichEditReviznaSprava1.TextItemClick
            End If
        Next
    End Sub

End Class
End Namespace
