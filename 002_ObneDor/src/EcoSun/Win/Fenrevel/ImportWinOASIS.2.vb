' Configures the shared VFP import form for WinOasis data. The property overrides give the base
' class the WinOasis module name, preparation prompt, preparation DBF path, module folder and
' application type. The constructor runs the base constructor, then builds the designer controls,
' then calls PoInite. PoInite hands the controls to the inherited pb fields, binds editors to
' EditObject, fills the warehouse list and finishes with the base PoInite. NastavNajvyssiRok lets
' a check box override the base year handling.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.ImportVfp
Namespace EcoSun.Win.Fenrevel
Partial Public Class ImportWinOASIS
    Inherits ImportWinVfp

    ''' <summary>
    ''' These overrides replace the base values with WinOasis-specific ones; both DBF-related paths
    ''' are relative to the module folder "oasisw".
    ''' </summary>
    Protected Overrides Property strVfpModul As String = "WinOasis"
    Protected Overrides Property strVfpPripravaText As String = "Vo WinOASISe spustite voľbu Systém > Nastavenia > Príprava na prenos dát Dot.Net OASIS"
    Protected Overrides Property strVfpPripravaDbf As String = "oasisw\ExportEcosunNet\DotNetWOASIS.dbf"
    Protected Overrides Property strVfpModulAdresar As String = "oasisw"
    Protected Overrides Property AplikaciaTyp As eAplikaciaTyp = eAplikaciaTyp.WinOasis

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        ' PoInite must follow InitializeComponent because it reads the designer-created controls,
        ' which are Nothing before that call.
        PoInite()
    End Sub

    Protected Overrides Sub PoInite()
        ' In the designer there are no runtime settings or unit of work, so initialization stops
        ' here.
        If Systemove.IsDesignMode Then Exit Sub
        ' The clean-up button stays enabled only in service mode.
        If Not (Systemove.ServisnyMod) Then
            BSimpleButtonVycistiFENREVEL.Enabled = False
        End If
        Me.BCheckEditZachovatNastavenia.Checked = True


        Me.BCheckEditZachovatCiselniky.Checked = True
        ' Passes this form's concrete controls to the inherited pb fields so the shared base code
        ' works on them.
        pbLookUpEditRok = Me.BGridLookUpEditRok
        pbMemoEditImport = Me.BMemoEditImport
        pbSimpleButtonLogSubor = Me.BSimpleButtonLogSubor
        pbLayoutControlGroupPriebeh = Me.LayoutControlGroupPriebeh
        pbTabbedControlGroup1 = Me.TabbedControlGroup1
        pbTextEdit1 = Me.BTextEdit1
        pbTextEdit2 = Me.BTextEdit2
        pbtnPripravRok = btnPripravRok
        pbtnNacitajVFP = btnNacitajVFP
        pbtnImportAll = btnImportAll
        pbtnImportRest = btnImportRest

        AplikaciaWin.MainForm.ShowProgressForm = True

        'sem sa pisu objekty
        CType(EditObject, ImportVfpEcosunParametre).Cesta = oAplikaciaData.Nastavenia.Global.VfpEcoSunAdresar

        ObneDor.Fw.Win.SpolFun.BindXpoCheckEdit(chkKartyAktualizovat, NameOf(EditObject.KartyAktualizovat), EditObject)
        ObneDor.Fw.Win.SpolFun.BindXpoCheckEdit(BCheckEditDoplnUdaje, NameOf(EditObject.KartyDoplnUdaje), EditObject)
        ObneDor.Fw.Win.SpolFun.BindXpoTextEdit(BButtonAdresaWinOasis, NameOf(ImportVfpEcosunParametre.Cesta), EditObject, Nothing, True)
        ObneDor.Fw.Win.SpolFun.BindXpoTextEdit(BTextEditPoslednySklad, NameOf(EditObject.PoslednySklad), EditObject, Nothing, True)
        ObneDor.Fw.Win.SpolFun.BindXpoCheckEdit(BCheckEditLogujLenChyby, NameOf(ImportVfpEcosunParametre.LogujLenChyby), EditObject)
        ObneDor.Fw.Win.SpolFun.BindXpoCheckEdit(BCheckEditPokracovatNapriekChybe, NameOf(ImportVfpEcosunParametre.PokracovatNapriekChybe), EditObject)
        ObneDor.Fw.Win.SpolFun.BindXpoCheckEdit(BCheckEditAktPolExistDokl, NameOf(EditObject.AktPolExistDokl), EditObject)
        ObneDor.Fw.Win.SpolFun.BindXpoCheckEdit(BCheckEditAktUhradExistDokl, NameOf(EditObject.AktUhradyExistDokl), EditObject)
        ObneDor.Fw.Win.SpolFun.BindXpoCheckEdit(BCheckEditimpVyrCis, NameOf(EditObject.ImportVyrCis), EditObject)
        ObneDor.Fw.Win.SpolFun.BindXpoCheckEdit(BCheckEditImportA_pol, NameOf(EditObject.ImportA_pol), EditObject)
        ObneDor.Fw.Win.SpolFun.BindXpoCheckEdit(BCheckEditPocStavy, NameOf(EditObject.ImportPocStavov), EditObject)
        ObneDor.Fw.Win.SpolFun.BindXpoCheckEdit(BCheckEditImportBaleni, NameOf(EditObject.ImportBaleni), EditObject)
        ObneDor.Fw.Win.SpolFun.BindXpoCheckEdit(BCheckEditImpPoznOrg, NameOf(EditObject.PrepisatPoznamkyOrganizacii), EditObject)
        ObneDor.Fw.Win.SpolFun.BindXpoTextEdit(BTextEditCisloFaPreImport, NameOf(EditObject.CisloFaPreImport), EditObject, Nothing, True)
        ' Forced to True on every initialization, replacing whatever value EditObject held before.
        EditObject.KartyObrazky = True
        EditObject.KartyDoplnUdaje = True
        ' The combo box receives the WinOasis warehouse list, which is also kept in ZoznamSkladov.
        ZoznamSkladov = uPanelGridKarta.DajZoznamSkladov(System.Guid.Empty, Uow, False, eAplikaciaTyp.WinOasis)
        Me.BComboBoxEditSklady.Properties.Items.AddRange(ZoznamSkladov)
        ' Validates the chosen folder against the "oasisw\subor\" subfolder and VE.DBF; the base
        ' PoInite runs last, after all bindings exist.
        MyBase.InitValidationRules("WinOasis DBF", BButtonAdresaWinOasis, "oasisw\subor\", "VE.DBF")
        MyBase.PoInite()
    End Sub

    Protected Overrides Sub NastavNajvyssiRok(maxRok As Integer)
        ' When checked, the flag is set and maxRok is ignored; otherwise the base class handles
        ' maxRok.
        If Me.BCheckEditNajvyssiRok.Checked Then
            EditObjectBase.NajvyssiRok = True
        Else
            MyBase.NastavNajvyssiRok(maxRok)
        End If
    End Sub
End Class
End Namespace
