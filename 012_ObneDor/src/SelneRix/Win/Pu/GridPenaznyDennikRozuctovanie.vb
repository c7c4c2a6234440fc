' Sets up a grid form that, on load, builds a collection through a new unit of work, configures
' the panel and binds that collection to it.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Namespace SelneRix.Win.Pu
Public Class GridPenaznyDennikRozuctovanie : Inherits bXtraFormSelneRix
#Region "Premenne"
  Dim PDCol As XPCollectionSun
#End Region
#Region "Konstruktor"
  Public Sub New(lAplikaciaWin As AplikaciaWin)
    MyBase.New(lAplikaciaWin)
    InitializeComponent()
  End Sub
#End Region
#Region "Nadstavenie panela"
  Private Sub GridPokDok_Load(sender As Object, e As EventArgs) Handles Me.Load
    UrobNadpisRot("Peňažný denník rozúčtovanie", True)
    ' Each load creates its own unit of work, and the panel's collection is built from it.
    Dim uow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)
    PDCol = UPanelGridPokDok.DajRozuctovanieCollection(uow)
    UPanelGridPokDok.jePrezeraciMod = True
    UPanelGridPokDok.DC_Postfix = "Prehlad"
    ' The panel's flags and postfix are assigned before this call.
    UPanelGridPokDok.InitAsParent(PDCol, GetType(EditPenaznyDennikRozuctovanie), AplikaciaWin, False, False, Nothing)
    ' Never keeps this bar item from being shown on this form.
    UPanelGridPokDok.BarSubItemFunkcieBase.Visibility = BarItemVisibility.Never
  End Sub
#End Region
End Class
End Namespace
