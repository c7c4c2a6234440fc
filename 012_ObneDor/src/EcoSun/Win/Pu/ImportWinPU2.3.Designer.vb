#Region " Imports "

Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.F0Admin
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

#End Region

Namespace EcoSun.Win.Pu
  Partial Class ImportWinPU2
    Inherits ImportWinVfp

#Region " Components "

#Region "Tabulky rocne na obdobie"

#End Region

#Region "Tabulky viacrocne"
    Friend WithEvents btnDruhyDok As bButtonImport
    Friend WithEvents btnVlastnaFirma As bButtonImport
    Friend WithEvents btnUzivatelia As bButtonImport
    Friend WithEvents btnHS As bButtonImport
    Friend WithEvents btnSyntUcty As bButtonImport
    Friend WithEvents btnAnalytUcty As bButtonImport
    Friend WithEvents btnZakazky As bButtonImport
    Friend WithEvents btnOrgJed As bButtonImport
    Friend WithEvents btnSkupPartnerov As bButtonImport
    Friend WithEvents btnDodod As bButtonImport


#End Region

#Region "Tabulky importu rest"
    Friend WithEvents btnImportAll As bSimpleButton
    Friend WithEvents btnImportRest As bSimpleButton
#End Region

#Region "Tabulky vycistenia"
    Friend WithEvents BSimpleButtonVycistiPU As bSimpleButton
    Friend WithEvents BCheckEditZachovatNastavenia As bCheckEdit
    Friend WithEvents BCheckEditZachovatCiselniky As bCheckEdit
#End Region

#Region "Tabulky importu majetku"
    Friend WithEvents btOstatnyEM As bButtonImport
    Friend WithEvents btnOdpisovanyEM As bButtonImport
    Friend WithEvents btnCiselnikyEM As bButtonImport
    Friend WithEvents BTextEditCisloFaPreImport As bTextEdit
    Friend WithEvents BCheckEditPokracovatNapriekChybe As bCheckEdit
    Friend WithEvents btnPrepocty As bButtonImport
#End Region

