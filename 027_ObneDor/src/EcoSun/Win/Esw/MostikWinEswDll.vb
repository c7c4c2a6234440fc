Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Esw

Namespace EcoSun.Win.Esw
'-----------------------------

''' <summary>
''' The Esw window bridge (the maker's back office), registered by 039 (MostikyWinMain.Init, key EswDll) and reached
''' from 014 through MostikyWinEcosun.MostikEsw: the ESW menu's windows (MenuESW), the tables' edit and list forms,
''' the menu's "Aktivačný kľúč" action (VolajVolbu 1) and the licence and demo-download lists the organisation
''' windows open. Written from those callers; the windows are this part's own.
''' </summary>
Public Class MostikWinEswDll
    Inherits MostikWinEsw

    ''' <summary>
    ''' Each key is the name of MenuESW's bar item, whose click (ClickSpustForm) looks the window up by it. Items with
    ''' no window in the program (Aktivácie, Aktivacie VFP, Moduly ESW, TimeTracking Projekty, Demo registrácie) stay
    ''' unregistered; "Jednorázove web ID" is registered by the main window itself.
    ''' </summary>
    Public Overrides Sub InitMdiOkna(ByVal laplikaciwin As AplikaciaWin)

        bMDIMain.Okna.Add("BarButtonItemESWLicencieOrganizacie", New bMDIMain.Okno(GetType(GridLicencieOrganizacie), "Licencie organizácií", Nothing, "ESW", Nothing, "BarButtonItemESWLicencieOrganizacie", Nothing))
        bMDIMain.Okna.Add("BarButtonItemESWLicencieZiadost", New bMDIMain.Okno(GetType(GridAktivacieZiadosti), "Žiadosti o aktiváciu", Nothing, "ESW", Nothing, "BarButtonItemESWLicencieZiadost", Nothing))
        bMDIMain.Okna.Add("BarESWGeneratorUP", New bMDIMain.Okno(GetType(GridEswGeneratorUP), "Generátor UP", Nothing, "ESW", Nothing, "BarESWGeneratorUP", Nothing))
        bMDIMain.Okna.Add("BarButtonItemESWDemoDownload", New bMDIMain.Okno(GetType(GridDemoDownload), "Demo download", Nothing, "ESW", Nothing, "BarButtonItemESWDemoDownload", Nothing))
        bMDIMain.Okna.Add("BarButtonItemESWMonitor", New bMDIMain.Okno(GetType(GridMonitor), "Monitor", Nothing, "ESW", Nothing, "BarButtonItemESWMonitor", Nothing))

        ' The e-invoice submenu: a group entry with no form, named by its children as their fifth argument.
        bMDIMain.Okna.Add("BarESWEFaktura", New bMDIMain.Okno(Nothing, "eFaktúra", Nothing, "ESW", Nothing, Nothing, Nothing))
        bMDIMain.Okna.Add("btnEFakturaZaujem", New bMDIMain.Okno(GetType(GridEFakturaZaujem), "Vybrali si nás za poštára na FS", Nothing, "ESW", "eFaktúra", "btnEFakturaZaujem", Nothing))
        bMDIMain.Okna.Add("btnEFakturaPredcasneReg", New bMDIMain.Okno(GetType(GridEFakturaPredcasneRegistracie), "Predčasné ostré registrácie", Nothing, "ESW", "eFaktúra", "btnEFakturaPredcasneReg", Nothing))

    End Sub

    ''' <summary>Links the Esw tables to the forms that edit one record and list the records.</summary>
    Public Overrides Sub InicializujEditForm()

        tEswOrganizaciaLicencia.EditForm = GetType(EditLicenciaOrganizacia)
        tEswOrganizaciaLicencia.GridForm = GetType(GridLicencieOrganizacie)

        tEswMonitor.GridForm = GetType(GridMonitor)
        tEswWebLogDemo.GridForm = GetType(GridDemoDownload)

        tEswEFakturaPredcasnaRegistracia.EditForm = GetType(EditEFakturaPredcasnaRegistracia)
        tEswEFakturaPredcasnaRegistracia.GridForm = GetType(GridEFakturaPredcasneRegistracie)

    End Sub

    ''' <summary>
    ''' 1 = the menu's "Aktivačný kľúč": the activation-key window (ParaKeyGen) as a dialog. Its keys come only from
    ''' the licence service (041 DataLicencie.GenerujKluc refuses here).
    ''' </summary>
    Public Overrides Sub VolajVolbu(ByVal lAplikaciaWin As AplikaciaWin, ByVal oc As Integer, ByVal param As MostikParams)
        Select Case oc
            Case 1
                Using lParaKeyGen As New ParaKeyGen(lAplikaciaWin)
                    lParaKeyGen.ShowDialog(AplikaciaWin.MainForm)
                End Using
        End Select
    End Sub

    ''' <summary>The demo downloads list as a window of the main form.</summary>
    Public Overrides Sub OtvorDemoDownload(ByVal laplikaciwin As AplikaciaWin)
        OtvorOkno(New GridDemoDownload(laplikaciwin, New GridFormParametre()))
    End Sub

    ''' <summary>The licences of one organisation (their activations and requests below) as a window of the main form.</summary>
    Public Overrides Sub OtvorGridLicencieOrganizacie(ByVal laplikaciwin As AplikaciaWin, ByVal OrgOid As Guid)
        Dim lParam As New GridFormParametre()
        lParam.Criteria = CriteriaOperator.Parse("Organizacia.Oid = ?", OrgOid)
        OtvorOkno(New GridLicencieOrganizacie(laplikaciwin, lParam))
    End Sub

    Private Shared Sub OtvorOkno(ByVal lForm As bXtraForm)
        lForm.MdiParent = AplikaciaWin.MainForm
        lForm.Show()
    End Sub

End Class
'-----------------------------
End Namespace
