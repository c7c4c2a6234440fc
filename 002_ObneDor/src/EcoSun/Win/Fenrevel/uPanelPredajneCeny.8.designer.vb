Namespace EcoSun.Win.Fenrevel
Partial Class uPanelPredajneCeny
    Inherits ObneDor.Fw.Win.bXtraUserControl

    Friend WithEvents BLayoutControlPredajneCeny As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
#Region "Cena"
    Friend WithEvents BCalcEditCenaSDph1 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCalcEditCenaBezDph1 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents SimpleLabelCena1 As DevExpress.XtraLayout.SimpleLabelItem
        Friend WithEvents BCalcEditCenaBezDph2 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCalcEditCenaSDph2 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCalcEditCenaBezDph3 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCalcEditCenaSDph3 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCalcEditCenaBezDph4 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCalcEditCenaSDph4 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCalcEditCenaBezDph5 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCalcEditCenaSDph5 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCalcEditCenaBezDph6 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCalcEditCenaSDph6 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem

    Friend WithEvents BCalcEdit1 As ObneDor.Fw.Win.bCalcEdit

    Friend WithEvents BCalcEdit2 As ObneDor.Fw.Win.bCalcEdit

    Friend WithEvents BCalcEditCenaBezDph1S As ObneDor.Fw.Win.bCalcEdit

    Friend WithEvents BCalcEditCenaSDph1S As ObneDor.Fw.Win.bCalcEdit

    Friend WithEvents BCalcEditCenaBezDph2S As ObneDor.Fw.Win.bCalcEdit

    Friend WithEvents BCalcEditCenaSDph2S As ObneDor.Fw.Win.bCalcEdit

    Friend WithEvents BCalcEditCenaBezDph3S As ObneDor.Fw.Win.bCalcEdit

    Friend WithEvents BCalcEditCenaSDph3S As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BDateEditPlatnostCeny1 As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BCalcEditCenaBezDph4S As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCenaSDph4S As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCenaBezDph5S As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCenaSDph5S As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCenaBezDph6S As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCenaSDph6S As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BDateEditPlatnostCeny2 As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditPlatnostCeny3 As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditPlatnostCeny4 As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditPlatnostCeny5 As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditPlatnostCeny6 As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BCalcEditCenaBezDph7 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCenaSDph7 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCenaBezDph7S As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCenaSDph7S As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BDateEditPlatnostCeny7 As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BCalcEditCenaBezDph8 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCenaSDph8 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCenaBezDph8S As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCenaSDph8S As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BDateEditPlatnostCeny8 As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BCalcEditPrirazka1 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrirazka2 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrirazka3 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrirazka4 As ObneDor.Fw.Win.bCalcEdit
#End Region

End Class
End Namespace
