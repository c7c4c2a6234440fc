' A grid panel for per-customer discounts on product groups. Its toolbar button adds one new
' discount row to the bound collection for each product group that has none yet, and prepniGneruj
' sets up the discount column and that button.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridZlavaTovarovoOdberatel
    Inherits ObneDor.Fw.Win.uPanelGrid
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Must be set before the button is clicked, because when it is Nothing the click does nothing.
    ''' Its Session also provides the unit of work for the new rows.
    ''' </summary>
    Public lZlavyNaTovaroveSkupiny As XPCollectionSun(Of tTovarOdberatelZlava)
    Private Sub BarButtonItemGenerTovZlavy_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemGenerTovZlavy.ItemClick
        If lZlavyNaTovaroveSkupiny IsNot Nothing Then
            Dim z As tTovarOdberatelZlava
            Dim uow As UnitOfWorkEcoSun = CType(lZlavyNaTovaroveSkupiny.Session, UnitOfWorkEcoSun)
            Dim lKartaSkupina As New XPCollectionSun(Of tKartaSkupina)(uow)
            For Each KartaSkupina In lKartaSkupina
                ' Groups that already have a discount are skipped, so repeated clicks add no
                ' duplicates.
                If lZlavyNaTovaroveSkupiny.FirstOrDefault(Function(x) x.KartaSkupina IsNot Nothing AndAlso x.KartaSkupina.Oid = KartaSkupina.Oid) Is Nothing Then
                    z = New tTovarOdberatelZlava(uow)
                    z.Organizacia = ParentObject
                    z.KartaSkupina = KartaSkupina
                    lZlavyNaTovaroveSkupiny.Add(z)
                End If
            Next
        End If
    End Sub

    Public Sub prepniGneruj(ako As Boolean)
        ' When ako is False, True is passed for the column; otherwise jePrezeraciMod is passed,
        ' and the button is shown only when that mode is off.
        If Not ako Then
            NastavEditovatelnyStlpec(Me, True, RepositoryKusy, "Zlava")
        Else
            NastavEditovatelnyStlpec(Me, jePrezeraciMod, RepositoryKusy, "Zlava")
            If Not jePrezeraciMod Then
                BarButtonItemGenerTovZlavy.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            End If
        End If
    End Sub

    Private WithEvents RepositoryKusy As bRepositoryItemCalcEdit = Nothing
End Class
End Namespace
