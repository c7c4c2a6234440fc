Imports ObneDor.Fw.Win

Partial Class frmVyvojar : Inherits ObneDor.EcoSun.Win.bXtraFormEcoSun
    Implements ObneDor.EcoSun.Data.iFiscalEcoSunForm

    Friend WithEvents cmdMailServer As ObneDor.Fw.Win.bSimpleButton
	Friend WithEvents cmdDummyError As ObneDor.Fw.Win.bSimpleButton
	Friend WithEvents cmdEmailOutlook As ObneDor.Fw.Win.bSimpleButton
	Friend WithEvents cmdEmailRedemption As ObneDor.Fw.Win.bSimpleButton
	Friend WithEvents cmdEmailRedemptionDisplay As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents cmdPripomienky As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents cmdEmail As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents cmdMailMerge As ObneDor.Fw.Win.bSimpleButton
	Friend WithEvents cmdMailMergeMasterDetail As ObneDor.Fw.Win.bSimpleButton
	Friend WithEvents cmdMailMergeImages As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents cmdFindWindow As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents cmdPrepniProcess As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents cmdGridTestovanie As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents cmdImportVFPSklad As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents cmdOchranaTest As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents cmdGoogleMaps As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BTextEditOd As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditDo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents UEditSearch1 As ObneDor.Fw.Win.uEditSearch
    Friend WithEvents BSimpleButtonRE As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents Button1 As Button
    Friend WithEvents BSimpleButton1 As Fw.Win.bSimpleButton
    Friend WithEvents BDXErrorProvider1 As bDXErrorProvider
    Friend WithEvents BSimpleButton2 As Fw.Win.bSimpleButton
	Friend WithEvents cmdSablony As Fw.Win.bSimpleButton
	Friend WithEvents cmdImportKarty As Fw.Win.bSimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents BSimpleButton3 As Fw.Win.bSimpleButton
	Friend WithEvents cmdPrava As Fw.Win.bSimpleButton
	Friend WithEvents BSimpleButton4 As bSimpleButton
	Friend WithEvents btnXpoXml As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents BSimpleButtonExtension As bSimpleButton
	Friend WithEvents BSimpleButton5 As bSimpleButton
	Friend WithEvents btnShowTimer As bSimpleButton
	Friend WithEvents cmdGenerujHroznuKopuParagonovDoShop As bSimpleButton
	Friend WithEvents cmdDennyVydajNuluj As bSimpleButton
	Friend WithEvents btnXpoBatch As bSimpleButton
	Friend WithEvents LookUpEdit1 As DevExpress.XtraEditors.LookUpEdit
	Friend WithEvents CheckedComboBoxEdit1 As DevExpress.XtraEditors.CheckedComboBoxEdit
	Friend WithEvents ComboBoxEdit1 As DevExpress.XtraEditors.ComboBoxEdit
	Friend WithEvents GridLookUpEdit1 As DevExpress.XtraEditors.GridLookUpEdit
	Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
	Friend WithEvents BSimpleButtonCisloSlovom As bSimpleButton
	Friend WithEvents cmdVyvojarBramerio As Fw.Win.bSimpleButton
End Class
