Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Partial Public Class EditPripadReklamacia
    Inherits EditPripadBase

    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility

        Dim spolocneData As SpolocneAppData = CType(AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppData

        ' Work report and task tabs follow the user rights behind these keys.
        tabVykazPrac.Visibility = AplikaciaData.DajViditelnost("CrmModulyVykazyPrac")
        tabUlohy.Visibility = AplikaciaData.DajViditelnost("CrmModulyUlohy")

        ' CType throws InvalidCastException unless the main form is a frmMDIEcoSunMain.
        Dim glv = CType(ObneDor.Fw.Win.AplikaciaWin.MainForm, frmMDIEcoSunMain).AplikaciaDataEcoSun.Nastavenia.Global
        Dim vsmAppMod = AplikaciaData.SpolocneAppData.Moduly

        ' All five accounting tabs share one rule: shown only when the Fenrevel module is on and
        ' invoicing or stock is enabled. VB And/Or evaluate both sides.
        tabVE.Visibility = vsmAppMod.Fenrevel And (glv.FenrevelModulyFaktury Or glv.FenrevelModulySklad)
        tabPE.Visibility = vsmAppMod.Fenrevel And (glv.FenrevelModulyFaktury Or glv.FenrevelModulySklad)

        tabVI.Visibility = vsmAppMod.Fenrevel And (glv.FenrevelModulyFaktury Or glv.FenrevelModulySklad)
        tabPI.Visibility = vsmAppMod.Fenrevel And (glv.FenrevelModulyFaktury Or glv.FenrevelModulySklad)

        tabPolozky.Visibility = vsmAppMod.Fenrevel And (glv.FenrevelModulyFaktury Or glv.FenrevelModulySklad)

    End Sub

End Class
