' Grid panel whose toolbar is set up for activations only. PoInit turns off editing and copying
' and relabels the New button. The activation button opens a modal EditVfpAktivacia dialog for a
' tAktivaciaVFP object, passing this panel's context.
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraBars
Public Class uPanelGridVfpAktivacie

    Inherits Fw.Win.uPanelGrid



    Public Sub New()
        InitializeComponent()

    End Sub

    Public Overrides Sub PoInit()
        MyBase.PoInit()

        ' Toolbar changes run only at runtime, so the designer keeps the base panel's default
        ' buttons.
        If Not Fw.Base.Systemove.IsDesignMode Then


            OpravaDisabled = True
            MyBase.VypniCopy()

            BarButtonItemOprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemNovy.ImageOptions.Image = My.Resources.Action_Grant
            BarButtonItemNovy.Caption = "Aktivácia"
            BarButtonItemNovy.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph

        End If
    End Sub
    Private Sub BarButtonItemAktivacia_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemAktivacia.ItemClick
        ' The parameters pass this panel's oAplikaciaWin, ParentObject and Uow to the dialog, so
        ' the new activation is edited in the panel's context.
        Dim EDP As New Fw.Win.EditDetailParametre


        EDP.AplikaciaWin = oAplikaciaWin
        EDP.EditMod = 0
        EDP.EditObjectType = GetType(tAktivaciaVFP)
        EDP.ParentObject = ParentObject
        EDP.Uow = Uow
        EDP.Commit = True

        Dim oEdit As New EditVfpAktivacia(EDP)
        oEdit.ShowDialog()


    End Sub

    Private Sub uPanelGridVfpAktivacie_PredEditFormCreate(ByVal EDP As Fw.Win.EditDetailParametre) Handles Me.PredEditFormCreate

    End Sub
End Class
