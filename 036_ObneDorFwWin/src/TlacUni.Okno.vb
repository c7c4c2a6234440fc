''' <summary>
''' The print choice of a grid (uPanelGrid.TlacGridu): the common reports and then the panel's own
''' ones in ListBox1 (underscores of the keys shown as spaces), "only marked records" taken from the
''' chosen report, and Otvoriť previews the chosen report over the panel. The window stays open
''' until Zrušiť, as SnapUni does.
''' </summary>
Partial Public Class TlacUni
    Inherits _frmEditDetail

    Public CommonPrintReports As Dictionary(Of String, ObjektTlace)
    Public PrintReports As Dictionary(Of String, ObjektTlace)
    Public editpanel As _frmEditDetail

    Friend WithEvents ListBox1 As New ListBox With {.Dock = DockStyle.Fill, .IntegralHeight = False}
    Friend WithEvents CheckBoxLenOznacene As New CheckBox With {.Text = "Len označené záznamy", .Dock = DockStyle.Bottom}
    Friend WithEvents ButtonOtvorit As New Button With {.Text = "Otvoriť"}
    Friend WithEvents ButtonZrusit As New Button With {.Text = "Zrušiť", .DialogResult = DialogResult.Cancel}
    Private ReadOnly upanel As uPanelGrid

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        upanel = EDP.PanelGrid
        Text = "Tlač"
        Dim tlacidla As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .AutoSize = True}
        tlacidla.Controls.AddRange({ButtonZrusit, ButtonOtvorit})
        Controls.Add(ListBox1)
        Controls.Add(CheckBoxLenOznacene)
        Controls.Add(tlacidla)
        ListBox1.BringToFront()
        AcceptButton = ButtonOtvorit
        CancelButton = ButtonZrusit
        ' The dialog edits no record, so the save and new actions are hidden.
        BarButtonItemUloz.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarButtonItemUlozZavri.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarButtonItemStromObjektu.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub

    ''' <summary>The report of the chosen line: common reports are listed first, so they are looked up first.</summary>
    Private Function VybranyReport() As ObjektTlace
        If ListBox1.SelectedItem Is Nothing Then Return Nothing
        Dim kluc As String = ListBox1.SelectedItem.ToString.Replace(" ", "_")
        Dim o As ObjektTlace = Nothing
        If CommonPrintReports IsNot Nothing AndAlso ListBox1.SelectedIndex < CommonPrintReports.Count AndAlso CommonPrintReports.TryGetValue(kluc, o) Then Return o
        If PrintReports IsNot Nothing AndAlso PrintReports.TryGetValue(kluc, o) Then Return o
        If CommonPrintReports IsNot Nothing AndAlso CommonPrintReports.TryGetValue(kluc, o) Then Return o
        Return Nothing
    End Function

    Private Sub TlacUni_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If ListBox1.Items.Count > 0 AndAlso ListBox1.SelectedIndex < 0 Then ListBox1.SelectedIndex = 0
        ButtonOtvorit.Focus()
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        Dim o As ObjektTlace = VybranyReport()
        If o Is Nothing Then Exit Sub
        CheckBoxLenOznacene.Checked = o.LenOznacene
        CheckBoxLenOznacene.Enabled = o.EnabledCheckBox
    End Sub

    Private Sub ButtonOtvorit_Click(sender As Object, e As EventArgs) Handles ButtonOtvorit.Click
        Dim o As ObjektTlace = VybranyReport()
        If o Is Nothing OrElse upanel Is Nothing Then Exit Sub
        upanel.TlacRPT(o.Report, False, CheckBoxLenOznacene.Checked)
    End Sub

    Private Sub ButtonZrusit_Click(sender As Object, e As EventArgs) Handles ButtonZrusit.Click
        Close()
    End Sub

End Class
