Partial Class frmVyvojar
    Inherits bXtraFormEcoSun
#Region "Windows Form Designer generated code "
    Friend WithEvents btnDoplnUhrady As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButton6 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BButtonEditWithFields1 As ObneDor.Fw.Win.bButtonEditWithFields
    Friend WithEvents btnParse As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnExcelPivot As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonOpravSaldo As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonSchedulerResourceTree As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonVymazPrehliadkyVTZ As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonVymazDuplicityPrehliadok As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnStromKarty As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents EvvevioPrenosNazvu As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonVyhladanieKariet As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonLorriza As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonFTP As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BGroupControlTestPripojenia As ObneDor.Fw.Win.bGroupControl
    Friend WithEvents BSimpleButtonTestPripojenia As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BTextEditConnectString As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BSimpleButtonImportWStarDoTortatix As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnGenerujFormy As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonTortatixZlucenieOrganizacii As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonTortatixZlucenieOrganizacii1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonTortatixZlucenieOrganizacii2 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonVariantyPrepocet As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonKontrolaSHOPaUhrad As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonPrimaZkratenieNosicov As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents cmdMagicXPO As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonZoznamTabuliek As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonXpoAsync As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnEswFinstat As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnExportXpoDoXml As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnImportZXML As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnTestNastavenia As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnEditServerCol As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnBazCenyPriemVariantov As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnCenyNaKarte2 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButton7 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonVycistenieDB As ObneDor.Fw.Win.bSimpleButton
#End Region
End Class
