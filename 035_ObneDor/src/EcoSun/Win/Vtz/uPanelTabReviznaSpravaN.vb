' Variant of the revision-report tab panel for the EditReviznaSpravaN form. On a page change it
' wraps the editor document in an empty update and asks the form to refresh its template text,
' with no per-tab files. In the designer, both component setup and the handler are skipped.
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Public Class uPanelTabReviznaSpravaN
    Inherits bPanelData
    Public Sub New()
        ' In design mode InitializeComponent is not called, so the child controls are not created.
        If Not Fw.Base.Systemove.IsDesignMode Then
            InitializeComponent()
        End If
    End Sub

    Private _PrevTabIndex As Integer = -1
    ''' <summary>
    ''' There is no Handles clause, so this runs only if it is subscribed explicitly.
    ''' </summary>
    Public Sub BXtraTabControl1_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs)
        If Fw.Base.Systemove.IsDesignMode Then Return
        Dim ip As Form = ParentForm
        If ip Is Nothing Then Return
        If ip.Name = "EditReviznaSpravaN" Then
            Dim be As EditReviznaSpravaN = CType(ip, EditReviznaSpravaN)
            Dim doc As DevExpress.XtraRichEdit.API.Native.Document = UPanelRichEditReviznaSprava1.UPanelRichEdit1.RichEditControl.Document
            ' BeginUpdate followed directly by EndUpdate changes no content.
            With doc
                .BeginUpdate()
                .EndUpdate()
            End With
            be.RefreshVzorText()

        End If
    End Sub

    ''' <summary>
    ''' Runs on Leave. It detaches TextItemClick from links whose item's type is exactly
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
