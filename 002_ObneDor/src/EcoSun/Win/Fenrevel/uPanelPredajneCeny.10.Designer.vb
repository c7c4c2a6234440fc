Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Class uPanelPredajneCeny
    Inherits ObneDor.Fw.Win.bXtraUserControl

    Friend WithEvents LCPresunCenu1 As bLayoutControlItem
    Friend WithEvents LCPrirRealna1 As bLayoutControlItem
    Friend WithEvents SiLabelMenaC1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem4 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SiLabelMenaC2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SiLabelMenaC3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem5 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SiLabelMenaC4 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem6 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SiLabelMenaC5 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LCPrirRealna3 As bLayoutControlItem
    Friend WithEvents LCPrirRealna4 As bLayoutControlItem
    Friend WithEvents LCPrirRealna5 As bLayoutControlItem
    Friend WithEvents LCPrirRealna2 As bLayoutControlItem
    Friend WithEvents LCPresunCenu2 As bLayoutControlItem
    Friend WithEvents LCPresunCenu3 As bLayoutControlItem
    Friend WithEvents LCPresunCenu4 As bLayoutControlItem
    Friend WithEvents LCPresunCenu5 As bLayoutControlItem
    Friend WithEvents LCPrirazka2 As bLayoutControlItem
    Friend WithEvents LCPrirazka4 As bLayoutControlItem
    Friend WithEvents LCPrirazka3 As bLayoutControlItem
    Friend WithEvents LCPrirazka5 As bLayoutControlItem
    Friend WithEvents LCCenaBezDph2 As bLayoutControlItem
    Friend WithEvents LCCenaBezDph3 As bLayoutControlItem
    Friend WithEvents LCCenaBezDph4 As bLayoutControlItem
    Friend WithEvents LCCenaBezDph5 As bLayoutControlItem
    Friend WithEvents LCCenaSDph2 As bLayoutControlItem
    Friend WithEvents LCCenaSDph3 As bLayoutControlItem
    Friend WithEvents LCCenaSDph4 As bLayoutControlItem
    Friend WithEvents LCCenaSDph5 As bLayoutControlItem
    Friend WithEvents LCPlatnostCeny2 As bLayoutControlItem
    Friend WithEvents LCPlatnostCeny3 As bLayoutControlItem
    Friend WithEvents LCPlatnostCeny4 As bLayoutControlItem
    Friend WithEvents LCPlatnostCeny5 As bLayoutControlItem
    Friend WithEvents LCCenaBezDphS2 As bLayoutControlItem
    Friend WithEvents LCCenaBezDphS3 As bLayoutControlItem
    Friend WithEvents LCCenaBezDphS4 As bLayoutControlItem
    Friend WithEvents LCCenaBezDphS5 As bLayoutControlItem
    Friend WithEvents LCCenaSDphS2 As bLayoutControlItem
    Friend WithEvents LCCenaSDphS3 As bLayoutControlItem
    Friend WithEvents LCCenaSDphS4 As bLayoutControlItem
    Friend WithEvents LCCenaSDphS5 As bLayoutControlItem
    Friend WithEvents SimpleLabelItem7 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem13 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem14 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SiLabelMenaC6 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SiLabelMenaC7 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SiLabelMenaC8 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LCPrirRealna6 As bLayoutControlItem
    Friend WithEvents LCPrirRealna7 As bLayoutControlItem
    Friend WithEvents LCPrirRealna8 As bLayoutControlItem
    Friend WithEvents LCPresunCenu7 As bLayoutControlItem
    Friend WithEvents LCPresunCenu6 As bLayoutControlItem
    Friend WithEvents LCPresunCenu8 As bLayoutControlItem
    Friend WithEvents LCPrirazka6 As bLayoutControlItem
    Friend WithEvents LCPrirazka7 As bLayoutControlItem
    Friend WithEvents LCPrirazka8 As bLayoutControlItem
    Friend WithEvents LCCenaBezDph6 As bLayoutControlItem
    Friend WithEvents LCCenaBezDph7 As bLayoutControlItem
    Friend WithEvents LCCenaBezDph8 As bLayoutControlItem
    Friend WithEvents LCCenaSDph6 As bLayoutControlItem
    Friend WithEvents LCCenaSDph7 As bLayoutControlItem
    Friend WithEvents LCCenaSDph8 As bLayoutControlItem
    Friend WithEvents LCPlatnostCeny6 As bLayoutControlItem
    Friend WithEvents LCPlatnostCeny7 As bLayoutControlItem
    Friend WithEvents LCPlatnostCeny8 As bLayoutControlItem
    Friend WithEvents LCCenaBezDphS6 As bLayoutControlItem
    Friend WithEvents LCCenaBezDphS7 As bLayoutControlItem
    Friend WithEvents LCCenaBezDphS8 As bLayoutControlItem
End Class
End Namespace
