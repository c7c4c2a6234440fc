' Sets up the WinJU variant of the VFP import form on top of ImportWinVfp. The property overrides
' give the base class the module name, the preparation instruction text, the path of the
' preparation DBF, the module folder and the application type. The constructor builds the
' controls, turns on the main form's progress form and calls PoInite. PoInite hands the concrete
' controls to the base's pb fields, binds the edit controls to EditObject and sets the folder
' validation before it calls the base PoInite. InitButtons registers each import step with its
' order number, name, handler and numeric argument.
Namespace EcoSun.Win.Pu
Partial Public Class ImportWinJU
    Inherits ObneDor.EcoSun.Win.ImportWinVfp

    Protected Overrides Property strVfpModul As String = "WinJU"
    Protected Overrides Property strVfpPripravaText As String = "Vo WinJU spustite voľbu Systém > Nastavenia > Príprava na prenos dát Dot.Net JU"
    Protected Overrides Property strVfpPripravaDbf As String = "juw\ExportEcosunNet\DotNetWJU.dbf"
    Protected Overrides Property strVfpModulAdresar As String = "juw"
    Protected Overrides Property AplikaciaTyp As Fw.Base.eAplikaciaTyp = Fw.Base.eAplikaciaTyp.JU

    Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()

        ' MainForm is reached through the type name, so this changes the application's main form,
        ' not this instance.
        Fw.Win.AplikaciaWin.MainForm.ShowProgressForm = True

        PoInite()
    End Sub

    Protected Overrides Sub PoInite()
        ' Exits in the designer, so no settings or bindings are touched there.
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub

        ' The cleanup button for all years stays enabled only in service mode.
        If Not Fw.Base.Systemove.ServisnyMod Then Me.BSimpleButtonVycistiPU.Enabled = False

        Me.BCheckEditZachovatNastavenia.Checked = True
        Me.BCheckEditZachovatCiselniky.Checked = True

        ' These assignments must come before MyBase.PoInite at the end, because they are how the
        ' base class reaches this form's controls.
        pbLookUpEditRok = BGridLookUpEditRok
        pbMemoEditImport = BMemoEditImport
        pbSimpleButtonLogSubor = BSimpleButtonLogSubor
        pbLayoutControlGroupPriebeh = LayoutControlGroupPriebeh
        pbTabbedControlGroup1 = TabbedControlGroup1

        pbTextEdit1 = Me.BTextEdit1
        pbTextEdit2 = Me.BTextEdit2

        pbtnPripravRok = btnPripravRok
        pbtnNacitajVFP = btnNacitajVFP
        pbtnImportAll = btnImportAll
        pbtnImportRest = btnImportRest

        ' Fills the path from the global settings before binding, so the bound editor shows that
        ' value first; the cast requires EditObject to be an ImportVfpEcosunParametre.
        CType(Me.EditObject, Data.ImportVfp.ImportVfpEcosunParametre).Cesta = oAplikaciaData.Nastavenia.Global.VfpEcoSunAdresar

        Fw.Win.SpolFun.BindXpoTextEdit(Me.BButtonAdresaWinOasis, NameOf(Data.ImportVfp.ImportVfpEcosunParametre.Cesta), Me.EditObject)

        ' The property name comes from ImportVfpEcosunJUParametre, while the other bindings name
        ' properties of ImportVfpEcosunParametre.
        Fw.Win.SpolFun.BindXpoTextEdit((Me.BTextEditCisloFaPreImport), NameOf(ImportVfpJU.ImportVfpEcosunJUParametre.CisloPreImportMajetok), EditObject)

        Fw.Win.SpolFun.BindXpoCheckEdit(Me.BCheckEditLogujLenChyby, NameOf(Data.ImportVfp.ImportVfpEcosunParametre.LogujLenChyby), Me.EditObject)
        Fw.Win.SpolFun.BindXpoCheckEdit(Me.BCheckEditPokracovatNapriekChybe, NameOf(Data.ImportVfp.ImportVfpEcosunParametre.PokracovatNapriekChybe), Me.EditObject)

        ' The chosen folder is checked together with the juw\subor\ subpath and the ju_dennik.DBF
        ' file name.
        Me.InitValidationRules("WinJU DBF", Me.BButtonAdresaWinOasis, "juw\subor\", "ju_dennik.DBF")

        MyBase.PoInite()
    End Sub

    Protected Overrides Sub InitButtons()
        ' Order numbers run 1 to 19; the JU steps use InitRocna, and the own-company and
        ' recalculation steps have their own handlers with argument 0.
        Me.btnVlastnaFirma.Init(1, "EcoParFirmy", Me.Uow, AddressOf Me.ImportujVlastnuOrganizaciu, 0, Nothing)
        Me.btnUzivatelia.Init(2, "EcoUzivatelia", Me.Uow, AddressOf Me.BImportuj, 5, Nothing)
        Me.btnHS.Init(3, "EcoHS", Me.Uow, AddressOf Me.BImportujSun, 4, Nothing)

        Me.btnPohyby.InitRocna(4, "JuPohyby", Me.Uow, AddressOf Me.BImportuj, 23, Nothing)
        Me.btnDruhyDok.Init(5, "EcoDruhyDokladov", Me.Uow, AddressOf Me.BImportujSun, 7, Nothing)
        Me.btnZakazky.Init(6, "EcoZakazky", Me.Uow, AddressOf Me.BImportujSun, 9, Nothing)
        Me.btnOrgJed.Init(7, "EcoOrgJed", Me.Uow, AddressOf Me.BImportujSun, 3, Nothing)
        Me.btnSkupPartnerov.Init(8, "EcoSkupPart", Me.Uow, AddressOf Me.BImportujSun, 2, Nothing)
        Me.btnDodod.Init(9, "EcoOrganizacie", Me.Uow, AddressOf Me.BImportujSun, 1, Nothing)

        Me.btnCiselnikyEM.Init(10, "EmCiselniky", Me.Uow, AddressOf Me.BImportuj, 20, Nothing)
        Me.btnOdpisovanyEM.Init(11, "EmOdpisovany", Me.Uow, AddressOf Me.BImportuj, 21, Nothing)
        Me.btOstatnyEM.Init(12, "EmOstatny", Me.Uow, AddressOf Me.BImportuj, 22, Nothing)

        Me.btnParDen.InitRocna(13, "JuParDen", Me.Uow, AddressOf Me.BImportuj, 24, Nothing)
        Me.btnJU_agendy.InitRocna(14, "JuAgendy", Me.Uow, AddressOf Me.BImportuj, 25, Nothing)
        Me.btnDennik.InitRocna(15, "JuDennik", Me.Uow, AddressOf Me.BImportuj, 1, Nothing)
        Me.btnDph.InitRocna(16, "JuDPH", Me.Uow, AddressOf Me.BImportuj, 12, Nothing)
        Me.btnSocialnyFond.InitRocna(17, "JuSocialnyFond", Me.Uow, AddressOf Me.BImportuj, 27, Nothing)
        Me.btnInePohladavkyZavazky.InitRocna(18, "InePohladavkyZavazky", Me.Uow, AddressOf Me.BImportuj, 28, Nothing)
        Me.btnPrepocty.InitRocna(19, "JuPrepocty", Me.Uow, AddressOf Me.Prepocty, 0, Nothing)

        ' Replaces the button's caption so it names the tables this cleanup clears.
        Me.BSimpleButtonVycistiPU.Text = "Vyčistenie tabuliek OASIS, SHOP, PU a JU všetkých rokov"
    End Sub

    Private Sub BSimpleButton1_Click_1(sender As Object, e As EventArgs) Handles BSimpleButton1.Click

        ' Runs the base class's CheckVfpOledb check.
        CheckVfpOledb()

    End Sub
End Class
End Namespace
