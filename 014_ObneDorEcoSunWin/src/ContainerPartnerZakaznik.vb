' Groups two grid panels, one listing partners and one listing customers, in one container. The
' constructor gives each panel its record type and sets AnotherAddEditHandler on both. Each init
' method passes the same parent panel or edited object to both panels, each under its own fixed
' member name.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data


Public Class ContainerPartnerZakaznik
    Inherits ContainerGridov
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        UpanelPartneri1.Typ = eTypDealZakaz.Partner
        UpanelPartneri1.AnotherAddEditHandler = True
        UpanelZakaznici1.Typ = eTypDealZakaz.Zákazník
        UpanelZakaznici1.AnotherAddEditHandler = True

    End Sub


    Public Sub InitAsChildPanel(parentPanel As uPanelGrid, detailMember As String, editForm As Type, lAplikaciaWin As AplikaciaWin)
        ' Member names "Zakaznici" and "Partneri" are fixed here, and Nothing is passed as the
        ' edit form to both panels.
        UpanelZakaznici1.InitAsChildPanel(parentPanel, "Zakaznici", Nothing, lAplikaciaWin)
        UpanelPartneri1.InitAsChildPanel(parentPanel, "Partneri", Nothing, lAplikaciaWin)
    End Sub

    Public Sub InitAsChildEdit(xpobject As Fw.Data.XPObjectObneDor, detailMember As String, editForm As Type, lAplikaciaWin As AplikaciaWin)
        UpanelZakaznici1.InitAsChildEdit(xpobject, "Zakaznici", Nothing, lAplikaciaWin)
        UpanelPartneri1.InitAsChildEdit(xpobject, "Partneri", Nothing, lAplikaciaWin)
    End Sub

End Class
