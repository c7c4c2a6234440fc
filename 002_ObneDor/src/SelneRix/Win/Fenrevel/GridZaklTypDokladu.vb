' Shows tTypPohybu records in a parent grid panel that cannot add, edit, copy or delete, and links
' a child panel bound to each record's DphPlneniePreTyp items. On load, outside design mode, it
' opens a unit of work, builds a server collection source filtered by GridFormParam.Criteria,
' binds the parent panel to it, turns off its editing actions, and then attaches the child panel
' to the parent.
Namespace SelneRix.Win.Fenrevel
Public Class GridZaklTypDokladu
    Inherits Fw.Win.bXtraForm

    Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin, lGridFormParam As Fw.Win.GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParam)

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Private Sub GridTypPohybu_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' Data objects are only built at run time, so the designer never opens a unit of work.
        If Fw.Base.Systemove.IsDesignMode = False Then
            Dim lUow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)
            Dim lXPServerCollectionSourceZItemDPHPlneniePreTyp As New Fw.Data.XPServerCollectionSourceSun(lUow, GetType(ObneDor.EcoSun.Data.tTypPohybu), GridFormParam.Criteria, False)
            UPanelGridSelneRixCiselnikTypDokladu.InitAsParent(lXPServerCollectionSourceZItemDPHPlneniePreTyp, Nothing, AplikaciaWin, False, False)

            UPanelGridSelneRixCiselnikTypDokladu.BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            UPanelGridSelneRixCiselnikTypDokladu.BarButtonItemOprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            UPanelGridSelneRixCiselnikTypDokladu.BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            ' Besides hiding the buttons, these flags switch off the new, edit and delete actions
            ' themselves.
            UPanelGridSelneRixCiselnikTypDokladu.NovyDisabled = True
            UPanelGridSelneRixCiselnikTypDokladu.OpravaDisabled = True
            UPanelGridSelneRixCiselnikTypDokladu.VymazDisabled = True


            ' Double-clicking a row neither starts a new record nor runs the base grid handler.
            UPanelGridSelneRixCiselnikTypDokladu.NechcemNovyDvojklik = True
            UPanelGridSelneRixCiselnikTypDokladu.NieBaseGridDvojklik = True

            ' The child panel follows the parent panel set up above and uses
            ' EditDPHPlneniePreTypDokl as its edit form.
            UPanelGridDPHPLn.InitAsChildPanel(UPanelGridSelneRixCiselnikTypDokladu, "DphPlneniePreTyp", GetType(EditDPHPlneniePreTypDokl), AplikaciaWin, False, False)


        End If

    End Sub

End Class
End Namespace
