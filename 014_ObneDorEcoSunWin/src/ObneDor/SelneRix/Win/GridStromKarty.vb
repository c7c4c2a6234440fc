' Form that hosts a category-tree card panel. The constructor stores the record type, tree record,
' grid panel, mode, Guid and an optional filter field in fields. The Load handler then passes them
' to UPanelStromKarty1.InitPanel, so they must be set before the form loads.
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.SelneRix.Data

Namespace Global.ObneDor.SelneRix.Win
Public Class GridStromKarty
    Inherits bXtraFormSelneRix

    Dim Zaznam As IStromKategorii
    Dim Typ As Type
    Dim Panel As uPanelGrid
    Dim Rezim As eRezimPaneluStromKat
    Dim FiltracnePole As String
    Dim lGuid1 As System.Guid

    Sub New(lAplikaciaWin As AplikaciaWin, lTyp As Type, lZaznam As IStromKategorii, lPanel As uPanelGrid, lRezim As eRezimPaneluStromKat, lGuid As Guid, Optional lFiltracnePole As String = "")
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        Typ = lTyp
        Zaznam = lZaznam
        Panel = lPanel
        Rezim = lRezim
        FiltracnePole = lFiltracnePole
        lGuid1 = lGuid
    End Sub

    Private Sub GridStromKarty_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UPanelStromKarty1.InitPanel(AplikaciaWin, Typ, Zaznam, Rezim, Panel, lGuid1)
        ' The filter field is assigned after InitPanel, and only when the optional argument was
        ' given as non-empty.
        If Not FiltracnePole.IsEmpty Then UPanelStromKarty1.PolePreFiltraciu = FiltracnePole
    End Sub

    Public Sub PrevedKarty(lGuid As System.Guid)

    End Sub

End Class
End Namespace