#End Region


    Public Sub New(lAplikaciaWin As AplikaciaWin)
      MyBase.New(lAplikaciaWin)
      InitializeComponent()
      AplikaciaWin.MainForm.ShowProgressForm = True
      PoInite()
    End Sub

    Protected Overrides Sub PoInite()
      If Systemove.IsDesignMode Then Return
      If Not Systemove.ServisnyMod Then BSimpleButtonVycistiPU.Enabled = False
      BCheckEditZachovatNastavenia.Checked = True
      BCheckEditZachovatCiselniky.Checked = True
      pbLookUpEditRok = BGridLookUpEditRok
      pbMemoEditImport = BMemoEditImport
      pbSimpleButtonLogSubor = BSimpleButtonLogSubor
      pbLayoutControlGroupPriebeh = LayoutControlGroupPriebeh
      pbTabbedControlGroup1 = TabbedControlGroup1
      pbTextEdit1 = BTextEdit1
      pbTextEdit2 = BTextEdit2
      pbtnPripravRok = btnPripravRok
      pbtnNacitajVFP = btnNacitajVFP
      pbtnImportAll = btnImportAll
      pbtnImportRest = btnImportRest
      EditObject.Cesta = oAplikaciaData.Nastavenia.Global.VfpEcoSunAdresar
      SpolFun.BindXpoTextEdit(Me.BButtonAdresaWinOasis, "Cesta", EditObject, Nothing, True)
      SpolFun.BindXpoTextEdit(Me.BTextEditCisloFaPreImport, "CisloPreImportMajetok", EditObject, Nothing, True)
      SpolFun.BindXpoCheckEdit(Me.BCheckEditLogujLenChyby, "LogujLenChyby", EditObject)
      SpolFun.BindXpoCheckEdit(Me.BCheckEditPokracovatNapriekChybe, "PokracovatNapriekChybe", EditObject)
      InitValidationRules("WinPU DBF", Me.BButtonAdresaWinOasis, "puw\subor\", "pokladna.DBF")
      MyBase.PoInite()
    End Sub

    Protected Overrides Sub InitButtons()
      btnVlastnaFirma.Init(1, "EcoParFirmy", Uow, AddressOf Me.ImportujVlastnuOrganizaciu, 0, Nothing)
      btnUzivatelia.Init(2, "EcoUzivatelia", Uow, AddressOf BImportuj, 5, Nothing)
      btnHS.Init(3, "EcoHS", Uow, AddressOf BImportujSun, 4, Nothing)
      btnSyntUcty.Init(4, "EcoSyntUcty", Uow, AddressOf BImportujSun, 5, Nothing)
      btnAnalytUcty.Init(5, "EcoAnalytUcty", Uow, AddressOf BImportujSun, 6, Nothing)
      btnDruhyDok.Init(6, "EcoDruhyDokladov", Uow, AddressOf BImportujSun, 7, Nothing)
      btnZakazky.Init(7, "EcoZakazky", Uow, AddressOf BImportujSun, 9, Nothing)
      btnOrgJed.Init(8, "EcoOrgJed", Uow, AddressOf BImportujSun, 3, Nothing)
      btnSkupPartnerov.Init(9, "EcoSkupPart", Uow, AddressOf BImportujSun, 2, Nothing)
      btnDodod.Init(10, "EcoOrganizacie", Uow, AddressOf BImportujSun, 1, Nothing)
      'tabulky rocne na obdobie
      btnCiselnikyEM.Init(11, "EmCiselniky", Uow, AddressOf BImportuj, 20, Nothing)
      btnOdpisovanyEM.Init(12, "EmOdpisovany", Uow, AddressOf BImportuj, 21, Nothing)
      btOstatnyEM.Init(13, "EmOstatny", Uow, AddressOf BImportuj, 22, Nothing)
      btnPredkont.InitRocna(14, "PuPredkont", Uow, AddressOf BImportuj, 9, Nothing)
      btnPredkontHB.InitRocna(15, "PuPredkontHB", Uow, AddressOf BImportuj, 10, Nothing)
      btnParPok.InitRocna(16, "PuParPok", Uow, AddressOf BImportuj, 3, Nothing)
      btnBanPar.InitRocna(17, "PuParBan", Uow, AddressOf BImportuj, 6, Nothing)
      btnPokladna.InitRocna(18, "PuPokladne", Uow, AddressOf BImportuj, 7, Nothing)
      btnBanka.InitRocna(19, "PuBanky", Uow, AddressOf BImportuj, 8, Nothing)
      btnDennik.InitRocna(20, "PuDennik", Uow, AddressOf BImportuj, 1, Nothing)
      btnVykazy.InitRocna(21, "PuVykazy", Uow, AddressOf BImportuj, 13, Nothing)
      btnDph.InitRocna(22, "PuDPH", Uow, AddressOf BImportuj, 12, Nothing)
      btnPrepocty.InitRocna(23, "PuPrepocty", Uow, AddressOf Prepocty, 0, Nothing)
      'vycistenie tabuliek
      BSimpleButtonVycistiPU.Text = "Vyčistenie tabuliek OASIS, SHOP a PU všetkých rokov"
    End Sub

#Region " Components event handlers "


    Private Sub BSimpleButton1_Click_1(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
      CheckVfpOledb()
    End Sub

    Private Sub BSimpleButton13_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub BSimpleButton14_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub BSimpleButton15_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles btnParPok.Click

    End Sub

    Private Sub BSimpleButton20_Click(sender As Object, e As EventArgs) Handles btnPripravRok.Click

    End Sub

    Private Sub BSimpleButton22_Click(sender As Object, e As EventArgs) Handles btnNacitajVFP.Click

    End Sub

    Private Sub BSimpleButton23_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub BSimpleButton25_Click_1(sender As Object, e As EventArgs) Handles BSimpleButton25.Click
      GenClassPuFromDBF("PU", "PUW")
    End Sub
    Private Sub BSimpleButton26_Click(sender As Object, e As EventArgs) Handles BSimpleButton26.Click
      GenClassPuFromDBF("Obnedor", "Obnedor")
    End Sub

    Private Sub BSimpleButton3_Click(sender As Object, e As EventArgs) Handles btnBanPar.Click

    End Sub

    Private Sub BSimpleButton4_Click(sender As Object, e As EventArgs) Handles btnDennik.Click

    End Sub

    Private Sub BSimpleButton5_Click(sender As Object, e As EventArgs) Handles btnPokladna.Click

    End Sub

    Private Sub BSimpleButton6_Click_1(sender As Object, e As EventArgs) Handles btnBanka.Click

    End Sub

    Private Sub BSimpleButtonDennik09_Click(sender As Object, e As EventArgs) Handles BSimpleButtonDennik09.Click
      BImportuj(Nothing, 15, Nothing)
    End Sub

    Private Sub BSimpleButtonDennikPS_Click(sender As Object, e As EventArgs) Handles btnDennikPS.Click

    End Sub

    Private Sub BSimpleButtonDoplnkovaAgendaDph_Click(sender As Object, e As EventArgs) Handles btnDph.Click

    End Sub

    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles btnPredkont.Click

    End Sub

    Private Sub BSimpleButtonKoniec_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKoniec.Click
      Close()
    End Sub

    Private Sub BSimpleButtonPredkontacieHB_Click(sender As Object, e As EventArgs) Handles btnPredkontHB.Click

    End Sub

    Private Sub BSimpleButtonVykazy_Click(sender As Object, e As EventArgs) Handles btnVykazy.Click

    End Sub

    Private Sub BSimpleButtonZakazky_Click(sender As Object, e As EventArgs)

    End Sub

#End Region

#Region " Overrided "

    Protected Overrides Function GetImportVfp(fi As System.IO.FileInfo) As ObneDor.EcoSun.Data.ImportVfpEcosun
      Dim import As New ObneDor.EcoSun.Data.Pu.ImportVfpPU(Me.VybraneAplikaciaData, EditObject)
      Return import
    End Function


    Protected Overrides Sub InitImportClass()
      MyBase.InitImportClass()
      vfp = New ObneDor.EcoSun.Data.Pu.ImportVfpPU(Me.VybraneAplikaciaData, EditObject)
      EditObjectBase = CType(vfp, ObneDor.EcoSun.Data.Pu.ImportVfpPU).PUParametre
    End Sub

#End Region

#Region " Private "

    Private Sub ImportWinOASIS_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
      AplikaciaWin.MainForm.ShowProgressForm = False
      DisposeImportVfpEcosun(False)
      If TabbedControlGroup1.SelectedTabPage.Equals(LayoutControlGroupPriebeh) Then TabbedControlGroup1.SelectedTabPage = LayoutControlGroupImport
    End Sub

    Private Sub ImportWinOASISW_Load(sender As Object, e As EventArgs) Handles MyBase.Load
      If Systemove.IsDesignMode Then Return
      SpolFun.NastavRoky(_dataTable, Me.BGridLookUpEditRok, AplikaciaWin.ROTDict.HlavneRoky, AplikaciaWin.ROT.AppRok.Rok)
      If Not String.IsNullOrEmpty(oAplikaciaData.Nastavenia.Global.VfpEcoSunAdresar) Then
        If Not String.IsNullOrEmpty(AplikaciaData.AktualneDatoveProstredie.VfpPath) Then
          oAplikaciaData.Nastavenia.Global.VfpEcoSunAdresar = AplikaciaData.AktualneDatoveProstredie.VfpPath
        End If
      End If

      Me.BSimpleButtonLogSubor.Enabled = False
      ZistiAktualneImpData(EditObject.Cesta)
    End Sub

    Dim _dataTable As DataTable = Nothing
    Private lAdresare As Dictionary(Of String, String)

    Dim saveCursor As Cursor = Cursor.Current

#End Region

#Region "Ziskanie textov pre spustenie GenClass a VFPExecSp"
    Protected Overrides Property strVfpModul() As String = "WinPU"
    Protected Overrides Property strVfpPripravaText() As String = "Vo WinPU spustite voľbu Systém > Nastavenia > Príprava na prenos dát Dot.Net PU"
    Protected Overrides Property strVfpPripravaDbf() As String = "puw\ExportEcosunNet\DotNetWPU.dbf"
    Protected Overrides Property strVfpModulAdresar() As String = "puw"
    Protected Overrides Property AplikaciaTyp() As eAplikaciaTyp = eAplikaciaTyp.PU2010
#End Region

    Public Sub GenClassPuFromDBF(CestaProj As String, CestaKoho As String)
      GenClassFromDBF(CestaProj, CestaKoho, lAdresare, EditObject, Me.AplikaciaData)
    End Sub

    Public ReadOnly Property EditObject As ObneDor.EcoSun.Data.Pu.ImportVfpPU.ImportVfpEcosunPUParametre
      Get
        If EditObjectBase Is Nothing Then
          EditObjectBase = New ObneDor.EcoSun.Data.Pu.ImportVfpPU.ImportVfpEcosunPUParametre
        End If
        Return DirectCast(EditObjectBase, ObneDor.EcoSun.Data.Pu.ImportVfpPU.ImportVfpEcosunPUParametre)
      End Get
    End Property

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
      LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub BSimpleButtonVycistiPU_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVycistiPU.Click

      Dim lVybraneVymazanie As Fw.Data.eZachovat = ObneDor.Fw.Data.eZachovat.ZachovatNICKZ
      If BCheckEditZachovatNastavenia.Checked Then lVybraneVymazanie = ObneDor.Fw.Data.eZachovat.ZachovatLenNastavenia
      If BCheckEditZachovatCiselniky.Checked Then lVybraneVymazanie = ObneDor.Fw.Data.eZachovat.ZachovatLenCiselniky
      VycistiAgendy(lVybraneVymazanie)

    End Sub

    Private Sub BCheckEditZachovatCiselniky_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditZachovatCiselniky.CheckedChanged
      If BCheckEditZachovatCiselniky.Checked Then
        BCheckEditZachovatNastavenia.Enabled = False
        BCheckEditZachovatNastavenia.Checked = True
      Else
        BCheckEditZachovatNastavenia.Enabled = True
      End If
    End Sub

    Private Sub Prepocty(lbtnImport As bButtonImport, lcoimp As Integer, hlpr As ObneDor.EcoSun.Data.ImportVfp.DbfImportHelper)
      btnImport = lbtnImport
      Dim OK As Boolean = CreateImportVfpEcosun("")
      If OK Then
        Dim chyby As System.Text.StringBuilder
        chyby = SpolFunPU.PrepoctyPoImportePU(AplikaciaData)
        vfp.zapisLogovyRiadok(chyby.ToString)
        DisposeImportVfpEcosun(OK)
      End If
    End Sub

  End Class
End Namespace
