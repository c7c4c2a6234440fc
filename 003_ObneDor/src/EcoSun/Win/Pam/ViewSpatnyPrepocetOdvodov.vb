' Form view that takes a collection from its caller and, once loaded, shows it in a grid panel
' initialized as the parent.
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pam
Public Class ViewSpatnyPrepocetOdvodov

    Dim uow As New UnitOfWorkEcosunPam(AplikaciaData)
    Dim Kolecia As XPCollectionSun

    Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Chains to the designer constructor first, so controls exist before the collection is stored.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, in_kolekcia As Fw.Data.XPCollectionSun)
        Me.New(lAplikaciaWin)
        Kolecia = in_kolekcia
    End Sub

    Private Sub GridRocneZD_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Load fires after construction, so Kolecia is already set here, or Nothing if the
        ' one-argument constructor was used.
        UPanelGridOdvodySpatnyPrepocet1.InitAsParent(Kolecia, Nothing, AplikaciaWin, False, False, Nothing)
    End Sub
End Class
End Namespace
