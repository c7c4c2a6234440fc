' Lists tBankovyDoklad records in a parent grid panel and their Polozky in a linked child panel.
' On load it builds a server-side collection with a unit of work, sets its sort order, and
' initializes the parent panel before binding the child panel to it.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data
Namespace SelneRix.Win.Pu
Public Class GridBankovyDoklad
    Inherits bXtraFormSelneRix
    Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.BankovyDoklad

    Private Sub GridHS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UrobNadpisRot("Bankové výpisy", True)
        Dim uow As New UnitOfWorkSelneRix(Me.AplikaciaData)
        Dim scs As New XPServerCollectionSourceSun(uow, GetType(tBankovyDoklad))
        ' Sort keys apply in the listed order; the first two follow references into related
        ' objects.
        scs.DefaultSorting = "Banka.Cislo; DruhDokladu.Druh; CisloDokladu"
        UPanelGridBankovyDoklad.InitAsParent(scs, GetType(EditBankovyDoklad), Me.AplikaciaWin, False, False)
        ' The parent panel must be initialized first, because this child panel is bound to it.
        UPanelGridBanPol.InitAsChildPanel(UPanelGridBankovyDoklad, "Polozky", GetType(EditBankovyDokladPol), Me.AplikaciaWin, False, False)
    End Sub


End Class
End Namespace
