Public Class EditLikvidacnyList
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not Fw.Base.Systemove.IsDesignMode Then
            InitProperties()
        End If
    End Sub

    Private Sub InitProperties()

    End Sub

    Private Sub EditLikvidacnyList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Exact type match: a subclass of tPripad skips this block and leaves all three editors
        ' editable and empty.
        If ParentObject IsNot Nothing AndAlso ParentObject.GetType Is GetType(Data.tPripad) Then
            Dim tPripad As Data.tPripad = ParentObject
            BCalcEditCiastkaCelkom.EditValue = tPripad.Vynosy
            BCalcEditCiastkaCelkom.Enabled = False

            BTextEditMenaCelkom.EditValue = tPripad.Tag1
            BTextEditMenaCelkom.Enabled = False

            ' The line's currency is set from the case and locked, so it cannot differ from the
            ' total's currency.
            BTextEditMena.EditValue = tPripad.Tag1
            BTextEditMena.Enabled = False

        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
